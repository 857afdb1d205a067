''' <summary>
''' The page window: an open book shows a leaf of two pages (SoruTaslak1 on the left,
''' SoruTaslak4 on the right, the spiral picAraTel between them); a test shows one page.
''' ClassBebek, ClassAltlik, ClassGorunum and the menu view modules drive its controls.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' A right click on the empty part of a page opens frmTaban's add-question menu there.
    ''' </summary>
    Private Sub SayfayaTıklandı(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelSolSoru.MouseUp, panelSagSoru.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right And Kitap.Açık Then
            frmTaban.SoruEklemeMenusunuGöster(sender.Name, e.X, e.Y)
        End If
    End Sub

End Class
