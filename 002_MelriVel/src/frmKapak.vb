''' <summary>
''' Cover form shown before a book or a test opens: it takes a reading password, an optional
''' subtopic and, for tests, up to four user-entered fields, then opens whichever of Kitap or Test
''' has its cover open. Left clicks on PicEtiket and clicks on lblAc both go through
''' TestVeKitapAcmaBotonu, while a right click opens properties instead. The topic combo writes
''' db.Altkonu, which the open path also sets before opening a book. Kitap.KapakAçık is always
''' checked before Test.KapakAçık, so the book branch wins if both are set. After most successful
''' actions focus is handed to frmTaban.btnFocus.
''' </summary>
Public Class frmKapak

#Region "Yüklerken"
#End Region
#Region "Değişkenler"
#End Region
#Region "Genel"
#End Region
#Region "WebLinkleri"
    ''' <summary>
    ''' Chooses a URL from the sender's control name, which is read late-bound; any name outside the
    ''' three cases opens about:blank, and nothing starts at all when Bebek.NetVarmi returns False.
    ''' </summary>
    Private Sub ResimTiklandi(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim WebSitesi As String = "about:blank"

        If Bebek.NetVarmi() Then
            Select Case sender.name
                Case "Pic1"
                    WebSitesi = Gorunum.WebAna
                Case "Pic3"
                    WebSitesi = Gorunum.WebSoruDagitici
                Case "picReklam"
                    WebSitesi = Gorunum.WebReklam
            End Select
            Process.Start(WebSitesi)

        End If
    End Sub
#End Region
#Region "Pic"

    ''' <summary>
    ''' A right click opens properties, but on a non-server program only while the test was not sent
    ''' from the server; every other button tries to open the book or test.
    ''' </summary>
    Private Sub PicEtiket_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicEtiket.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ProgramTipi = enmProgram.Server Then
                OzellikleriAc()
            Else
                If Not SunucuClient.TestSunucudanGönderildi Then OzellikleriAc()


            End If
        Else
            TestVeKitapAcmaBotonu()

        End If
    End Sub

    ''' <summary>
    ''' On a correct password the key picture switches to image 7 of imgList64 and the box hides; on
    ''' a wrong one the text is selected for retyping. txtSifre_KeyDown repeats this logic, so keep
    ''' both in step.
    ''' </summary>
    Private Sub PicAnahtar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAnahtar.Click
        If Kitap.KapakAçık Then
            If Kitap.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then
                PicAnahtar.Image = frmTaban.imgList64.Images(7)
                txtSifre.Visible = False
                frmTaban.btnFocus.Focus()
            Else
                txtSifre.SelectAll()
                txtSifre.Focus()
            End If
        ElseIf Test.KapakAçık Then
            If Test.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then
                PicAnahtar.Image = frmTaban.imgList64.Images(7)
                txtSifre.Visible = False
                frmTaban.btnFocus.Focus()
            Else
                txtSifre.SelectAll()
                txtSifre.Focus()
            End If
        End If
    End Sub
#End Region
#Region "Kapakta test kitap açma"


    ''' <summary>
    ''' Pressing Enter in the password box does the same check as clicking PicAnahtar.
    ''' </summary>
    Private Sub txtSifre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifre.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Kitap.KapakAçık Then
                If Kitap.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then
                    PicAnahtar.Image = frmTaban.imgList64.Images(7)
                    txtSifre.Visible = False
                    frmTaban.btnFocus.Focus()
                Else
                    txtSifre.SelectAll()
                    txtSifre.Focus()
                End If
            ElseIf Test.KapakAçık Then
                If Test.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then
                    PicAnahtar.Image = frmTaban.imgList64.Images(7)
                    txtSifre.Visible = False
                    frmTaban.btnFocus.Focus()
                Else
                    txtSifre.SelectAll()
                    txtSifre.Focus()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared open path: the book branch sets the subtopic then checks the password, while the test
    ''' branch first validates the user fields, then the password, then decides between opening
    ''' locally and waiting for the server.
    ''' </summary>
    Public Sub TestVeKitapAcmaBotonu()
        If Kitap.KapakAçık Then
            ' Index 0 and no selection (-1) both leave db.Altkonu empty; an open question basket
            ' also clears it.
            If cmbKonular.SelectedIndex > 0 Then
                If SoruSepeti.Açık Then
                    db.Altkonu = ""
                Else
                    db.Altkonu = CumleDuzelt(cmbKonular.Text)
                End If
            Else
                db.Altkonu = ""
            End If
            ' With the question basket open the book opens without the password check.
            If SoruSepeti.Açık Then
                Kitap.Aç()
            ElseIf Kitap.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then
                Kitap.Aç()
            Else
                GeçiciMesaj.Göster("", 2)
                txtSifre.SelectAll()
                txtSifre.Focus()
            End If

        ElseIf Test.KapakAçık Then

            If KullacininGirmesiGerekenDegereriKontrolEt() Then
                If Test.OkumaSifresiKontrol(Trim(txtSifre.Text)) Then

                    If ProgramTipi = enmProgram.Server Then
                        Test.Aç()
                    Else
                        ' A connected client sends its user info; if the test came from the
                        ' server, the four inputs are locked and the form shows a waiting text
                        ' instead of opening the test. Every other client case opens it locally.
                        If SunucuClient.Bağlı Then
                            SunucuClient.KullanıcıBilgileriniGonder()
                            If SunucuClient.TestSunucudanGönderildi Then
                                txtKull1.Enabled = False
                                txtKull2.Enabled = False
                                txtKull3.Enabled = False
                                txtKull4.Enabled = False
                                lblAc.Text = "Diğer kullanıcılar bekleniyor..."

                            Else
                                Test.Aç()
                            End If
                        Else
                            Test.Aç()

                        End If

                    End If


                Else
                    GeçiciMesaj.Göster("", 2)
                    txtSifre.SelectAll()
                    txtSifre.Focus()
                End If
            End If
        End If

    End Sub

#End Region
#Region "Label"


    Private Sub lblKonu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblKonu.Click
        ' Clicking the topic label drops down the topic combo.
        cmbKonular.DroppedDown = True
    End Sub

    Private Sub lblKonu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblKonu.MouseLeave
        lblKonu.ForeColor = Gorunum.RenkYaziGercek
    End Sub

    Private Sub lblKonu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblKonu.MouseMove
        lblAc.ForeColor = Color.Red
    End Sub

    Private Sub lblAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAc.Click
        TestVeKitapAcmaBotonu()
    End Sub
    Private Sub lblAc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAc.MouseLeave
        lblAc.ForeColor = Gorunum.RenkYaziGercek
    End Sub


#End Region
#Region "Yardımcı Fonksiyonlar"
#Region "Kullaniciyla ilgili"
    ''' <summary>
    ''' Inputs whose prompt text is empty are cleared, and all four trimmed values are copied into
    ''' KontrolVeri1–4 before any check, so they are stored even when validation fails. Checks stop
    ''' at the first required field left empty. Example: KontrolMetin2 = "Ad", KontrolGerekli2 True,
    ''' txtKull2 holding only spaces gives KontrolVeri2 = "", shows "Ad alanına bilgi girin." and
    ''' returns False.
    ''' </summary>
    Public Function KullacininGirmesiGerekenDegereriKontrolEt() As Boolean
        Dim sonuc As Boolean = False
        If Test.KontrolMetin1 = "" Then txtKull1.Text = ""
        If Test.KontrolMetin2 = "" Then txtKull2.Text = ""
        If Test.KontrolMetin3 = "" Then txtKull3.Text = ""
        If Test.KontrolMetin4 = "" Then txtKull4.Text = ""
        Test.KontrolVeri1 = Trim(txtKull1.Text)
        Test.KontrolVeri2 = Trim(txtKull2.Text)
        Test.KontrolVeri3 = Trim(txtKull3.Text)
        Test.KontrolVeri4 = Trim(txtKull4.Text)
        If (Test.KontrolMetin1 <> "" And Test.KontrolGerekli1 And Test.KontrolVeri1 = "") Then
            MsgBox(Test.KontrolMetin1 & " alanına bilgi girin.")
        ElseIf (Test.KontrolMetin2 <> "" And Test.KontrolGerekli2 And Test.KontrolVeri2 = "") Then
            MsgBox(Test.KontrolMetin2 & " alanına bilgi girin.")
        ElseIf (Test.KontrolMetin3 <> "" And Test.KontrolGerekli3 And Test.KontrolVeri3 = "") Then
            MsgBox(Test.KontrolMetin3 & " alanına bilgi girin.")
        ElseIf (Test.KontrolMetin4 <> "" And Test.KontrolGerekli4 And Test.KontrolVeri4 = "") Then
            MsgBox(Test.KontrolMetin4 & " alanına bilgi girin.")
        Else
            sonuc = True
        End If

        Return sonuc
    End Function
#End Region
    ''' <summary>
    ''' Book properties stay closed while the question basket is open.
    ''' </summary>
    Public Sub OzellikleriAc()
        If Kitap.KapakAçık Then
            If Not SoruSepeti.Açık Then Kitap.OzellikleriniAc()

        ElseIf Test.KapakAçık Then
            Test.OzellikleriniAc()

        End If
    End Sub
#End Region
    Private Sub frmKapak_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.BackColorChanged
        ' Keeps this shadow gray whatever back color the form is given.
        picGolge5.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' KontrolleriRenklendir runs first; the assignments after it then set the listed controls to
    ''' B's colors.
    ''' </summary>
    Private Sub frmKapak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KontrolleriRenklendir(Me)
        PicEtiket.BackColor = B.RenkArkaPlan
        panKapak.BackColor = B.RenkArkaPlan
        PanKapakUst.BackColor = B.RenkArkaPlan
        tblOrtaCizgi.BackColor = B.RenkArkaPlan
        txtTaban.BackColor = B.RenkArkaPlan
        cmbKonular.BackColor = B.RenkArkaPlan

        txtTaban.ForeColor = B.RenkYazı
        lblAc.ForeColor = B.RenkYazı
        cmbKonular.ForeColor = B.RenkYazı

    End Sub

    ''' <summary>
    ''' Moves focus off the combo once its list closes.
    ''' </summary>
    Private Sub cmbKonular_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKonular.DropDownClosed
        frmTaban.btnFocus.Focus()
    End Sub

    ''' <summary>
    ''' Runs only while the book cover is open: -1 does nothing, 0 clears the subtopic, and higher
    ''' indexes store the CumleDuzelt form of the text. In the 0 and higher cases the question count
    ''' on the cover is then recalculated, and focus moves on in every case.
    ''' </summary>
    Private Sub cmbKonular_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKonular.SelectedIndexChanged

        If Kitap.KapakAçık Then
            Select Case cmbKonular.SelectedIndex
                Case -1

                Case 0
                    db.Altkonu = ""
                    Kitap.SoruSayisiniHesaplaVeKapagaYaz()
                Case Is > 0
                    db.Altkonu = CumleDuzelt(cmbKonular.Text)
                    Kitap.SoruSayisiniHesaplaVeKapagaYaz()
            End Select

        End If
        frmTaban.btnFocus.Focus()
    End Sub

End Class
