''' <summary>
''' Shows a web page inside the program (Genel.WebSayfasıGöster sets Web1.Url).
''' </summary>
Public Class frmWeb

    Private Sub Web1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Web1.DocumentTitleChanged
        Me.Text = Web1.DocumentTitle
    End Sub
End Class
