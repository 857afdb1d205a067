Namespace My
    Partial Class MyApplication

        Private AnaThread As Threading.Thread
        Private KısayollarKayıtlı As Boolean

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AnaThread = Threading.Thread.CurrentThread
            AddHandler System.Windows.Forms.Application.Idle, AddressOf MonoDüzeltmeleri
        End Sub

        ''' <summary>
        ''' Mono shortcomings, mended on the main thread (Mono raises Idle on every thread that runs
        ''' a message loop, the splash screen's too):
        ''' - a dialog that ends itself with Dispose, as most of the program's dialogs do, leaves the
        '''   forms that ShowDialog disabled disabled (Mono enables them again only from FormClosed):
        '''   they are enabled once no modal dialog is open; while dialogs are open, the innermost one
        '''   shown (last opened) is enabled, as a dialog that opened another dialog is left disabled;
        ''' - a shortcut key is registered only if its item already sits on a laid-out strip, which
        '''   the designer's suspended menuAracCubuklari is not: its items (F10–F12) are added to it
        '''   again once the main form is up.
        ''' </summary>
        Private Sub MonoDüzeltmeleri(ByVal sender As Object, ByVal e As EventArgs)
            If Threading.Thread.CurrentThread IsNot AnaThread Then Exit Sub

            Dim Ana As frmTaban = TryCast(Me.MainForm, frmTaban)
            If Not KısayollarKayıtlı AndAlso Ana IsNot Nothing AndAlso Ana.IsHandleCreated Then
                KısayollarKayıtlı = True
                Dim Öğeler() As ToolStripItem = Ana.menuAracCubuklari.Items.Cast(Of ToolStripItem)().ToArray()
                Ana.menuAracCubuklari.Items.Clear()
                Ana.menuAracCubuklari.Items.AddRange(Öğeler)
            End If

            Dim Formlar As List(Of Form) = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If Formlar.Any(Function(f) f.Modal) Then
                Dim İçteki As Form = Formlar.LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If İçteki IsNot Nothing AndAlso Not İçteki.Enabled Then İçteki.Enabled = True
                Exit Sub
            End If
            For Each f As Form In Formlar
                If Not f.Enabled Then f.Enabled = True
            Next
        End Sub

    End Class
End Namespace
