''' <summary>
''' Lets the user view and edit a hint text, held on Form1.SoruTaslak1 or Form1.SoruTaslak4 when
''' EklenenSoru.IpucuTaslakNo is "1" or "4", otherwise on EklenenSoru itself. Loading fills the box
''' from that holder, and the OK button writes it back unless Test.AçıkVeyaGözdenGeçiriliyor is set,
''' which makes the form read-only.
''' </summary>
Public Class frmIpucu
    ''' <summary>
    ''' Closes without writing anything back, so any edits in the box are discarded.
    ''' </summary>
    Private Sub btnÇık_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÇık.Click
        Me.Dispose()
    End Sub

    Private Sub btnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTamam.Click
        ' The write-back is skipped while the flag is set, so the stored hint stays unchanged even
        ' if OK is pressed.
        If Not Test.AçıkVeyaGözdenGeçiriliyor Then
            Select Case EklenenSoru.IpucuTaslakNo
                Case "1"
                    Form1.SoruTaslak1.TipIpucu = txtNot.Text
                Case "4"
                    Form1.SoruTaslak4.TipIpucu = txtNot.Text
                Case Else
                    EklenenSoru.Ipucu = txtNot.Text
            End Select
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' It reads from the same three holders that btnTamam_Click writes to, so the two Select Case
    ''' blocks must stay in step.
    ''' </summary>
    Private Sub KimCagirdi()
        Select Case EklenenSoru.IpucuTaslakNo
            Case "1"
                txtNot.Text = Form1.SoruTaslak1.TipIpucu
            Case "4"
                txtNot.Text = Form1.SoruTaslak4.TipIpucu
            Case Else
                txtNot.Text = EklenenSoru.Ipucu
        End Select
    End Sub

    Private Sub frmNotDefteri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            btnSil.Visible = False
            btnÇık.Visible = False
            ' OK takes the spot of the hidden clear button.
            btnTamam.Left = btnSil.Left
            txtNot.ReadOnly = True
        End If
        KimCagirdi()
    End Sub

    Private Sub btnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSil.Click
        txtNot.Text = ""
    End Sub

End Class
