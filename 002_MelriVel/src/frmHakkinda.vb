''' <summary>
''' Shows the program version and switches which credit labels are visible, depending on whether the
''' program runs as the client; the OK button disposes the form.
''' </summary>
Public Class frmHakkında

    Dim Versiyon As String

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' Disposing closes the form and frees it, so callers must create a new instance to show it
        ' again.
        Me.Dispose()
    End Sub

    Private Sub frmHakkında_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Versiyon = My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString + "." + My.Application.Info.Version.Build.ToString
        Version.Text = "LanteNix " & Versiyon
        ' Other program types only hide lblOgrenci, leaving the name and thanks labels as the
        ' designer set them.
        If ProgramTipi = enmProgram.Client Then
            lblAdSoyad.Visible = False
            lblTesekkur.Visible = False
            lblOgrenci.Visible = True
        Else
            lblOgrenci.Visible = False
        End If
    End Sub

    Private Sub PicSol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSol.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
