''' <summary>
''' A see-through frame the user moves and sizes over the part of the screen to capture. The
''' tool box beside it (frmResimAraçKutusu) takes the picture; while the frame is open the editor's
''' capture button does the same (frmTaban.ResimÇekmeDüğmeleriTıklandı).
''' </summary>
Public Class frmResimDikdörtgeni

    Private Sub frmResimDikdörtgeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResimEklemeDikdörteniAçık = True
        frmResimAraçKutusu.Show()
        AraçKutusunuYerleştir()
    End Sub

    Private Sub frmResimDikdörtgeni_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, Me.Resize
        If ResimEklemeDikdörteniAçık Then AraçKutusunuYerleştir()
    End Sub

    ''' <summary>
    ''' Keeps the tool box just below the frame, outside the area that is captured.
    ''' </summary>
    Private Sub AraçKutusunuYerleştir()
        For Each Kutu As frmResimAraçKutusu In Application.OpenForms.OfType(Of frmResimAraçKutusu)()
            Kutu.Location = New Point(Me.Left, Me.Bottom + 2)
        Next
    End Sub

    ''' <summary>
    ''' The screen rectangle inside the frame.
    ''' </summary>
    Public ReadOnly Property Alan() As Rectangle
        Get
            Return Me.RectangleToScreen(Me.ClientRectangle)
        End Get
    End Property

    Private Sub frmResimDikdörtgeni_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ResimEklemeDikdörteniAçık = False
        For Each Kutu As frmResimAraçKutusu In Application.OpenForms.OfType(Of frmResimAraçKutusu)().ToList
            Kutu.Close()
        Next
    End Sub
End Class
