Imports System.IO
Imports System.Reflection
Imports MelriVel
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

''' <summary>Soru düzenleyicinin araçları: belge tarama (iş 8), formüller ve dış matematik programları (iş 56),
''' biçimlendirme ve resimler (iş 57).</summary>
Public Class EditorTestleri

#Region "Yardımcılar"
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Açık dosya penceresine (Mono'nun FileDialog formu) yolu yazar ve Aç'a basar.</summary>
    Private Shared Sub DosyaSeç(ByVal pencere As FileDialog, ByVal yol As String)
        Dim form As FieldInfo = GetType(FileDialog).GetField("form", Gizli)
        Bekle(Function() form.GetValue(pencere) IsNot Nothing AndAlso CType(form.GetValue(pencere), Form).Visible, "dosya penceresi")
        Arayüzde(Sub()
                     CType(GetType(FileDialog).GetField("fileNameComboBox", Gizli).GetValue(pencere), ComboBox).Text = yol
                     CType(GetType(FileDialog).GetField("openSaveButton", Gizli).GetValue(pencere), Button).PerformClick()
                 End Sub)
    End Sub

    ''' <summary>Boş bir kitap (book_ad, altkonu Genel) oluşturup kapağından açar.</summary>
    Private Shared Sub BoşKitabıAç(ByVal ad As String)
        ArayüzdeBaşlat(Sub()
                           Assert.True(Mysql_Veritabani.BoşKitapOluştur("book_" & ad))
                           db.VeritabanınınAdresi = "book_" & ad
                           Kitap.KapakGoster()
                       End Sub)
        PencereBekle("frmKapak")
        Arayüzde(Sub() MelriVel.My.MyProject.Forms.frmKapak.TestVeKitapAcmaBotonu())
        Bekle(Function() Kitap.Açık, "kitap açılır")
    End Sub

    Private Shared Function Satırlar(ByVal cümle As String) As DataTable
        Return Arayüzden(Function()
                             Dim tablo As New DataTable
                             Using a As New MySql.Data.MySqlClient.MySqlDataAdapter(cümle, z_mdlDegiskenler.Bağlantı)
                                 a.Fill(tablo)
                             End Using
                             Return tablo
                         End Function)
    End Function

    ''' <summary>RTF metninin düz hali.</summary>
    Private Shared Function Düz(ByVal rtf As Object) As String
        Using r As New RichTextBox
            r.Rtf = CStr(rtf)
            Return r.Text.Trim()
        End Using
    End Function
#End Region

    <Fact>
    Public Sub PdfTaranırİkiSoruŞıklarıVeCevaplarıylaKitabaGirer()
        ProgramOturumu.Çalıştır(GetType(EditorTestleri), NameOf(PdfTara), True)
    End Sub

    Private Shared Sub PdfTara()
        AçılışıBekle()
        BoşKitabıAç("tarama")
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "tarama.pdf")
        Dim yapıcı As New PdfDocumentBuilder()
        Dim yazı As PdfDocumentBuilder.AddedFont = yapıcı.AddStandard14Font(Standard14Font.Helvetica)
        Dim sayfa As PdfPageBuilder = yapıcı.AddPage(PageSize.A4)
        Dim y As Double = 780
        For Each satır As String In {"1. Baskent neresidir?", "A) Ankara", "B) Izmir", "C) Bursa",
                                      "2. Hangisi bir renktir?", "A) Masa", "B) Mavi", "C) Kalem"}
            sayfa.AddText(satır, 12, New PdfPoint(50, y), yazı)
            y -= 20
        Next
        yapıcı.AddPage(PageSize.A4).AddText("1. A   2. B", 12, New PdfPoint(50, 780), yazı)
        File.WriteAllBytes(pdf, yapıcı.Build())

        ArayüzdeBaşlat(Sub() Ana().mKitapTara.PerformClick())
        DosyaSeç(Arayüzden(Function() Ana().dlgKitap), pdf)
        Dim ayar As frmPdfDocKitaptanSoruAl2 = CType(PencereBekle("frmPdfDocKitaptanSoruAl2"), frmPdfDocKitaptanSoruAl2)
        Arayüzde(Sub()
                     Assert.Equal(2, TarananKitap.SayfaNoMax)
                     ayar.nmSayfaSon.Value = 1
                     ayar.nmSoruSon.Value = 2
                     ayar.nmSecenekSayisi.Value = 3
                     ayar.rbOtomatik.Checked = True
                     ayar.chkCevap.Checked = True
                     ayar.btnCevapOku.PerformClick()
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Dim ekle As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        Bekle(Function() db.SoruSayısı >= 2, "iki soru eklenir", 60)
        Dim sorular As DataTable = Satırlar("SELECT Soru, A, B, C, TipDogruCevap FROM sorular ORDER BY Yer")
        Assert.Equal(2, sorular.Rows.Count)
        Assert.Equal("Baskent neresidir?", Düz(sorular.Rows(0)("Soru")))
        Assert.Equal({"Ankara", "Izmir", "Bursa"}, {Düz(sorular.Rows(0)("A")), Düz(sorular.Rows(0)("B")), Düz(sorular.Rows(0)("C"))})
        Assert.Equal("Hangisi bir renktir?", Düz(sorular.Rows(1)("Soru")))
        Assert.Equal({"Masa", "Mavi", "Kalem"}, {Düz(sorular.Rows(1)("A")), Düz(sorular.Rows(1)("B")), Düz(sorular.Rows(1)("C"))})
        Assert.Equal(1, CInt(sorular.Rows(0)("TipDogruCevap")))
        Assert.Equal(2, CInt(sorular.Rows(1)("TipDogruCevap")))
    End Sub
End Class
