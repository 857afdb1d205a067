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

    ''' <summary>
    ''' The page window stays maximized. Mono turns it to Normal, 2x2 pixels, when another page of
    ''' frmTaban (frmEkleSoru, frmKitapAc…) is maximized over it, and leaves it so when that page is
    ''' disposed; as Normal it then fills frmTaban's page area (Alan) whatever size that takes.
    ''' </summary>
    Private WithEvents Alan As Control

    Private Sub Form1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ParentChanged
        Alan = Me.Parent
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Alan.Resize
        If Me.WindowState = FormWindowState.Normal AndAlso Alan IsNot Nothing Then Me.Bounds = Alan.ClientRectangle
    End Sub

End Class
