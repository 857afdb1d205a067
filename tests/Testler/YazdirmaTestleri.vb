Imports System.ComponentModel
Imports System.IO
Imports MelriVel

''' <summary>Word'e yazdırma: kitabın soruları ve cevapları, yazdırma ayarları.</summary>
Public Class YazdirmaTestleri

    <Fact>
    Public Sub KitabınSorularıSırasıylaSeçenekleriVeCevapAnahtarıylaCevaplarıDoğrularıİşaretliYazılır()
        ' The test body is private and shared, so it is handed to ProgramOturumu.Çalıştır by type
        ' and by method name rather than called directly here.
        ProgramOturumu.Çalıştır(GetType(YazdirmaTestleri), NameOf(SorularıVeCevaplarıYazdır), True)
    End Sub

    ''' <summary>
    ''' Builds a five-question book, prints the questions and checks their order and the answer key
    ''' in the plain text, then prints the answers and checks option colours in the RTF itself.
    ''' </summary>
    Private Shared Sub SorularıVeCevaplarıYazdır()
        AçılışıBekle()
        KitapOluştur("yazdirma", 5)
        Dim metin As String = BelgeMetni(Yazdır(Arayüzden(Function() Ana().YazdırSoruları)))
        ' konum starts at -1 so the first search begins at index 0; each later search starts just
        ' past the previous match, so a fragment printed out of order gives -1 or an earlier index
        ' and the assertion fails.
        Dim konum As Integer = -1
        For n As Integer = 1 To 5
            For Each parça As String In {n & "." & vbTab & "Soru metni " & n, "A)" & vbTab & "Seçenek " & n & "a",
                                         "B)" & vbTab & "Seçenek " & n & "b", "C)" & vbTab & "Seçenek " & n & "c"}
                Dim yeni As Integer = metin.IndexOf(parça, konum + 1)
                Assert.True(yeni > konum, parça & " sırasında yok:" & vbLf & metin)
                konum = yeni
            Next
        Next
        ' The answer key heading must come after the last option of question 5, so a key printed
        ' before the questions fails here.
        Assert.True(metin.IndexOf("CEVAP ANAHTARI", konum) > konum)
        ' Dört sütunlu anahtarın satırları her soruyu tutar: beş soruda beşincisi de harfleriyle yazılır.
        Dim anahtar As String = metin.Substring(metin.IndexOf("CEVAP ANAHTARI", konum))
        ' Each key row is checked as the number directly followed by ABC, for example "3ABC" for
        ' question 3.
        For n As Integer = 1 To 5
            Assert.Contains(n & "ABC", anahtar)
        Next

        ' Here the RTF path is kept rather than its plain text, because colour survives only in
        ' the RTF.
        Dim cevaplar As String = Yazdır(Arayüzden(Function() Ana().YazdırCevapları))
        Arayüzde(Sub()
                     Using kutu As New RichTextBox
                         kutu.Rtf = File.ReadAllText(cevaplar)
                         For n As Integer = 1 To 3
                             For şık As Integer = 0 To 2
                                 ' The letter is taken from "abc" by index, so şık 0, 1, 2 select
                                 ' options a, b, c; the 9-character selection starts where that
                                 ' option's text begins.
                                 kutu.Select(kutu.Text.IndexOf("Seçenek " & n & "abc"(şık)), 9)
                                 ' The option is expected to be red exactly when it is the correct
                                 ' one set by KitapOluştur: for n = 2, (2 - 1) Mod 3 = 1, so only
                                 ' option b is red; questions 1 to 3 cover each of the three
                                 ' letters once.
                                 Assert.Equal(şık = (n - 1) Mod 3, kutu.SelectionColor.ToArgb = Drawing.Color.Red.ToArgb)
                             Next
                         Next
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub DeğişenYazdırmaAyarıKaydedilirVeSonrakiBelgedeGörünür()
        ProgramOturumu.Çalıştır(GetType(YazdirmaTestleri), NameOf(AyarıDeğiştirYazdır), True)
    End Sub

    ''' <summary>
    ''' One question is enough to see both styles: lowercase letters for options and Roman numerals
    ''' for question numbers must appear in the printed text.
    ''' </summary>
    Private Shared Sub AyarıDeğiştirYazdır()
        AçılışıBekle()
        KitapOluştur("yazdirmaayari", 1)
        Stiller("a,b,c,", "I,II,III,")
        Dim metin As String = BelgeMetni(Yazdır(Arayüzden(Function() Ana().YazdırSoruları)))
        Assert.Contains("I." & vbTab & "Soru metni 1", metin)
        Assert.Contains("b)" & vbTab & "Seçenek 1b", metin)
        Arayüzde(Sub()
                     ' A fresh ClassYazdırma must read back the chosen styles, so the test fails
                     ' if the dialog only changed the current document and did not store the
                     ' choice.
                     Dim kayıtlı As New ClassYazdırma
                     Assert.Equal(4, CInt(kayıtlı.MaddeStili))
                     Assert.Equal(1, CInt(kayıtlı.NumarasaStili))
                 End Sub)
        ' Sets the styles back to capital letters and Arabic numerals, which the first test's
        ' expected text ("A)", "1.") relies on.
        Stiller("A,B,C,", "1,2,3,")
    End Sub

    ''' <summary>Ayarlar▸Yazdırma Ayarları: seçenek ve soru numarası stilleri, ızgaradan seçilir gibi.</summary>
    Private Shared Sub Stiller(ByVal madde As String, ByVal numara As String)
        ' The dialog is opened with ArayüzdeBaşlat and then fetched by name with PencereBekle, the
        ' same pattern Yazdır and KapağıAç use.
        ArayüzdeBaşlat(Sub() Ana().mAyarlarYazdır.PerformClick())
        Dim ayar As frmYAzdirmaAyari = CType(PencereBekle("frmYAzdirmaAyari"), frmYAzdirmaAyari)
        Arayüzde(Sub()
                     Dim seçenekler As Object = ayar.Grid.SelectedObject
                     ' Values are written through the property descriptors of the grid's selected
                     ' object, by property name, as the property grid itself would set them.
                     TypeDescriptor.GetProperties(seçenekler)("MaddeStili").SetValue(seçenekler, madde)
                     TypeDescriptor.GetProperties(seçenekler)("NumaraStili").SetValue(seçenekler, numara)
                     ayar.btnTamam.PerformClick()
                 End Sub)
    End Sub
End Class

''' <summary>Kitap, soru ve Word belgesi yardımcıları (yazdırma, test özellikleri, istatistik ve analiz testleri).</summary>
Public Module YazdirmaYardımcıları

    ''' <summary>
    ''' Kitap▸Yeni Kitap ile kitabı oluşturur, kapağındaki AÇ ile açar, frmEkleSoru ile soruları ekler: soru n
    ''' "Soru metni n", seçenekleri "Seçenek na", "nb", "nc", doğru cevabı (n - 1) Mod 3 + 1 (A, B, C, A, ...), zorluğu n Mod 2 (Kolay, Çok Kolay, ...).
    ''' </summary>
    Public Sub KitapOluştur(ByVal ad As String, ByVal soruSayısı As Integer)
        YeniKitapOluştur(ad)
        KapaktanAç()
        Arayüzde(Sub() Ana().btnCubukSoruEkle.PerformClick())
        Dim ekle As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        For n As Integer = 1 To soruSayısı
            ' Each lambda captures its own copy of the number instead of the shared loop variable.
            Dim no As Integer = n
            Arayüzde(Sub()
                         ekle.rtbTaban.Text = "Soru metni " & no
                         ekle.txt1.Text = "Seçenek " & no & "a"
                         ekle.txt2.Text = "Seçenek " & no & "b"
                         ekle.txt3.Text = "Seçenek " & no & "c"
                         ekle.rbCevaplar((no - 1) Mod 3 + 1).Checked = True
                         ekle.ComboZorluk.SelectedIndex = no Mod 2
                         ekle.btnTamam.PerformClick()
                     End Sub)
            ' After each OK the question count must equal the number just added, so every click
            ' must add exactly one question while the dialog stays open.
            Assert.Equal(no, CInt(Arayüzden(Function() db.SoruSayısı)))
        Next
        ' With soruSayısı 0 the loop is skipped and the dialog is cancelled at once.
        Arayüzde(Sub() ekle.btnIptal.PerformClick())
    End Sub

    ''' <summary>Açık kitabı Kitap▸Kapat ile kapatır, Kitap▸Aç ile seçer ve kapağını açar.</summary>
    Public Function KapağıAç(ByVal ad As String) As frmKapak
        Arayüzde(Sub() Ana().mKitapKapat.PerformClick())
        ArayüzdeBaşlat(Sub() Ana().mKitapSec.PerformClick())
        Dim seç As frmKitapAc = CType(PencereBekle("frmKitapAc"), frmKitapAc)
        Arayüzde(Sub()
                     seç.listeKitaplar.SelectedItem = ad
                     seç.btnAc.PerformClick()
                 End Sub)
        ' The cover form is fetched only after Kitap.KapakAçık is True.
        Bekle(Function() Kitap.KapakAçık, "kitap kapağı")
        Return CType(PencereBekle("frmKapak"), frmKapak)
    End Function

    ''' <summary>Açık kitaptan Test▸Oluştur ile testin kapağını açar.</summary>
    Public Function TestKapağı() As frmKapak
        Arayüzde(Sub() Ana().mTestOluştur.PerformClick())
        Bekle(Function() Test.KapakAçık, "test kapağı")
        Return CType(PencereBekle("frmKapak"), frmKapak)
    End Function

    Private Function Belgeler() As String()
        ' Only Belge*.rtf files on the desktop count as printed documents.
        Return Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Belge*.rtf")
    End Function

    ''' <summary>Menüye ya da düğmeye basar (yazdırma kalıcı bir pencerede sürer) ve Word'ün Masaüstüne kaydettiği yeni belgeyi döner.</summary>
    Public Function Yazdır(ByVal düğme As Object) As String
        ' The snapshot taken before the click is what lets the new document be told apart from
        ' earlier ones.
        Dim öncekiler As String() = Belgeler()
        ArayüzdeBaşlat(Sub() CallByName(düğme, "PerformClick", CallType.Method))
        Bekle(Function() Belgeler().Except(öncekiler).Any(), "Word belgesi Masaüstünde")
        ' Waiting for frmYazdir to close ensures the print run has ended before the file is
        ' returned.
        Bekle(Function() AçıkForm("frmYazdir") Is Nothing, "frmYazdir kapanır")
        ' Single throws if more than one new document appeared during this print.
        Return Belgeler().Except(öncekiler).Single()
    End Function

    ''' <summary>RTF belgesinin düz metni.</summary>
    Public Function BelgeMetni(ByVal yol As String) As String
        Return Arayüzden(Function()
                             ' The RichTextBox converts RTF to plain text and is disposed by Using
                             ' after its Text is read.
                             Using kutu As New RichTextBox
                                 kutu.Rtf = File.ReadAllText(yol)
                                 Return kutu.Text
                             End Using
                         End Function)
    End Function
End Module
