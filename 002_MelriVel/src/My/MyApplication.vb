' Configures the application framework to run as a single instance with a splash screen, and to
' shut down when the main form closes. A second launch raises StartupNextInstance here instead of
' starting a new process. If that launch carried arguments, any open test or book is closed, the
' listed dialogs are closed, the first argument is opened as a file and the main form is shown.
' Without arguments, the main form is only restored when minimized.
Namespace My
    Partial Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' StartupNextInstance depends on this; without it a second launch would run as a
            ' separate process.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.frmTaban
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = My.Forms.frmSplashScreen
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            If e.CommandLine.Count > 0 Then
                ' Because of ElseIf, a book is closed only when no test is open or being reviewed.
                If Test.AçıkVeyaGözdenGeçiriliyor Or Test.KapakAçık Then
                    Test.KapatTam()
                ElseIf Kitap.Açık Or Kitap.KapakAçık Then
                    Kitap.Kapat()
                End If
                ' CanSelect is true only for a visible, enabled form, so hidden or disabled forms
                ' are left as they are.
                If frmEkleEtiket.CanSelect Then frmEkleEtiket.Close()
                If frmEkleSoru.CanSelect Then frmEkleSoru.Close()
                If frmGeriBildirimAyar.CanSelect Then frmGeriBildirimAyar.Close()
                If frmGeriBildirimMesaj.CanSelect Then frmGeriBildirimMesaj.Close()
                If frmIpucu.CanSelect Then frmIpucu.Close()
                If frmIstatistikRapor.CanSelect Then frmIstatistikRapor.Close()
                If frmKitapAl.CanSelect Then frmKitapAl.Close()
                If frmMesaj.CanSelect Then frmMesaj.Close()
                If frmOzellikKitap.CanSelect Then frmOzellikKitap.Close()
                If frmOzellikTest.CanSelect Then frmOzellikTest.Close()
                If frmVarsayilanSoruEklemeAyarlari.CanSelect Then frmVarsayilanSoruEklemeAyarlari.Close()
                ' Only the first argument is opened; any others are ignored.
                UzantıyaGöreDosyaAç(e.CommandLine.Item(0))
                frmTaban.NotifyMenuGöster_Click(Nothing, Nothing)
            Else
                ' Nothing is passed for both arguments when reusing this click handler.
                If frmTaban.WindowState = FormWindowState.Minimized Then frmTaban.NotifyMenuGöster_Click(Nothing, Nothing)
            End If
        End Sub

    End Class

End Namespace
