Namespace My
    Partial Class MyApplication

        ''' <summary>
        ''' Under Mono a dialog that ends itself with Dispose, as most of the program's dialogs do, leaves
        ''' the forms that ShowDialog disabled disabled: Mono enables them again only from FormClosed.
        ''' They are enabled here once no modal dialog is open.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle, AddressOf FormlarıEtkinleştir
        End Sub

        Private Sub FormlarıEtkinleştir(ByVal sender As Object, ByVal e As EventArgs)
            Dim Formlar As List(Of Form) = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If Formlar.Any(Function(f) f.Modal) Then Exit Sub
            For Each f As Form In Formlar
                If Not f.Enabled Then f.Enabled = True
            Next
        End Sub

    End Class
End Namespace
