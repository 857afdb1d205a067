''' <summary>
''' Jumps to a page or question number in an open book or test. The user picks the page or question
''' option, types a number, and the Git button checks it and converts it to a zero-based leaf index
''' for Bebek.YaprakDegistir. The form closes only after a successful jump. Kitap.Açık and
''' Test.AçıkVeyaGözdenGeçiriliyor are shared flags that decide whether a jump is allowed and how
''' pages map to leaves.
''' </summary>
Public Class frmGit

    Private Sub frmGit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        rbSayfa.Checked = True
    End Sub

    Private Sub btnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIptal.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The prompt text follows the selected option; because load checks rbSayfa, the form opens
    ''' with the page prompt.
    ''' </summary>
    Private Sub OptionTıklandı(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSayfa.CheckedChanged, rbSoru.CheckedChanged
        Select Case sender.name
            Case "rbSayfa"
                txtGit.Text = "Sayfa Numarası Gir"
            Case "rbSoru"
                txtGit.Text = "Soru Numarası Gir"
        End Select
    End Sub

    Private Sub btnGit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGit.Click
        If Kitap.Açık Or Test.AçıkVeyaGözdenGeçiriliyor Then
            If IsNumeric(txtGit.Text) Then
                ' Clamping to the Integer range keeps CInt from overflowing, so "1e12" becomes
                ' Integer.MaxValue and the range check rejects it; CInt also rounds fractional
                ' input.
                Dim numara As Double = Math.Min(Math.Max(Val(txtGit.Text), Integer.MinValue), Integer.MaxValue)
                If rbSayfa.Checked Then
                    If SayfayaGit(CInt(numara)) Then
                        Dispose()
                    End If
                Else
                    If SoruyaGit(CInt(numara)) Then
                        Dispose()
                    End If
                End If
            Else
                MsgBox("Lütfen gitmek istediğiniz soru numarasını girin")
            End If
        Else
            MsgBox("Once bir kitap aç")
        End If
    End Sub

    Private Function SoruyaGit(ByVal SoruNo As Integer) As Boolean
        Dim sonuc As Boolean = False
        If SoruNo <= db.SoruSayısı And SoruNo > 0 Then
            ' Questions fill MaxSoru per leaf, so an exact multiple belongs to the previous leaf;
            ' with MaxSoru 10, question 25 gives 2 and question 20 gives 2 - 1 = 1.
            Dim yap As Integer = Int(SoruNo / db.MaxSoru)
            If SoruNo Mod db.MaxSoru = 0 Then
                yap -= 1
            End If
            Bebek.YaprakDegistir(yap)
            sonuc = True
        Else
            MsgBox("Soru aralığı dışında bir sayı girdiniz...")
        End If
        Return sonuc
    End Function

    Private Function SayfayaGit(ByVal SayfaNo As Integer) As Boolean
        Dim sonuc As Boolean = False
        If SayfaNo <= db.SayfaSayısı And SayfaNo > 0 Then
            ' In a test each page is its own leaf; otherwise two pages share a leaf, so page 5
            ' maps to Int(4 / 2) = 2.
            If Test.AçıkVeyaGözdenGeçiriliyor Then
                Bebek.YaprakDegistir(SayfaNo - 1)
            Else
                Bebek.YaprakDegistir(Int((SayfaNo - 1) / 2))
            End If
            sonuc = True
        Else
            MsgBox("Sayfa aralığı dışında bir sayı girdiniz...")
        End If
        Return sonuc
    End Function

    Private Sub txtGit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGit.MouseDown
        ' Clicking clears the prompt so a number can be typed at once.
        txtGit.Text = ""
    End Sub
End Class
