Imports System.IO
Imports System.Reflection
Imports MelriVel
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

''' <summary>Soru düzenleyicinin araçları: belge tarama, formüller ve dış matematik programları,
''' biçimlendirme ve resimler.</summary>
Partial Public Class EditorTestleri

#Region "Yardımcılar"
    ''' <summary>
    ''' Flags for private instance members. The tests use them to reach form internals: the KutuRtf
    ''' method, the MathMLControl1 field, and the ColorDialog's inner window and OK button.
    ''' </summary>
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Boş bir kitap (book_ad, altkonu Genel) oluşturup kapağından açar.</summary>
    Private Shared Sub BoşKitabıAç(ByVal ad As String)
        ' The book database is created and db.VeritabanınınAdresi is set to the same "book_" name
        ' before the cover is shown. The address and the created name must keep the same prefix,
        ' or the cover opens a different database.
        ArayüzdeBaşlat(Sub()
                           Assert.True(Mysql_Veritabani.BoşKitapOluştur("book_" & ad))
                           db.VeritabanınınAdresi = "book_" & ad
                           Kitap.KapakGoster()
                       End Sub)
        ' KapaktanAç runs on the test thread after the cover has been started on the UI side, so
        ' the test can drive the cover while the UI shows it.
        KapaktanAç()
    End Sub

    ''' <summary>
    ''' Reads stored rows straight from MySQL on the UI side through the program's own connection.
    ''' Assertions then check what was saved, not what the editor displays.
    ''' </summary>
    Private Shared Function Satırlar(ByVal cümle As String) As DataTable
        Return Arayüzden(Function()
                             Dim tablo As New DataTable
                             ' DbDataAdapter.Fill opens the connection only if it is closed and
                             ' closes it again afterwards, so the program's connection is left in
                             ' the state it was found.
                             Using a As New MySql.Data.MySqlClient.MySqlDataAdapter(cümle, z_mdlDegiskenler.Bağlantı)
                                 a.Fill(tablo)
                             End Using
                             Return tablo
                         End Function)
    End Function

    ''' <summary>Kutunun kaydedilecek RTF'i (frmEkleSoru.KutuRtf).</summary>
    Private Shared Function KaydedilecekRtf(ByVal f As frmEkleSoru, ByVal kutu As RichTextBox) As String
        ' KutuRtf is private, so it is invoked by reflection with the box as its only argument.
        ' The tests assert on this saved form of the RTF rather than on the box's Rtf property.
        Return Arayüzden(Function() CStr(GetType(frmEkleSoru).GetMethod("KutuRtf", Gizli).Invoke(f, {kutu})))
    End Function

    ''' <summary>RTF metninin düz hali.</summary>
    Private Shared Function Düz(ByVal rtf As Object) As String
        ' A temporary RichTextBox turns RTF into plain text. Trim drops the trailing paragraph
        ' break, so a stored cell compares equal to the bare words.
        Using r As New RichTextBox
            r.Rtf = CStr(rtf)
            Return r.Text.Trim()
        End Using
    End Function
#End Region

    <Fact>
    Public Sub PdfİkiSayfasıDörtSoruŞıklarıVeCevaplarıylaKitabaGirer()
        ' The Fact only hands the private method name to ProgramOturumu.Çalıştır, which runs
        ' PdfTara inside a program session; the assertions live in that method.
        ProgramOturumu.Çalıştır(GetType(EditorTestleri), NameOf(PdfTara), True)
    End Sub

    ''' <summary>
    ''' Builds a three-page PDF: two pages of two questions with three options each, and an
    ''' answer-key page. It then scans it into an empty book and checks the four stored questions,
    ''' their options and the answers.
    ''' </summary>
    Private Shared Sub PdfTara()
        AçılışıBekle()
        BoşKitabıAç("tarama")
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "tarama.pdf")
        Dim yapıcı As New PdfDocumentBuilder()
        ' Standard-14 Helvetica needs no embedded font file. Its encoding lacks letters such as ı
        ' and ş, which is why the test lines use plain ASCII spellings.
        Dim yazı As PdfDocumentBuilder.AddedFont = yapıcı.AddStandard14Font(Standard14Font.Helvetica)
        For Each sayfaSatırları As String() In {New String() {"1. Baskent neresidir?", "A) Ankara", "B) Izmir", "C) Bursa",
                                                                "2. Hangisi bir renktir?", "A) Masa", "B) Mavi", "C) Kalem"},
                                                 New String() {"3. Hangisi bir sayidir?", "A) Bes", "B) Ev", "C) Yol",
                                                                "4. Hangisi bir meyvedir?", "A) Kapi", "B) Cam", "C) Elma"}}
            Dim sayfa As PdfPageBuilder = yapıcı.AddPage(PageSize.A4)
            ' PDF coordinates start at the bottom left, so y = 780 is near the top of an A4 page
            ' (842 points high). Each of the eight lines moves down 20 points, so the last one
            ' sits at y = 640.
            Dim y As Double = 780
            For Each satır As String In sayfaSatırları
                sayfa.AddText(satır, 12, New PdfPoint(50, y), yazı)
                y -= 20
            Next
        Next
        ' The third page holds only the answer key "1. A 2. B 3. A 4. C". It is expected back as
        ' TipDogruCevap 1, 2, 1, 3, so A→1, B→2, C→3.
        yapıcı.AddPage(PageSize.A4).AddText("1. A   2. B   3. A   4. C", 12, New PdfPoint(50, 780), yazı)
        File.WriteAllBytes(pdf, yapıcı.Build())

        ArayüzdeBaşlat(Sub() Ana().mKitapTara.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, pdf)
        Dim ayar As frmPdfDocKitaptanSoruAl2 = CType(PencereBekle("frmPdfDocKitaptanSoruAl2"), frmPdfDocKitaptanSoruAl2)
        Arayüzde(Sub()
                     ' SayfaNoMax is 3 because the key page counts. Setting the last page to 2 and
                     ' the last question to 4 keeps the key page from being read as questions.
                     Assert.Equal(3, TarananKitap.SayfaNoMax)
                     ayar.nmSayfaSon.Value = 2
                     ayar.nmSoruSon.Value = 4
                     ayar.nmSecenekSayisi.Value = 3
                     ayar.rbOtomatik.Checked = True
                     ayar.chkCevap.Checked = True
                     ' btnCevapOku is pressed before Tamam so the answer key is read from the
                     ' document. DocTara instead types the key into TempCevap.
                     ayar.btnCevapOku.PerformClick()
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Dim ekle As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        ' Questions arrive after frmEkleSoru opens, so the test polls db.SoruSayısı with a limit
        ' of 60 rather than reading at once.
        Bekle(Function() db.SoruSayısı >= 4, "dört soru eklenir", 60)
        ' Rows are compared by position; ORDER BY Yer must return them in scan order, so row 3 is
        ' question 4.
        Dim sorular As DataTable = Satırlar("SELECT Soru, A, B, C, TipDogruCevap FROM sorular ORDER BY Yer")
        Assert.Equal(4, sorular.Rows.Count)
        Assert.Equal("Baskent neresidir?", Düz(sorular.Rows(0)("Soru")))
        Assert.Equal({"Ankara", "Izmir", "Bursa"}, {Düz(sorular.Rows(0)("A")), Düz(sorular.Rows(0)("B")), Düz(sorular.Rows(0)("C"))})
        Assert.Equal("Hangisi bir renktir?", Düz(sorular.Rows(1)("Soru")))
        Assert.Equal({"Masa", "Mavi", "Kalem"}, {Düz(sorular.Rows(1)("A")), Düz(sorular.Rows(1)("B")), Düz(sorular.Rows(1)("C"))})
        Assert.Equal(1, CInt(sorular.Rows(0)("TipDogruCevap")))
        Assert.Equal(2, CInt(sorular.Rows(1)("TipDogruCevap")))
        ' Row 3 comes from the second page, which shows the scan continued past page 1.
        Assert.Equal({"Hangisi bir meyvedir?", "Kapi", "Cam", "Elma"}, {Düz(sorular.Rows(3)("Soru")), Düz(sorular.Rows(3)("A")), Düz(sorular.Rows(3)("B")), Düz(sorular.Rows(3)("C"))})
        Assert.Equal({1, 3}, {CInt(sorular.Rows(2)("TipDogruCevap")), CInt(sorular.Rows(3)("TipDogruCevap"))})
    End Sub
End Class

Partial Public Class EditorTestleri

    <Fact>
    Public Sub DocTaranırSorularKitabaGirer()
        ProgramOturumu.Çalıştır(GetType(EditorTestleri), NameOf(DocTara), True)
    End Sub

    ''' <summary>
    ''' Scans a two-question .doc with two options per question. It gives an answer only for
    ''' question 1, then checks how the unanswered one is stored.
    ''' </summary>
    Private Shared Sub DocTara()
        AçılışıBekle()
        BoşKitabıAç("doctarama")
        ' Düz metin .doc (Word yedeği okur). Program Word'den son sayfanın başından önceki satıra kadar olan
        ' metni ister: sorular birinci sayfada, son sayfa (form feed ile) ikincide.
        Dim doc As String = Path.Combine(Path.GetTempPath(), "tarama.doc")
        ' No key page is written here; the answer key is supplied later through TempCevap.
        File.WriteAllText(doc, String.Join(vbCrLf, {"1. Baskent neresidir?", "A) Ankara", "B) Izmir", "2. Hangisi bir renktir?", "A) Masa", "B) Mavi", vbFormFeed & "Son sayfa"}))
        ArayüzdeBaşlat(Sub() Ana().mKitapTara.PerformClick())
        DosyaSeç(Function() Ana().dlgKitap, doc)
        Dim ayar As frmPdfDocKitaptanSoruAl2 = CType(PencereBekle("frmPdfDocKitaptanSoruAl2"), frmPdfDocKitaptanSoruAl2)
        Arayüzde(Sub()
                     ayar.nmSoruSon.Value = 2
                     ' nmSecenekSayisi is 2 because each question has only options A and B.
                     ayar.nmSecenekSayisi.Value = 2
                     ayar.rbOtomatik.Checked = True
                     ayar.chkCevap.Checked = True
                     ' The key "1. B" gives question 1 TipDogruCevap 2. Question 2 has no letter
                     ' in the key.
                     ayar.TempCevap.Text = "1. B"
                     ayar.btnTamam.PerformClick()
                 End Sub)
        PencereBekle("frmEkleSoru")
        Bekle(Function() db.SoruSayısı >= 2, "iki soru eklenir", 60)
        Dim sorular As DataTable = Satırlar("SELECT Soru, A, B, TipDogruCevap FROM sorular ORDER BY Yer")
        Assert.Equal({"Baskent neresidir?", "Ankara", "Izmir", "Hangisi bir renktir?", "Mavi"},
                     {Düz(sorular.Rows(0)("Soru")), Düz(sorular.Rows(0)("A")), Düz(sorular.Rows(0)("B")),
                      Düz(sorular.Rows(1)("Soru")), Düz(sorular.Rows(1)("B"))})
        ' Cevap anahtarında harfi olmayan soru kontrol edilsin diye işaretlenir.
        Assert.Equal({2, 1}, {CInt(sorular.Rows(0)("TipDogruCevap")), CInt(sorular.Rows(1)("TipDogruCevap"))})
        ' For the unanswered question, option A holds a KONTROL marker in front of its original
        ' text, so the plain text contains the marker and still ends with "Masa".
        Assert.Contains("KONTROL", Düz(sorular.Rows(1)("A")))
        Assert.EndsWith("Masa", Düz(sorular.Rows(1)("A")))
    End Sub

    ''' <summary>Boş bir kitapta soru ekleme penceresi, imleç soru kutusunda.</summary>
    Private Shared Function Düzenleyici(ByVal kitap As String) As frmEkleSoru
        ' Opens a fresh book and the add-question window. The fixed 300 ms sleep gives the form
        ' time to settle before focus is moved to rtbTaban. Later steps set ActiveControl again
        ' before toolbar clicks that target the box.
        AçılışıBekle()
        BoşKitabıAç(kitap)
        ArayüzdeBaşlat(Sub() Ana().btnCubukSoruEkle.PerformClick())
        Dim f As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
        Threading.Thread.Sleep(300)
        Arayüzde(Sub() f.ActiveControl = f.rtbTaban)
        Return f
    End Function

    <Fact>
    Public Sub KalınVeRenkSeçiliYazıyıDeğiştirir()
        ProgramOturumu.Çalıştır(GetType(EditorTestleri), NameOf(Biçimlendir), True)
    End Sub

    Private Shared Sub Biçimlendir()
        Dim f As frmEkleSoru = Düzenleyici("bicim")
        Arayüzde(Sub()
                     ' In "Kalın ve kırmızı", Select(0, 5) covers "Kalın" and Select(9, 7) covers
                     ' "kırmızı". Characters 0–4 are the first word, 5–8 are " ve ", and 9–15 are
                     ' the last word.
                     f.rtbTaban.Text = "Kalın ve kırmızı"
                     f.rtbTaban.Select(0, 5)
                     Ana().bKalın.PerformClick()
                     Assert.True(f.rtbTaban.SelectionFont.Bold)
                     f.rtbTaban.Select(9, 7)
                     Assert.False(f.rtbTaban.SelectionFont.Bold)
                     ' The colour is preset on the form's ColorDialog1, so pressing OK in the
                     ' dialog returns red without picking it.
                     f.ColorDialog1.Color = Drawing.Color.Red
                 End Sub)
        ' Started rather than awaited because the colour dialog is modal and would block a
        ' synchronous UI call until closed.
        ArayüzdeBaşlat(Sub() Ana().bRenkYazi.PerformClick())
        ' CommonDialog's private "form" field holds the dialog window while it is shown. The test
        ' waits for it to be visible, presses the private okButton, then waits until it is gone or
        ' hidden.
        Dim form As FieldInfo = GetType(CommonDialog).GetField("form", Gizli)
        Bekle(Function() form.GetValue(f.ColorDialog1) IsNot Nothing AndAlso CType(form.GetValue(f.ColorDialog1), Form).Visible, "renk penceresi")
        Arayüzde(Sub() CType(GetType(ColorDialog).GetField("okButton", Gizli).GetValue(f.ColorDialog1), Button).PerformClick())
        Bekle(Function() form.GetValue(f.ColorDialog1) Is Nothing OrElse Not CType(form.GetValue(f.ColorDialog1), Form).Visible, "renk penceresi kapanır")
        Arayüzde(Sub()
                     ' Only the selected "kırmızı" turned red; "Kalın" keeps black, so the colour
                     ' applied to the selection alone.
                     Assert.Equal(Drawing.Color.Red.ToArgb(), f.rtbTaban.SelectionColor.ToArgb())
                     f.rtbTaban.Select(0, 5)
                     Assert.Equal(Drawing.Color.Black.ToArgb(), f.rtbTaban.SelectionColor.ToArgb())
                     ' Kalın ile düz karışık seçim (SelectionFont yok) de kalın olur.
                     f.rtbTaban.Select(0, 9)
                     Ana().bKalın.PerformClick()
                     Assert.True(f.rtbTaban.SelectionFont.Bold)
                 End Sub)

        ' Dosyadan resim: seçilen dosyanın resmi soru kutusuna girer.
        Dim png As String = Path.Combine(Path.GetTempPath(), "resim.png")
        ' The 30×20 size is what later shows up as picw30 and pich20 in the saved RTF.
        Using b As New Drawing.Bitmap(30, 20)
            b.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        ArayüzdeBaşlat(Sub()
                           ' The clipboard is emptied so the picture that lands in the box can
                           ' only come from the chosen file.
                           Clipboard.Clear()
                           f.ActiveControl = f.rtbTaban
                           ' Position 16 is the end of the 16-character text, so the picture goes
                           ' after "kırmızı".
                           f.rtbTaban.Select(16, 0)
                           Ana().bresimDosyadan.PerformClick()
                       End Sub)
        ' The file dialog's window is found by the type name DialogForm. Its first private field
        ' whose type is a CommonDialog is taken as the FileDialog, so DosyaSeç can fill it in.
        Bekle(Function() Application.OpenForms.Cast(Of Form)().Any(Function(d) d.GetType().Name = "DialogForm" AndAlso d.Visible), "resim dosyası penceresi")
        Dim pencere As FileDialog = Arayüzden(Function()
                                                  Dim d As Form = Application.OpenForms.Cast(Of Form)().First(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                                  Return CType(d.GetType().GetFields(Gizli).First(Function(a) GetType(CommonDialog).IsAssignableFrom(a.FieldType)).GetValue(d), FileDialog)
                                              End Function)
        DosyaSeç(Function() pencere, png)
        ' A length above 16 means something was inserted after the existing text.
        Bekle(Function() Arayüzden(Function() f.rtbTaban.TextLength > 16), "resim soruya girer")

        ' Kaydedilen soruda kalın, kırmızı ve resim kalır.
        Arayüzde(Sub()
                     f.cmbSoruTipi.SelectedIndex = 0
                     f.txt1.Text = "cevap"
                     f.btnTamam.PerformClick()
                 End Sub)
        ' Soru2 comes back as bytes and is decoded as ASCII. RTF escapes non-ASCII characters, so
        ' the string can be fed back into a RichTextBox.
        Dim soru As String = Text.Encoding.ASCII.GetString(CType(Sorgula("SELECT Soru2 FROM sorular"), Byte()))
        Assert.Contains("\pict\pngblip\picw30\pich20", soru)
        Arayüzde(Sub()
                     Using r As New RichTextBox
                         r.Rtf = soru
                         ' Loading the saved RTF into a new box proves bold and colour survived
                         ' the save. The words are located by IndexOf in its plain text.
                         r.Select(r.Text.IndexOf("Kalın"), 5)
                         Assert.True(r.SelectionFont.Bold)
                         r.Select(r.Text.IndexOf("kırmızı"), 7)
                         Assert.False(r.SelectionFont.Bold)
                         Assert.Equal(Drawing.Color.Red.ToArgb(), r.SelectionColor.ToArgb())
                     End Using
                 End Sub)

        ' Sayfada gösterilen soru resmi tutar; düzenlenip yeniden kaydedilen soru aynı kalır.
        Dim taslak As RichTextBox = Arayüzden(Function() SoruTestleri.Sayfa().SoruTaslak1.rtbTaban)
        Arayüzde(Sub()
                     ' Cancelling closes the add form, and clicking the page's first draft selects
                     ' the saved question. That draft's box must still produce the picture in its
                     ' saved RTF.
                     f.btnIptal.PerformClick()
                     Tıkla(taslak)
                 End Sub)
        Assert.Contains("\pict\pngblip\picw30\pich20", KaydedilecekRtf(f, taslak))
        ' The edit command reopens the question in frmEkleSoru, whose OK button then reads
        ' "Değiştir".
        Dim düzenle As frmEkleSoru = SoruTestleri.EkleFormu(Arayüzden(Function() Ana().mSeciliSoruDuzenle))
        Arayüzde(Sub()
                     Assert.Equal("Değiştir", düzenle.btnTamam.Text)
                     düzenle.txt1.Text = "yeni cevap"
                     düzenle.btnTamam.PerformClick()
                 End Sub)
        Assert.Equal("yeni cevap", Düz(Sorgula("SELECT KlasikCevap FROM sorular")))
        ' Only the answer was edited, so Soru2 must stay byte-identical to the first save after
        ' being shown and edited.
        Assert.Equal(soru, Text.Encoding.ASCII.GetString(CType(Sorgula("SELECT Soru2 FROM sorular"), Byte())))
    End Sub

    <Fact>
    Public Sub FormülResmeÇevrilirDışProgramBaşlar()
        ProgramOturumu.Çalıştır(GetType(EditorTestleri), NameOf(FormülVeDışProgram), True)
    End Sub

    Private Shared Sub FormülVeDışProgram()
        ' If the MatPro folder is missing beside the program, it is symlinked from the repository
        ' stubs with ln -s. WaitForExit ensures the link exists before the editor looks for
        ' programs.
        Dim matPro As String = Path.Combine(Application.StartupPath, "MatPro")
        If Not Directory.Exists(matPro) Then
            Process.Start("ln", "-s """ & Path.Combine(DepoKökü(), "stubs", "programlar", "MatPro") & """ """ & matPro & """").WaitForExit()
        End If
        Dim kayıt As String = "/usr/share/Talvolix/MelriVel/baslatilan-programlar.txt"
        ' The launch log is deleted first, so its presence later shows a launch from this run. The
        ' later assertions expect exactly one line.
        File.Delete(kayıt)
        Dim f As frmEkleSoru = Düzenleyici("formul")
        Arayüzde(Sub()
                     Ana().bFormulEkleMat.PerformClick()
                     ' Opening the formula tool is expected to set panelAlt's second column width
                     ' to 50.
                     Assert.Equal(50, f.panelAlt.ColumnStyles(1).Width)
                     ' MathMLControl1 is private; its first child takes the formula text. btnÇiz
                     ' renders into picMat, and a width above 20 shows a real image was drawn.
                     Dim formül As Control = CType(GetType(frmEkleSoru).GetField("MathMLControl1", Gizli).GetValue(f), Control)
                     formül.Controls(0).Text = "x^2 + 1"
                     f.btnÇiz.PerformClick()
                     Assert.True(f.picMat.Image.Width > 20)
                 End Sub)
        ' The rendered image's width must appear as picw in the saved RTF, tying the stored PNG to
        ' the drawn formula.
        Assert.Contains("\pict\pngblip\picw" & Arayüzden(Function() f.picMat.Image.Width), KaydedilecekRtf(f, f.rtbTaban))

        ' Kurulu olmayan program: "bulunamadı" yolu; kurulu olan (stubs'taki Graph.exe) başlatılır.
        Arayüzde(Sub()
                     Ana().bMatDeadLine.PerformClick()
                     f.ActiveControl = f.rtbTaban
                     Ana().bMatGraph.PerformClick()
                 End Sub)
        Bekle(Function() File.Exists(kayıt), "Graph.exe başlar")
        ' A single line means the bMatDeadLine click launched nothing and only Graph.exe ran.
        Assert.Single(File.ReadAllLines(kayıt))
        Assert.Contains("Graph.exe", File.ReadAllText(kayıt))
        ' The capture frame is open at this point; the screenshot step below uses it and waits for
        ' it to close.
        Assert.NotNull(AçıkForm("frmResimDikdörtgeni"))

        ' Ekran görüntüsü: açık çerçevenin altındaki alan çekilip biçimsiz bir satırın sonuna girer, çerçeve kapanır;
        ' kaydedilen RTF'te yazı yazıldığı gibi kalır, resim ardından gelir.
        Arayüzde(Sub()
                     Clipboard.Clear()
                     ' The text is 36 characters long, so Select(36, 0) puts the caret at its end.
                     f.rtbTaban.Text = "Ekran goruntusu ABCDEFGHIJ 012345678"
                     f.rtbTaban.Select(36, 0)
                     f.ActiveControl = f.rtbTaban
                     Ana().bresimCek.PerformClick()
                 End Sub)
        Bekle(Function() AçıkForm("frmResimDikdörtgeni") Is Nothing, "çerçeve kapanır")
        Dim rtf As String = KaydedilecekRtf(f, f.rtbTaban)
        ' Cutting the RTF at the first "{\pict" and closing the group leaves only the text part.
        ' Its plain text must equal the typed line, so the picture came after the text without
        ' altering it.
        Assert.Equal("Ekran goruntusu ABCDEFGHIJ 012345678", Düz(rtf.Remove(rtf.IndexOf("{\pict")) & "}"))
        ' The captured picture's picw/pich signature is kept and later looked for after pasting in
        ' the image editor.
        Dim çekilen As String = Text.RegularExpressions.Regex.Match(rtf, "\\pict\\pngblip\\picw\d+\\pich\d+").Value
        Assert.NotEqual("", çekilen)

        ' Resim düzenleyici: panodaki çekilen resim yapıştırılır (boş tuvalin yerine), Ekle ile soruya girer.
        Arayüzde(Sub()
                     ' The box is cleared so the later RTF holds only what the image editor
                     ' inserted.
                     f.rtbTaban.Clear()
                     f.ActiveControl = f.rtbTaban
                     Ana().bresimDuzenle.PerformClick()
                 End Sub)
        Dim resimAracı As frmResimEkleme = CType(PencereBekle("frmResimEkleme"), frmResimEkleme)
        Arayüzde(Sub()
                     resimAracı.tsYapistir.PerformClick()
                     resimAracı.tsEkle.PerformClick()
                 End Sub)
        ' The captured size must differ from 400×300, so the containment check below cannot be met
        ' by an image of that size.
        Assert.NotEqual("\pict\pngblip\picw400\pich300", çekilen)
        Assert.Contains(çekilen, KaydedilecekRtf(f, f.rtbTaban))

        ' ▸Siteler: adres açıcıya gider.
        Dim adresler As String = "/usr/share/Talvolix/MelriVel/acilan-adresler.txt"
        ' The address log is deleted first, so a file appearing afterwards comes from the
        ' bOnlineDesmos click.
        File.Delete(adresler)
        Arayüzde(Sub()
                     f.ActiveControl = f.rtbTaban
                     Ana().bOnlineDesmos.PerformClick()
                 End Sub)
        Bekle(Function() File.Exists(adresler), "site açılır")
        Assert.Equal("https://www.desmos.com/calculator", File.ReadAllText(adresler).Trim())
    End Sub
End Class
