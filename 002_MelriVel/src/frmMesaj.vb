''' <summary>
''' Shows the entry of diziHataMesaji that intMesajNo selects; the button disposes the form, and
''' when the message is number 6, disposal also hides it and calls Test.Kapat.
''' </summary>
Public Class frmMesaj
    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Disposing raises the Disposed handler below, which acts on message 6.
        Me.Dispose()
    End Sub

    Private Sub frmMesaj_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If intMesajNo = 6 Then
            Me.Hide()
            Test.Kapat()
        End If
    End Sub

    Private Sub frmMesaj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        lblMesaj.Text = diziHataMesaji(intMesajNo)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
