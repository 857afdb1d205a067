''' <summary>
''' Page footer under a page of Form1: the page number and the arrows that turn the leaf.
''' AltlikSol sits under the left page, AltlikSag under the right one; ClassAltlik drives both.
''' </summary>
Public Class UC_Altlik
    ' True for the footer under the left page (set in Form1's designer).
    Public Sol As Boolean
    Private İkiYönlü As Boolean
    Private Maks As Integer

    Public Property ArkaPlanRengi() As Color
        Get
            Return Me.BackColor
        End Get
        Set(ByVal value As Color)
            Me.BackColor = value
            btnSol.BackColor = value
            btnSag.BackColor = value
        End Set
    End Property

    Public Property RenkYazi() As Color
        Get
            Return lblSayfa.ForeColor
        End Get
        Set(ByVal value As Color)
            lblSayfa.ForeColor = value
            btnSol.ForeColor = value
            btnSag.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Left footer: BosBirsey no arrow, Arkakapak the back arrow, YanKitap the forward arrow,
    ''' Normal both (the forward one only once SolSagAktif has run, as in a test). Right footer:
    ''' Normal the forward arrow, anything else none. 0 hides both.
    ''' </summary>
    Public Sub OkGoster(ByVal Durum As Integer)
        Dim Geri As Boolean = False
        Dim İleri As Boolean = False
        If Sol Then
            Select Case Durum
                Case buttonsol.Arkakapak
                    Geri = True
                Case buttonsol.YanKitap
                    İleri = True
                Case buttonsol.Normal
                    Geri = True
                    İleri = İkiYönlü
            End Select
        Else
            If Durum = buttonsag.Normal Then İleri = True
        End If
        btnSol.Visible = Geri
        btnSag.Visible = İleri
    End Sub

    ''' <summary>
    ''' In a test only the left footer is shown, so it takes both arrows.
    ''' </summary>
    Public Sub SolSagAktif()
        İkiYönlü = True
    End Sub

    Public Sub MaxHesapla()
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            Maks = db.YaprakSayısı
        Else
            Maks = db.SayfaSayısı
        End If
    End Sub

    ''' <summary>
    ''' A book leaf holds two pages: leaf 3 shows pages 5 and 6. A test leaf is one page.
    ''' </summary>
    Public Sub SayfaNoTazele()
        Dim SayfaNo As Integer
        If Test.AçıkVeyaGözdenGeçiriliyor Then
            SayfaNo = db.GeçerliYaprak
        ElseIf Sol Then
            SayfaNo = db.GeçerliYaprak * 2 - 1
        Else
            SayfaNo = db.GeçerliYaprak * 2
        End If
        lblSayfa.Text = SayfaNo.ToString & " / " & Maks.ToString
    End Sub

    Private Sub btnSol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSol.Click
        Bebek.SolaGitKontrollü()
    End Sub

    Private Sub btnSag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSag.Click
        Bebek.SagaGitKontrollü()
    End Sub
End Class
