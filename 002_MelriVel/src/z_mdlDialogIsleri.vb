''' <summary>
''' Sets up frmTaban's save dialog with the given title, filter and default name, opens it on the
''' desktop, and returns the chosen path.
''' </summary>
Module z_mdlDialogIsleri

    Public Function DialogGösterKaydetme(ByVal Başlık As String, ByVal filtre As String, ByVal Filreindex As Integer, ByVal VarsayılanAd As String) As String
        Dim YolluAd As String = ""
        frmTaban.SaveDlg.Title = Başlık
        frmTaban.SaveDlg.Filter = filtre
        frmTaban.SaveDlg.FilterIndex = Filreindex
        frmTaban.SaveDlg.FileName = VarsayılanAd
        frmTaban.SaveDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        ' Cancelling leaves the empty string, so callers must check for it.
        If frmTaban.SaveDlg.ShowDialog() = DialogResult.OK Then YolluAd = frmTaban.SaveDlg.FileName
        Return YolluAd
    End Function

End Module
