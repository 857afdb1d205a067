' Loads answer result files and an optional test file into the results form. It keeps running
' totals and per-question tallies and shows them in three grids and a row of average labels.
' Answer files come in through ÇözveYukle, which unpacks them with Çöz and reads them with Yukle.
' Yukle checks the password and test id, builds the question grids from the first file with
' İlkCevapDosyasıAyarları, appends a file row with SatırıEkle and tallies each question with
' TümTestlerBölümünüGüncelle. A test file comes in through ÇözveİlkTestiYukle and
' İlkTestDosyasıEklemeOncesiKontrol, which put question texts and correct answers into
' AyrintiliSorular. All reads go through the one dbGonder object, so each step sets its address,
' opens, reads and closes in turn, and Tazele with the Ort properties re-derives averages and
' percentages from stored totals.
Imports System.IO

''' <summary>
''' Holds the state of one results session: the file rows in Testler, per-question data and tallies
''' in AyrintiliSorular, and flags telling whether the first answer file and the test file have been
''' set up. The first answer file fixes GenelTestId, and later answer files carrying another TestId
''' are rejected.
''' </summary>
Public Class ClassCevap
    ''' <summary>
    ''' Running totals for the seven summary figures. Each Ort property setter stores a total and
    ''' divides it by Cevaplar.DosyaSayısı to get the per-file average. Except for the score, it
    ''' turns that average into a percentage of Cevaplar.ToplamSoru. It then writes one of the two
    ''' to its label on frmTestSonucları, chosen by Cevaplar.YüzdeGöster.
    ''' </summary>
    Public Structure TipOrtalama
        Public Çözülen As TipToplamOrtyuzde
        Public Boş As TipToplamOrtyuzde
        Public Doğru As TipToplamOrtyuzde
        Public DeğerlendirmeDışı As TipToplamOrtyuzde
        Public Yanlış As TipToplamOrtyuzde
        Public Net As TipToplamOrtyuzde
        Public Puan As TipToplamOrtyuzde
        ''' <summary>
        ''' The getter returns the raw total, not the average shown on the label, so `OrtCozulen +=
        ''' x` adds x to the total and the setter then re-derives the average. Because the property
        ''' is Integer, a fractional sum is rounded on assignment.
        ''' </summary>
        Public Property OrtCozulen() As Integer
            Get
                ' Returning Toplam rather than Sayı is what lets SatırıEkle accumulate with +=
                ' through this property.
                Return Çözülen.Toplam
            End Get
            Set(ByVal value As Integer)
                Çözülen.Toplam = value

                ' Any failure in dividing, converting the formatted text or writing the label
                ' lands in the catch below.
                Try
                    Çözülen.Sayı = Format((Çözülen.Toplam / Cevaplar.DosyaSayısı), "#.##")
                    Çözülen.Yüzde = (Çözülen.Sayı / Cevaplar.ToplamSoru) * 100

                    ' The same flag picks percentage or average for every label, for example "%35"
                    ' versus "3.5".
                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblCozulen.Text = "%" & Çözülen.Yüzde.ToString
                    Else
                        frmTestSonucları.lblCozulen.Text = Çözülen.Sayı.ToString
                    End If

                Catch ex As Exception
                    ' With no files loaded the label is blanked. Otherwise it shows 0, which is
                    ' also how a zero total reaches the label, since its empty formatted text
                    ' fails above.
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblCozulen.Text = ""
                    Else
                        frmTestSonucları.lblCozulen.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Blank-answer total, handled with the same average, percentage and label steps as
        ''' OrtCozulen but written to lblBoş.
        ''' </summary>
        Public Property OrtBoş() As Integer
            Get
                Return Boş.Toplam
            End Get
            Set(ByVal value As Integer)
                ' The total is stored before the try, so it survives even when the label update
                ' fails.
                Boş.Toplam = value

                Try
                    Boş.Sayı = Format((Boş.Toplam / Cevaplar.DosyaSayısı), "#.##")
                    Boş.Yüzde = (Boş.Sayı / Cevaplar.ToplamSoru) * 100

                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblBoş.Text = "%" & Boş.Yüzde.ToString
                    Else
                        frmTestSonucları.lblBoş.Text = Boş.Sayı.ToString
                    End If

                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblBoş.Text = ""
                    Else
                        frmTestSonucları.lblBoş.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Correct-answer total, derived and shown the same way on lblDoğru.
        ''' </summary>
        Public Property OrtDoğru() As Integer
            Get
                Return Doğru.Toplam
            End Get
            Set(ByVal value As Integer)
                ' Setting the total first keeps the getter right for the next += even if
                ' formatting throws.
                Doğru.Toplam = value
                Try
                    Doğru.Sayı = Format((Doğru.Toplam / Cevaplar.DosyaSayısı), "#.##")
                    Doğru.Yüzde = (Doğru.Sayı / Cevaplar.ToplamSoru) * 100
                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblDoğru.Text = "%" & Doğru.Yüzde.ToString
                    Else
                        frmTestSonucları.lblDoğru.Text = Doğru.Sayı.ToString
                    End If
                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblDoğru.Text = ""
                    Else
                        frmTestSonucları.lblDoğru.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Wrong-answer total, derived and shown the same way on lblYanlış.
        ''' </summary>
        Public Property OrtYanlış() As Integer
            Get
                Return Yanlış.Toplam
            End Get
            Set(ByVal value As Integer)
                ' As with the other counts, a fractional value added through += is rounded to
                ' Integer here.
                Yanlış.Toplam = value
                Try
                    Yanlış.Sayı = Format((Yanlış.Toplam / Cevaplar.DosyaSayısı), "#.##")
                    Yanlış.Yüzde = (Yanlış.Sayı / Cevaplar.ToplamSoru) * 100
                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblYanlış.Text = "%" & Yanlış.Yüzde.ToString
                    Else
                        frmTestSonucları.lblYanlış.Text = Yanlış.Sayı.ToString
                    End If

                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblYanlış.Text = ""
                    Else
                        frmTestSonucları.lblYanlış.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Not-assessed total, fed by classic answers that were filled in, and shown on
        ''' lblDeğerlendirmeDışı.
        ''' </summary>
        Public Property OrtDeğerlendirmeDışı() As Integer
            Get
                Return DeğerlendirmeDışı.Toplam
            End Get
            Set(ByVal value As Integer)
                ' The same divide, format and convert steps apply; a zero total shows as 0 through
                ' the catch.
                DeğerlendirmeDışı.Toplam = value

                Try
                    DeğerlendirmeDışı.Sayı = Format((DeğerlendirmeDışı.Toplam / Cevaplar.DosyaSayısı), "#.##")
                    DeğerlendirmeDışı.Yüzde = (DeğerlendirmeDışı.Sayı / Cevaplar.ToplamSoru) * 100

                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblDeğerlendirmeDışı.Text = "%" & DeğerlendirmeDışı.Yüzde.ToString
                    Else
                        frmTestSonucları.lblDeğerlendirmeDışı.Text = DeğerlendirmeDışı.Sayı.ToString
                    End If
                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblDeğerlendirmeDışı.Text = ""
                    Else
                        frmTestSonucları.lblDeğerlendirmeDışı.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Net is a Double total held in ToplamDbl, so fractional nets from each file add without
        ''' rounding. Example: net 12.5 over 2 files with 20 questions gives 6.25 per file and 31 as
        ''' the percentage.
        ''' </summary>
        Public Property OrtNet() As Double
            Get
                Return Net.ToplamDbl
            End Get
            Set(ByVal value As Double)
                ' ToplamDbl, not Toplam, carries the net, so the Integer field of this figure
                ' stays unused.
                Net.ToplamDbl = value

                Try
                    ' The same two-decimal format and conversion as the counts; a zero average
                    ' fails into the catch and shows 0.
                    Net.Sayı = Format((Net.ToplamDbl / Cevaplar.DosyaSayısı), "#.##")
                    Net.Yüzde = (Net.Sayı / Cevaplar.ToplamSoru) * 100

                    If Cevaplar.YüzdeGöster Then
                        frmTestSonucları.lblNet.Text = "%" & Net.Yüzde.ToString
                    Else
                        frmTestSonucları.lblNet.Text = Net.Sayı.ToString
                    End If

                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblNet.Text = ""
                    Else
                        frmTestSonucları.lblNet.Text = "0"
                    End If
                End Try
            End Set
        End Property

        ''' <summary>
        ''' The score has no percentage form: the label always shows the per-file average, whatever
        ''' YüzdeGöster says.
        ''' </summary>
        Public Property OrtPuan() As Double
            Get
                Return Puan.ToplamDbl
            End Get
            Set(ByVal value As Double)
                ' The Double total is stored before the file count is checked.
                Puan.ToplamDbl = value
                Try
                    ' With no files the stored total itself is reset to 0 before the label is
                    ' blanked, so a later += starts from zero; the other figures keep their
                    ' totals.
                    If Cevaplar.DosyaSayısı = 0 Then
                        Puan.ToplamDbl = 0
                        frmTestSonucları.lblPuan.Text = ""
                    Else
                        ' CDbl makes the text-to-number step explicit. A zero average still
                        ' formats to an empty string, fails here and shows 0 through the catch.
                        Puan.Sayı = CDbl(Format((Puan.ToplamDbl / Cevaplar.DosyaSayısı), "#.##"))
                        frmTestSonucları.lblPuan.Text = Puan.Sayı.ToString
                    End If

                Catch ex As Exception
                    If Cevaplar.DosyaSayısı = 0 Then
                        frmTestSonucları.lblPuan.Text = ""
                    Else
                        frmTestSonucları.lblPuan.Text = "0"
                    End If
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Re-runs every setter with its own current total, so averages, percentages and labels are
        ''' recomputed for the current DosyaSayısı, ToplamSoru and YüzdeGöster. No total changes,
        ''' except that OrtPuan clears its total when no files are loaded.
        ''' </summary>
        Public Sub Tazele()
            Me.OrtCozulen = Çözülen.Toplam
            Me.OrtBoş = Boş.Toplam
            Me.OrtDoğru = Doğru.Toplam
            Me.OrtYanlış = Yanlış.Toplam
            Me.OrtDeğerlendirmeDışı = DeğerlendirmeDışı.Toplam
            Me.OrtNet = Net.ToplamDbl
            Me.OrtPuan = Puan.ToplamDbl
        End Sub
    End Structure

    ''' <summary>
    ''' One summary figure. Toplam holds integer totals and ToplamDbl the fractional ones used for
    ''' net and score. Sayı is the per-file average and Yüzde that average as a whole percentage of
    ''' the question count.
    ''' </summary>
    Public Structure TipToplamOrtyuzde
        Public Toplam As Integer
        Public ToplamDbl As Double
        Public Sayı As Double
        Public Yüzde As Integer
    End Structure

    ''' <summary>
    ''' Per-question data indexed by question position. It holds the correct-answer and answer-type
    ''' codes, option texts and images from the test file, the selected file's given answer, and
    ''' outcome counters summed over every loaded answer file.
    ''' </summary>
    Public Structure TipSorularınCevapları

        ''' <summary>
        ''' The correct code from TipDogruCevap: for type 1 a code of 1 means Doğru, for types 2–8
        ''' codes 1–8 name options A–H, and for types 9–15 the whole code is compared while its
        ''' options are tested with ÇokluCevaptaBuSeçenekDoğruMu.
        ''' </summary>
        Public DoğruCevap As Byte
        ''' <summary>
        ''' The raw type from TipCevap: 0 classic, 1 true/false, 2–8 one correct option, 9–15
        ''' several options, 16–23 short answer. CevapTipiFiltreli is TipCevapŞekliFiltrelenmiş2 of
        ''' the type and serves as the number of options looped over.
        ''' </summary>
        Public CevapTipi As Byte
        Public CevapTipiFiltreli As Byte
        Public VerilenCevap As Byte

        ''' <summary>
        ''' Soru and the option texts come from the test file; Yanıt is the readable correct answer
        ''' built by İlkTestDosyasıAyarları.
        ''' </summary>
        Public Soru As String
        Public Yanıt As String

        Public ŞıkA As String
        Public ŞıkB As String
        Public ŞıkC As String
        Public ŞıkD As String
        Public ŞıkE As String
        Public ŞıkF As String
        Public ŞıkG As String
        Public ŞıkH As String
        Public ŞıkKlasikCevap As String  'Cevap klasik veya Kısa Cevap
        Public ŞıkKlasikCevapVerilen As String  'Cevap klasik veya Kısa Cevap

        ''' <summary>
        ''' Image content read from the columns ending in 2; ObjedenMemoriStrime leaves a stream
        ''' empty when its column is null or holds at most one byte.
        ''' </summary>
        Public Soru2 As System.IO.MemoryStream

        Public ŞıkA2 As System.IO.MemoryStream
        Public ŞıkB2 As System.IO.MemoryStream
        Public ŞıkC2 As System.IO.MemoryStream
        Public ŞıkD2 As System.IO.MemoryStream
        Public ŞıkE2 As System.IO.MemoryStream
        Public ŞıkF2 As System.IO.MemoryStream
        Public ŞıkG2 As System.IO.MemoryStream
        Public ŞıkH2 As System.IO.MemoryStream

        Public ŞıkKlasikCevap2 As System.IO.MemoryStream  'Cevap klasik veya Kısa Cevap
        Public ŞıkKlasikCevapVerilen2 As System.IO.MemoryStream


        ''' <summary>
        ''' Outcome counters summed over every loaded answer file by TümTestlerBölümünüGüncelle and
        ''' shown in DataGridView2 as counts or as percentages of the file count.
        ''' </summary>
        Public ToplamBoş As Integer
        Public ToplamDoğru As Integer
        Public ToplamYanlış As Integer
        Public ToplamDeğerlendirmeDışı As Integer
    End Structure

    ''' <summary>
    ''' One loaded answer file, stored at the same index as its row in DataGridView1 and filled by
    ''' SatırıEkle from the fields Yukle read; the result figures stay as the text read from the
    ''' file.
    ''' </summary>
    Public Structure TipTestDosyası
        Public DosyaYolu As String
        Public DosyaAdı As String
        Public DosyaAdıGörünen As String
        Public CevapId As String

        Public Bilgi1 As String
        Public Bilgi2 As String
        Public Bilgi3 As String
        Public Bilgi4 As String
        Public Veri1 As String
        Public Veri2 As String
        Public Veri3 As String
        Public Veri4 As String
        Public Bilgisayar As String
        Public IpNo As String
        Public Tarih As String
        Public Cozulen As String
        Public Sure As String
        Public Dogru As String
        Public Yanlis As String
        Public DeğerlendirmeDışı As String
        Public Bos As String
        Public Net As String
        Public Puan As String
    End Structure


    ''' <summary>
    ''' The outcome of one question: classic questions are only ever Boş or DeğerlendirmeDışı, while
    ''' types 1–23 are Boş, Doğru or Yanlış.
    ''' </summary>
    Public Enum TipCevapDeğerlendirme
        Boş = 0
        Doğru = 1
        Yanlış = 2
        DeğerlendirmeDışı = 3
    End Enum

    ''' <summary>
    ''' Chooses a column in the option grids. A–H equal the raw answer codes 1–8, so codes 3–8 pass
    ''' through unchanged. Codes 1 and 2 of a true/false question are remapped to Doğru and Yanlış.
    ''' </summary>
    Public Enum TipVerilenŞık
        Boş = 0
        A = 1
        B = 2
        C = 3
        D = 4
        E = 5
        F = 6
        G = 7
        H = 8
        Doğru = 9
        Yanlış = 10
        Klasik = 11
        KısaCevap = 12
    End Enum

    ''' <summary>
    ''' Set by İlkTestDosyasıAyarları once question texts and correct answers are in
    ''' AyrintiliSorular. Until then, given answers show a prompt to load the test file. Once set,
    ''' ÇözveYukle ignores further .hst files.
    ''' </summary>
    Public İlkTestDosyasıAtandı As Boolean = False
    ''' <summary>
    ''' Set by İlkCevapDosyasıAyarları after the question rows exist in both grids; later answer
    ''' files skip that setup and are checked against GenelTestId instead.
    ''' </summary>
    Public İlkCevapDosyasıAtandı As Boolean = False
    ''' <summary>
    ''' The test id every file must share. It stays empty until the first answer or test file is set
    ''' up, and is reset to empty when setting up a test file as the first file fails.
    ''' </summary>
    Public GenelTestId As String = ""
    ''' <summary>
    ''' The last password entered correctly. A file whose password equals it opens without a prompt,
    ''' so files sharing one password ask only once.
    ''' </summary>
    Public GenelŞifre As String = ""
    ''' <summary>
    ''' Picks percentages over raw numbers in the labels and in DataGridView2. It is read on every
    ''' refresh, so a change shows after Tazele.
    ''' </summary>
    Public YüzdeGöster As Boolean
    ''' <summary>
    ''' Running totals behind the average labels; SatırıEkle adds each file's figures to it.
    ''' </summary>
    Public Ortalama As TipOrtalama

    ''' <summary>
    ''' Backing field, also read directly as the divisor for the percentage columns of
    ''' DataGridView2.
    ''' </summary>
    Private intDosyaSayısı As Integer

    ''' <summary>
    ''' The number of answer files added so far; setting it also shows the count on the form.
    ''' SatırıEkle raises it before adding to Ortalama, so each average and percentage divides by a
    ''' count that already includes the new file.
    ''' </summary>
    Public Property DosyaSayısı() As Integer
        Get
            Return intDosyaSayısı
        End Get
        Set(ByVal value As Integer)
            intDosyaSayısı = value
            frmTestSonucları.lblDosyaSayısı.Text = value.ToString
        End Set
    End Property

    Public TestId As String
    Public CevapId As String
    Public TestAdi As String
    Public DosyaAdı As String
    ''' <summary>
    ''' The question count as read from the file, kept as text. The average percentages and Tazele
    ''' convert it to a number, so it must be numeric once a file is loaded.
    ''' </summary>
    Public ToplamSoru As String

    Public Duzenleyen As String
    Public SüreSınırı As String
    Public GeçmeNotu As String
    ''' <summary>
    ''' The trimmed password of the file being read; empty means no prompt.
    ''' </summary>
    Private Şifre As String

    Public Bilgi1 As String
    Public Bilgi2 As String
    Public Bilgi3 As String
    Public Bilgi4 As String

    Public Veri1 As String
    Public Veri2 As String
    Public Veri3 As String
    Public Veri4 As String

    ''' <summary>
    ''' Per-file result fields read from TestSonucu in Yukle and copied by SatırıEkle; they hold
    ''' only the most recently read file.
    ''' </summary>
    Private Bilgisayar As String
    Private IpNo As String
    Private Tarih As String
    Private Cozulen As String
    Private Sure As String
    Private Dogru As String
    Private Yanlis As String
    Private DeğerlendirmeDışı As String
    Private Bos As String
    Private Net As String
    Private Puan As String


    ''' <summary>
    ''' The address of the answer file shown in the per-file detail grid. İlkTestDosyasıAyarları
    ''' re-runs SeçiliTestBölümünüGüncelle on it so the given answers gain their option texts.
    ''' </summary>
    Public SeçiliDosyaYolu As String
    Public SeçiliSoruNo As Integer

    ''' <summary>
    ''' The index equals the DataGridView1 row index; SatırıEkle keeps the array one slot larger
    ''' than the highest row.
    ''' </summary>
    Public Testler() As TipTestDosyası
    ''' <summary>
    ''' The index equals the question position. The array is sized to the question count plus two by
    ''' whichever first-file setup runs first, and reused by the other so its data survive.
    ''' </summary>
    Public AyrintiliSorular() As TipSorularınCevapları

    ''' <summary>
    ''' Prepares a file for reading and restores it under a new name left in YeniKitapTestAdı.Adı.
    ''' Returns True only when Restore succeeds; callers then use that name as the database address.
    ''' </summary>
    Public Function Çöz(ByVal Adres As String, ByVal CevapDosyasımı As Boolean) As Boolean
        Dim Ad, AçılmışKlasör As String
        Çöz = False

        ' The extension is lower-cased, so .HZT is also copied rather than unpacked.
        If System.IO.Path.GetExtension(Adres).ToLower = ".hzt" Then
            ' CopyFile without overwrite fails if a file of this name already exists at the
            ' target.
            Dim NewAdres As String = GetTempDirectory() & "\" & System.IO.Path.GetFileName(Adres)
            My.Computer.FileSystem.CopyFile(Adres, NewAdres)
            AçılmışKlasör = NewAdres
        Else
            AçılmışKlasör = SıkıştırılmışDosyayıAçVeYolunuGetir(Adres, enmDosyaTipi.Cevaplar)
        End If

        ' An empty path means unpacking failed, and the function returns False.
        If AçılmışKlasör <> "" Then
            ' A three-digit suffix from the count of files already loaded: with two files loaded
            ' the suffix is 003.
            Dim intSayı As String = Format(Cevaplar.DosyaSayısı + 1, "000")
            Ad = System.IO.Path.GetFileNameWithoutExtension(AçılmışKlasör)
            Ad = Genel.AdÇevir(Ad) & intSayı
            ' Answer files get the cevap_ prefix and test files cevaptest__; the name is passed to
            ' Restore and later used as the database address.
            If CevapDosyasımı Then
                Ad = "cevap_" & Ad
            Else
                Ad = "cevaptest__" & Ad
            End If

            ' YeniKitapTestAdı carries the name out of this function: ÇözveYukle and
            ' ÇözveİlkTestiYukle read Adı after a successful call.
            YeniKitapTestAdı.Tipi = enmDosyaTipi.Cevaplar
            YeniKitapTestAdı.Adı = Ad

            If YeniKitapTestAdı.Adı <> "" Then
                ' Restore is given the unpacked path, the new name and the answer type; only its
                ' success sets the result to True.
                If Restore(AçılmışKlasör, YeniKitapTestAdı.Adı, enmDosyaTipi.Cevaplar) Then
                    Çöz = True
                End If
            Else
                ' When no name is available the message is hidden and the unpacked folder is
                ' removed.
                GeçiciMesaj.Gizle()
                System.Threading.Thread.Sleep(0)
                MelriVelTempDosyalarınıTemizle(AçılmışKlasör)
            End If
        End If
    End Function

    ''' <summary>
    ''' Dispatches on the exact, case-sensitive extension: .hzc is one answer file, .htc an archive
    ''' of files, .hst a test file. Any other extension returns False.
    ''' </summary>
    Public Function ÇözveYukle(ByVal Adres As String) As Boolean
        ÇözveYukle = False

        ' Unlike Çöz, no lower-casing is done here, so an upper-case extension matches no case.
        Select Case System.IO.Path.GetExtension(Adres)
            Case ".hzc"

                ' Çöz leaves the restored name in YeniKitapTestAdı.Adı, which Yukle opens as the
                ' database address.
                If Çöz(Adres, True) Then
                    If Yukle(YeniKitapTestAdı.Adı) Then
                        ÇözveYukle = True
                    End If
                End If
            Case ".htc"

                ' The archive is unpacked into the temp folder, and each top-level file there is
                ' fed back through ÇözveYukle, so the archive can hold answer and test files
                ' alike.
                Dim Klasör As String
                Klasör = GetTempDirectory()

                ÇözveYukle = ZipÇözKlasör(Adres, Klasör)

                If ÇözveYukle Then
                    ' The inner results are discarded: True only means the archive unpacked into a
                    ' non-empty folder.
                    If My.Computer.FileSystem.GetFiles(Klasör).Count > 0 Then
                        For Each f As String In My.Computer.FileSystem.GetFiles(Klasör)
                            ÇözveYukle(f)
                        Next
                    Else
                        ÇözveYukle = False
                    End If
                End If

            ' The result stays False even when the test file loads, and a test file is ignored
            ' once one is set up.
            Case ".hst"
                If Cevaplar.İlkTestDosyasıAtandı = False Then
                    Cevaplar.ÇözveİlkTestiYukle(Adres)
                End If
        End Select

    End Function

    ''' <summary>
    ''' Reads one restored answer database and adds it to the session. The TestSonucu row is loaded
    ''' into the fields first, then the password is checked. The file is then set up as the first
    ''' file or checked against GenelTestId, and only after SatırıEkle has counted it are its
    ''' questions tallied. A rejection deletes the database, the connection is closed on every path,
    ''' and the result tells whether the file was added.
    ''' </summary>
    Private Function Yukle(ByVal Adres As String) As Boolean
        Dim döngüSayısı As Integer
        Dim ToplamBitişsüresi As Long = 0
        döngüSayısı = 0
        Dim varmı As Boolean = False

        Try
            ' Every later dbGonder call in this function, including those inside the helpers,
            ' works on this address.
            dbGonder.VeritabanınınAdresi = Adres

            If dbGonderVeritabanınıAç() Then
                If DbGonderVeritabanındanTabloYükle("TestSonucu") Then
                    ' Only the first TestSonucu row is read; an empty table throws and ends in the
                    ' catch with False.
                    dbGonder.Satır = dbGonder.ds.Tables("TestSonucu").Rows(0)

                    ' Each field is assigned from the row with implicit conversion, so a DBNull in
                    ' any of these columns throws and ends in the catch.
                    TestId = dbGonder.Satır("TestId")
                    CevapId = dbGonder.Satır("CevapId")
                    TestAdi = dbGonder.Satır("TestAdi")
                    Bilgisayar = dbGonder.Satır("Bilgisayar")
                    IpNo = dbGonder.Satır("IpNo")
                    Tarih = dbGonder.Satır("Tarih")
                    ToplamSoru = dbGonder.Satır("ToplamSoru")
                    Cozulen = dbGonder.Satır("Cozulen")
                    Sure = dbGonder.Satır("Sure")
                    Dogru = dbGonder.Satır("Dogru")
                    Yanlis = dbGonder.Satır("Yanlis")
                    Bos = dbGonder.Satır("Bos")
                    DeğerlendirmeDışı = dbGonder.Satır("DeğerlendirmeDışı")

                    Net = dbGonder.Satır("Net")
                    Puan = dbGonder.Satır("Puan")

                    Veri1 = dbGonder.Satır("Veri1")
                    Veri2 = dbGonder.Satır("Veri2")
                    Veri3 = dbGonder.Satır("Veri3")
                    Veri4 = dbGonder.Satır("Veri4")

                    Bilgi1 = dbGonder.Satır("Bilgi1")
                    Bilgi2 = dbGonder.Satır("Bilgi2")
                    Bilgi3 = dbGonder.Satır("Bilgi3")
                    Bilgi4 = dbGonder.Satır("Bilgi4")
                    Duzenleyen = dbGonder.Satır("Duzenleyen")
                    SüreSınırı = dbGonder.Satır("SureSiniri")
                    GeçmeNotu = dbGonder.Satır("GecmeNotu")
                    Şifre = Trim(dbGonder.Satır("Sifre"))
                    ' DosyaAdı is the database file name only, without its folder; it is the
                    ' second column of the file grid.
                    DosyaAdı = My.Computer.FileSystem.GetFileInfo(Adres).Name

                    ' There is no prompt when the file has no password or its password equals the
                    ' one already accepted in this session.
                    If Şifre <> "" Then
                        If GenelŞifre <> Şifre Then
                            Dim Sonuç As Boolean
                            Dim strSifre As String = ""
                            Sonuç = True

                            ' Repeats until the right password is given, the entry is left empty,
                            ' or the retry question gets any answer but Yes.
                            Do
                                strInputBaşlık = "Şifre Girişi"
                                strInputSoru = "Cevap dosyası şifresini girin."

                                ' frmInput shows strInputBaşlık and strInputSoru and returns the
                                ' typed text through strInputCevap.
                                frmInput.ShowDialog()

                                strSifre = strInputCevap

                                If strSifre = Şifre Then
                                    GenelŞifre = strSifre
                                    Sonuç = False
                                    varmı = True
                                Else
                                    If strInputCevap = "" Then
                                        Sonuç = False
                                    Else
                                        ' DefaultButton2 makes No the default, so pressing Enter
                                        ' stops retrying.
                                        If MsgBox("Girilen şifre yanlış..." & vbCrLf & "Bir kez daha denemek istemisiniz? " _
                                        , MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton2, "Farklı Cevap dosyası") = MsgBoxResult.Yes Then
                                            Sonuç = True
                                        Else
                                            Sonuç = False
                                        End If
                                    End If
                                    varmı = False
                                End If
                            Loop While Sonuç
                        Else : varmı = True
                        End If
                    Else : varmı = True
                    End If

                    ' For the first answer file the grids are built and Testler restarted; later
                    ' files must share GenelTestId.
                    If varmı Then
                        ' The first-file flag is set by İlkCevapDosyasıAyarları; a test file set
                        ' up first also sets it, so a first answer file then takes the later-file
                        ' path.
                        If İlkCevapDosyasıAtandı Then
                            If GenelTestId = TestId Then
                                ' A matching CevapId means the same file was loaded before. The
                                ' user may still add it, and it is then counted again in every
                                ' total.
                                If BuDosyaDahaOnceEklendimi() Then
                                    If MsgBox("Bu dosya zaten listede var. Yine de eklensin mi?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Dosya Mevcut") = MsgBoxResult.Yes Then
                                        SatırıEkle(Adres)
                                    Else
                                        varmı = False
                                    End If
                                Else
                                    SatırıEkle(Adres)
                                End If
                            Else
                                ' A file from another test is rejected, a timed message is shown
                                ' and its restored database is removed.
                                varmı = False
                                GeçiciMesaj.Göster("", 3)

                                'İlk dosya için şifre böyle ele alınırsa açılmış veritabanı kapatılmalı
                                SilVeriTabanı(My.Computer.FileSystem.GetFileInfo(Adres).Name)
                            End If
                        Else
                            ' ReDim Testler(1) after setup drops any earlier entries, so grid row
                            ' 0 maps to index 0.
                            If İlkCevapDosyasıAyarları(Adres) Then
                                ReDim Testler(1)
                                SatırıEkle(Adres)
                            Else
                                varmı = False
                            End If
                        End If
                    End If

                    ' Tallying reads through dbGonder, whose address is still this file, so it
                    ' runs before the final close.
                    If varmı Then
                        varmı = TümTestlerBölümünüGüncelle()
                    End If

                    If varmı Then
                        If Not Cevaplar.İlkTestDosyasıAtandı Then
                            ' Substring(0, 4) throws on an address shorter than four characters,
                            ' and the catch turns that into False.
                            Select Case Adres.Substring(0, 4)
                                Case "test"
                                    İlkTestDosyasıAyarları(Adres)
                            End Select
                        End If
                    End If


                    ' Any rejection deletes the restored database: a wrong password, another test,
                    ' a declined duplicate, a failed setup or a failed tally.
                    If varmı = False Then
                        SilVeriTabanı(dbGonder.VeritabanınınAdresi)
                    End If

                End If
            End If
        Catch ex As Exception
            ' An exception shows a timed message and reports failure; this path does not call
            ' SilVeriTabanı.
            GeçiciMesaj.Göster("", 3)
            varmı = False
        End Try

        ' Runs on every path, including after the catch.
        dbGonderVeritabanınıKapat()

        Return varmı

    End Function

    ''' <summary>
    ''' Appends the last-read file as a row of DataGridView1 and mirrors it into Testler at the same
    ''' index. It then counts the file, adds its figures to Ortalama and colours the score cell
    ''' against the pass mark.
    ''' </summary>
    Public Sub SatırıEkle(ByVal Adres As String)
        ' The row number is the existing row count plus one, padded: with 4 rows the new row is
        ' numbered 005.
        Dim SıraNo As String = Format(frmTestSonucları.DataGridView1.Rows.Count + 1, "000")
        Dim Dizi() As String = {SıraNo, Cevaplar.DosyaAdı, Cevaplar.Veri1, Cevaplar.Veri2, Cevaplar.Veri3, Cevaplar.Veri4, _
        Cevaplar.Bilgisayar, Cevaplar.IpNo, Cevaplar.Sure, Cevaplar.Tarih, Cevaplar.Cozulen, Cevaplar.Bos, Cevaplar.Dogru, Cevaplar.Yanlis, Cevaplar.DeğerlendirmeDışı, Cevaplar.Net, Cevaplar.Puan}

        ' Rows.Add returns the new row's index, which is also the Testler index for this file.
        Dim Satır As Integer = frmTestSonucları.DataGridView1.Rows.Add(Dizi)

        ' Preserve keeps the earlier files; the array always ends one slot past the newest row.
        ReDim Preserve Testler(Satır + 1)

        ' DosyaYolu keeps the restored database address passed to Yukle, not the original file.
        Testler(Satır).DosyaYolu = Adres
        Testler(Satır).DosyaAdı = Cevaplar.DosyaAdı
        Testler(Satır).CevapId = Cevaplar.CevapId

        Testler(Satır).Bilgi1 = Cevaplar.Bilgi1
        Testler(Satır).Bilgi2 = Cevaplar.Bilgi2
        Testler(Satır).Bilgi3 = Cevaplar.Bilgi3
        Testler(Satır).Bilgi4 = Cevaplar.Bilgi4

        Testler(Satır).Veri1 = Cevaplar.Veri1
        Testler(Satır).Veri2 = Cevaplar.Veri2
        Testler(Satır).Veri3 = Cevaplar.Veri3
        Testler(Satır).Veri4 = Cevaplar.Veri4

        Testler(Satır).Bilgisayar = Cevaplar.Bilgisayar
        Testler(Satır).IpNo = Cevaplar.IpNo
        Testler(Satır).Sure = Cevaplar.Sure
        Testler(Satır).Tarih = Cevaplar.Tarih
        Testler(Satır).Cozulen = Cevaplar.Cozulen

        Testler(Satır).Bos = Cevaplar.Bos
        Testler(Satır).Dogru = Cevaplar.Dogru
        Testler(Satır).Yanlis = Cevaplar.Yanlis
        Testler(Satır).DeğerlendirmeDışı = Cevaplar.DeğerlendirmeDışı

        Testler(Satır).Net = Cevaplar.Net
        Testler(Satır).Puan = Cevaplar.Puan

        ' The count must rise before the totals are added, because each Ort setter divides by
        ' DosyaSayısı at once. Example: a second file with Cozulen 6 after one with 4 gives a
        ' total of 10 over 2 files, so the average is 5.
        Cevaplar.DosyaSayısı += 1

        ' Each += reads the running total through the getter and adds this file's value converted
        ' from text. It stores the sum through the setter, which refreshes the label. Non-numeric
        ' text throws here.
        Cevaplar.Ortalama.OrtCozulen += CDbl(Cevaplar.Cozulen)
        Cevaplar.Ortalama.OrtBoş += CDbl(Cevaplar.Bos)
        Cevaplar.Ortalama.OrtDoğru += CDbl(Cevaplar.Dogru)
        Cevaplar.Ortalama.OrtYanlış += CDbl(Cevaplar.Yanlis)
        Cevaplar.Ortalama.OrtDeğerlendirmeDışı += CDbl(Cevaplar.DeğerlendirmeDışı)
        Cevaplar.Ortalama.OrtNet += CDbl(Cevaplar.Net)
        Cevaplar.Ortalama.OrtPuan += CDbl(Cevaplar.Puan)

        ' Val reads a leading number and gives 0 for empty text, so a missing pass mark leaves the
        ' cell white. Otherwise, with a pass mark of 50, a score of 49.5 is red and 50 is green.
        If Val(Cevaplar.GeçmeNotu) <> 0 Then
            If Val(Cevaplar.Puan) >= Val(Cevaplar.GeçmeNotu) Then
                frmTestSonucları.DataGridView1.Rows(Satır).Cells("Puan").Style.BackColor = Color.Green
                frmTestSonucları.DataGridView1.Rows(Satır).Cells("Puan").Style.SelectionBackColor = Color.Green
            Else
                frmTestSonucları.DataGridView1.Rows(Satır).Cells("Puan").Style.BackColor = Color.Red
                frmTestSonucları.DataGridView1.Rows(Satır).Cells("Puan").Style.SelectionBackColor = Color.Red
            End If
        Else
            frmTestSonucları.DataGridView1.Rows(Satır).Cells("Puan").Style.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Adds the current answer file's answers to the per-question tallies. Each question is
    ''' classified as blank, correct, wrong or not assessed, its chosen option is counted in
    ''' DataGridView2, and its counters are shown as counts or percentages. It reads through
    ''' dbGonder without setting an address, so it must follow Yukle for the same file and come
    ''' after SatırıEkle, so that DosyaSayısı includes this file.
    ''' </summary>
    Public Function TümTestlerBölümünüGüncelle() As Boolean
        Dim DeğerDeğerlendirmesiYapılışekli As TipCevapDeğerlendirme
        Dim ToplamBitişsüresi As Long
        Dim CevapTipi, CevapTipiFiltreli, DoğruCevap As Byte
        Dim VerilenCevap As TipVerilenŞık

        TümTestlerBölümünüGüncelle = False

        Try
            ' The question table is loaded again from the current dbGonder address; a failed load
            ' returns False and Yukle then deletes the file.
            If DbGonderVeritabanındanTabloYükle("Sorular") Then
                ToplamBitişsüresi = dbGonder.ds.Tables("Sorular").Rows.Count

                Dim ÇözülensoruSayısı As Integer
                Dim vCevap As Integer

                ' Rows are matched to AyrintiliSorular and grid rows by position, so this file
                ' must list its questions in the same order and number as the first file.
                For ÇözülensoruSayısı = 0 To ToplamBitişsüresi - 1
                    dbGonder.Satır = dbGonder.ds.Tables("Sorular").Rows(ÇözülensoruSayısı)
                    ' TipVerilenCevap is this file's answer code and TipDogruCevap its correct
                    ' code; the filtered type gives the number of options checked for multi-answer
                    ' questions.
                    vCevap = dbGonder.Satır("TipVerilenCevap")
                    DoğruCevap = dbGonder.Satır("TipDogruCevap")
                    CevapTipi = dbGonder.Satır("TipCevap")
                    CevapTipiFiltreli = TipCevapŞekliFiltrelenmiş2(CevapTipi)

                    'Bu bölüm Sürekli aşağıdaki GÜNCELLE işlevine uymalı
                    Select Case CevapTipi
                        ' A classic answer is never scored: any non-zero given code counts as not
                        ' assessed.
                        Case 0 'Klasik
                            If vCevap Then
                                DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.DeğerlendirmeDışı
                            Else
                                DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Boş
                            End If

                        Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23
                            ' Case 0 is tested before DoğruCevap, so an unanswered question is
                            ' blank even if its correct code is 0. For multi-answer types the
                            ' whole code must equal the correct code, so any other code counts as
                            ' wrong.
                            Select Case vCevap
                                Case 0
                                    DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Boş
                                Case DoğruCevap
                                    DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Doğru
                                Case Else
                                    DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Yanlış
                            End Select
                    End Select
                    'Bu bölüm Sürekli aşağıdaki GÜNCELLE işlevine uymalı

                    VerilenCevap = TipVerilenŞık.Boş

                    ' The option tally is separate from the outcome: an unanswered question adds
                    ' to no option column.
                    If vCevap = 0 Then
                        VerilenCevap = TipVerilenŞık.Boş
                    Else

                        Select Case CevapTipi
                            Case 0 ' Klasik
                                VerilenCevap = TipVerilenŞık.Klasik
                                DataGridtekiSayılarıGüncelle(VerilenCevap, ÇözülensoruSayısı)

                            Case 1, 2, 3, 4, 5, 6, 7, 8

                                ' For true/false (type 1), codes 1 and 2 go to the Doğru and
                                ' Yanlış columns. For types 2–8 they are A and B, and codes 3–8
                                ' equal C–H in TipVerilenŞık. Example: type 5 with code 4 adds one
                                ' to ŞıkD.
                                Select Case vCevap
                                    Case 1
                                        If CevapTipi = 1 Then
                                            VerilenCevap = TipVerilenŞık.Doğru
                                        Else
                                            VerilenCevap = TipVerilenŞık.A
                                        End If
                                    Case 2
                                        If CevapTipi = 1 Then
                                            VerilenCevap = TipVerilenŞık.Yanlış
                                        Else
                                            VerilenCevap = TipVerilenŞık.B
                                        End If
                                    Case Else
                                        VerilenCevap = vCevap
                                End Select

                                DataGridtekiSayılarıGüncelle(VerilenCevap, ÇözülensoruSayısı)

                            Case 9, 10, 11, 12, 13, 14, 15
                                Dim İndex As Integer
                                ' Each option the given code selects is counted on its own, so one
                                ' answer holding A and C adds to both columns; positions 1–8 equal
                                ' A–H.
                                For İndex = 1 To CevapTipiFiltreli
                                    If ÇokluCevaptaBuSeçenekDoğruMu(vCevap, İndex) Then
                                        DataGridtekiSayılarıGüncelle(İndex, ÇözülensoruSayısı)
                                    End If
                                Next

                            ' Short answers of every width are counted in the single KısaCevap
                            ' column.
                            Case 16, 17, 18, 19, 20, 21, 22, 23 'KısaCevap1Resim ... KısaCevap8Resim
                                VerilenCevap = TipVerilenŞık.KısaCevap
                                DataGridtekiSayılarıGüncelle(VerilenCevap, ÇözülensoruSayısı)
                        End Select

                    End If


                    ' The counters build up across files; nothing in this loop resets them.
                    Select Case DeğerDeğerlendirmesiYapılışekli
                        Case TipCevapDeğerlendirme.Boş
                            AyrintiliSorular(ÇözülensoruSayısı).ToplamBoş += 1
                        Case TipCevapDeğerlendirme.Doğru
                            AyrintiliSorular(ÇözülensoruSayısı).ToplamDoğru += 1
                        Case TipCevapDeğerlendirme.Yanlış
                            AyrintiliSorular(ÇözülensoruSayısı).ToplamYanlış += 1
                        Case TipCevapDeğerlendirme.DeğerlendirmeDışı
                            AyrintiliSorular(ÇözülensoruSayısı).ToplamDeğerlendirmeDışı += 1
                    End Select

                    ' Classic rows have no right or wrong, so those two columns show a dash.
                    If CevapTipi = 0 Then
                        If YüzdeGöster Then
                            ' Percentages divide by intDosyaSayısı, which already counts this
                            ' file: 1 blank among 3 files gives 33.33, shown as % 33 after CInt
                            ' rounding.
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("BoşCevapSayısı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamBoş / intDosyaSayısı) * 100).ToString
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DeğerlendirmeDışı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamDeğerlendirmeDışı / intDosyaSayısı) * 100).ToString
                        Else
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("BoşCevapSayısı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamBoş
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DeğerlendirmeDışı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamDeğerlendirmeDışı
                        End If
                        ' The dash is written in both display modes.
                        frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DoğruCevapSayısı").Value = "-"
                        frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("YanlışCevapSayısı").Value = "-"

                    Else
                        If YüzdeGöster Then
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("BoşCevapSayısı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamBoş / intDosyaSayısı) * 100).ToString
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DoğruCevapSayısı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamDoğru / intDosyaSayısı) * 100).ToString
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("YanlışCevapSayısı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamYanlış / intDosyaSayısı) * 100).ToString
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DeğerlendirmeDışı").Value = "% " & CInt((AyrintiliSorular(ÇözülensoruSayısı).ToplamDeğerlendirmeDışı / intDosyaSayısı) * 100).ToString
                        Else
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("BoşCevapSayısı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamBoş
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DoğruCevapSayısı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamDoğru
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("YanlışCevapSayısı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamYanlış
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("DeğerlendirmeDışı").Value = AyrintiliSorular(ÇözülensoruSayısı).ToplamDeğerlendirmeDışı
                        End If
                    End If
                Next

                ' Recomputes the average labels and rewrites every DataGridView2 row, so earlier
                ' rows' percentages also use the new file count.
                Tazele()
                TümTestlerBölümünüGüncelle = True
            End If
        Catch ex As Exception
            ' Errors are shown, and the function returns False, which makes Yukle delete the file.
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Adds one to the DataGridView2 cell for the given TipVerilenŞık value; Boş and values above
    ''' 12 change nothing.
    ''' </summary>
    Private Sub DataGridtekiSayılarıGüncelle(ByVal VerilenŞık As Byte, ByVal SatırNo As Integer)


        ' The cell value is late-bound, so += works on whatever number the cell already holds.
        Select Case VerilenŞık
            Case TipVerilenŞık.A
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkA").Value += 1
            Case TipVerilenŞık.B
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkB").Value += 1
            Case TipVerilenŞık.C
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkC").Value += 1
            Case TipVerilenŞık.D
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkD").Value += 1
            Case TipVerilenŞık.E
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkE").Value += 1
            Case TipVerilenŞık.F
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkF").Value += 1
            Case TipVerilenŞık.G
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkG").Value += 1
            Case TipVerilenŞık.H
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkH").Value += 1
            Case TipVerilenŞık.Doğru
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkDoğru").Value += 1
            Case TipVerilenŞık.Yanlış
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkYanlış").Value += 1
            Case TipVerilenŞık.Klasik
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkKlasik").Value += 1
            Case TipVerilenŞık.KısaCevap
                frmTestSonucları.DataGridView2.Rows(SatırNo).Cells("ŞıkKısaCevap").Value += 1
        End Select
    End Sub

    ''' <summary>
    ''' Shows one answer file's answers in DataGridView3. For each question it marks the chosen
    ''' option with X, writes the answer text and colours the status by outcome. Outcomes are judged
    ''' against the correct codes already in AyrintiliSorular, not against this file's
    ''' TipDogruCevap.
    ''' </summary>
    Public Function SeçiliTestBölümünüGüncelle(ByVal Adres As String) As Boolean
        Dim DeğerDeğerlendirmesiYapılışekli As TipCevapDeğerlendirme
        Dim ToplamBitişsüresi As Long
        Dim CevapTipi, VerilenCevap, CevapTipiFiltreli As Byte


        SeçiliTestBölümünüGüncelle = False

        Try

            dbGonder.VeritabanınınAdresi = Adres

            If dbGonderVeritabanınıAç() Then

                If DbGonderVeritabanındanTabloYükle("Sorular") Then

                    ' Remembered so that İlkTestDosyasıAyarları can redraw this file once option
                    ' texts are known.
                    SeçiliDosyaYolu = Adres

                    ' Sorting by xNo puts grid row i back at question i, since row indexes are
                    ' used below as question positions.
                    frmTestSonucları.DataGridView3.Sort(frmTestSonucları.DataGridView3.Columns("xNo"), System.ComponentModel.ListSortDirection.Ascending)

                    ToplamBitişsüresi = dbGonder.ds.Tables("Sorular").Rows.Count
                    Dim ÇözülensoruSayısı As Integer

                    For ÇözülensoruSayısı = 0 To ToplamBitişsüresi - 1

                        dbGonder.Satır = dbGonder.ds.Tables("Sorular").Rows(ÇözülensoruSayısı)
                        ' Stored in AyrintiliSorular, so VerilenCevap there always reflects the
                        ' file shown last.
                        VerilenCevap = dbGonder.Satır("TipVerilenCevap")
                        CevapTipi = dbGonder.Satır("TipCevap")

                        CevapTipiFiltreli = TipCevapŞekliFiltrelenmiş2(CevapTipi)

                        AyrintiliSorular(ÇözülensoruSayısı).VerilenCevap = VerilenCevap
                        ' A null classic answer is stored as empty text, so the given-answer cell
                        ' never receives DBNull.
                        AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevapVerilen = IIf(IsDBNull(dbGonder.Satır("KlasikCevapVerilen")), "", dbGonder.Satır("KlasikCevapVerilen"))

                        'Bu bölüm Sürekli aşağıdaki GÜNCELLE işlevine uymalı

                        Select Case CevapTipi
                            Case 0 'Klasik
                                If VerilenCevap Then : DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.DeğerlendirmeDışı
                                Else : DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Boş
                                End If

                            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23
                                Select Case VerilenCevap
                                    Case 0 : DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Boş
                                    ' The correct code was stored when the first file or the test
                                    ' file was set up.
                                    Case AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap : DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Doğru
                                    Case Else : DeğerDeğerlendirmesiYapılışekli = TipCevapDeğerlendirme.Yanlış
                                End Select
                        End Select
                        'Bu bölüm Sürekli aşağıdaki GÜNCELLE işlevine uymalı

                        Dim DoğruadaVerilen As TipVerilenŞık = TipVerilenŞık.Boş

                        ' Every branch clears the row first, so marks left by the previously shown
                        ' file do not remain.
                        If VerilenCevap = 0 Then
                            DoğruadaVerilen = TipVerilenŞık.Boş
                            DataGrid2Temizle(ÇözülensoruSayısı)
                        Else


                            Select Case CevapTipi
                                Case 0 ' Klasik

                                    DoğruadaVerilen = TipVerilenŞık.Klasik
                                    DataGrid2Temizle(ÇözülensoruSayısı)

                                    DataGrid2yeYazXXX(DoğruadaVerilen, ÇözülensoruSayısı)
                                    DataGrid2dekiKullanıcınınıVerdiğiYanıtlar(DoğruadaVerilen, ÇözülensoruSayısı)


                                Case 1, 2, 3, 4, 5, 6, 7, 8
                                    Select Case VerilenCevap
                                        Case 1
                                            If CevapTipi = 1 Then
                                                DoğruadaVerilen = TipVerilenŞık.Doğru
                                            Else
                                                DoğruadaVerilen = TipVerilenŞık.A
                                            End If
                                        Case 2
                                            If CevapTipi = 1 Then
                                                DoğruadaVerilen = TipVerilenŞık.Yanlış
                                            Else
                                                DoğruadaVerilen = TipVerilenŞık.B
                                            End If
                                        Case Else
                                            DoğruadaVerilen = VerilenCevap
                                    End Select

                                    DataGrid2Temizle(ÇözülensoruSayısı)

                                    DataGrid2yeYazXXX(DoğruadaVerilen, ÇözülensoruSayısı)
                                    DataGrid2dekiKullanıcınınıVerdiğiYanıtlar(DoğruadaVerilen, ÇözülensoruSayısı)

                                Case 9, 10, 11, 12, 13, 14, 15

                                    DataGrid2Temizle(ÇözülensoruSayısı)
                                    Dim İndex As Integer
                                    Dim ŞıkVerilenCevap As String = ""
                                    ' Each call to DataGrid2dekiKullanıcınınıVerdiğiYanıtlar
                                    ' overwrites the answer cell. The texts are therefore gathered
                                    ' in ŞıkVerilenCevap, each followed by " , ", and written once
                                    ' after the loop.
                                    For İndex = 1 To CevapTipiFiltreli


                                        If ÇokluCevaptaBuSeçenekDoğruMu(VerilenCevap, İndex) Then

                                            DataGrid2yeYazXXX(İndex, ÇözülensoruSayısı)
                                            ŞıkVerilenCevap &= DataGrid2dekiKullanıcınınıVerdiğiYanıtlar(İndex, ÇözülensoruSayısı) & " , "
                                        End If
                                    Next
                                    ' This overwrites whatever the last helper call left in the
                                    ' cell with the joined texts.
                                    frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xVerilenYanıt").Value = ŞıkVerilenCevap


                                Case 16, 17, 18, 19, 20, 21, 22, 23 'KısaCevap1Resim ... KısaCevap8Resim
                                    DoğruadaVerilen = TipVerilenŞık.KısaCevap
                                    DataGrid2Temizle(ÇözülensoruSayısı)
                                    DataGrid2yeYazXXX(DoğruadaVerilen, ÇözülensoruSayısı)
                                    DataGrid2dekiKullanıcınınıVerdiğiYanıtlar(DoğruadaVerilen, ÇözülensoruSayısı)

                            End Select
                        End If

                        ' Status colours: white for blank, green for correct, red for wrong and
                        ' orange for not assessed, applied to both status cells and to their
                        ' selected state.
                        Select Case DeğerDeğerlendirmesiYapılışekli
                            Case TipCevapDeğerlendirme.Boş

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Value = "Boş"
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.BackColor = Color.White
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionBackColor = Color.White
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionForeColor = Color.Black

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.BackColor = Color.White
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.SelectionBackColor = Color.White

                            Case TipCevapDeğerlendirme.Doğru

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Value = "Doğru"
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.BackColor = Color.Green
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionBackColor = Color.Green
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionForeColor = Color.White

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.BackColor = Color.Green
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.SelectionBackColor = Color.Green

                            Case TipCevapDeğerlendirme.Yanlış
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Value = "Yanlış"
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.BackColor = Color.Red
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionBackColor = Color.Red
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionForeColor = Color.White

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.BackColor = Color.Red
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.SelectionBackColor = Color.Red


                            Case TipCevapDeğerlendirme.DeğerlendirmeDışı

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Value = "-"
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.BackColor = Color.Orange
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionBackColor = Color.Orange
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum").Style.SelectionForeColor = Color.White

                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.BackColor = Color.Orange
                                frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xDurum2").Style.SelectionBackColor = Color.Orange

                        End Select

                    Next

                    SeçiliTestBölümünüGüncelle = True
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Blanks all twelve option marks and the given-answer text of one DataGridView3 row.
    ''' </summary>
    Private Sub DataGrid2Temizle(ByVal SatırNo As Integer)
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkA").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkB").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkC").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkD").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkE").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkF").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkG").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkH").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkDoğru").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkYanlış").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkKlasik").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkKısaCevap").Value = ""
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = ""
    End Sub

    ''' <summary>
    ''' Writes X into the DataGridView3 column for the given TipVerilenŞık value; values with no
    ''' column, such as Boş, leave the row unchanged.
    ''' </summary>
    Private Sub DataGrid2yeYazXXX(ByVal VerilenŞık As Byte, ByVal SatırNo As Integer)

        Select Case VerilenŞık
            Case TipVerilenŞık.A
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkA").Value = "X"
            Case TipVerilenŞık.B
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkB").Value = "X"
            Case TipVerilenŞık.C
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkC").Value = "X"
            Case TipVerilenŞık.D
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkD").Value = "X"
            Case TipVerilenŞık.E
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkE").Value = "X"
            Case TipVerilenŞık.F
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkF").Value = "X"
            Case TipVerilenŞık.G
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkG").Value = "X"
            Case TipVerilenŞık.H
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkH").Value = "X"
            Case TipVerilenŞık.Doğru
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkDoğru").Value = "X"
            Case TipVerilenŞık.Yanlış
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkYanlış").Value = "X"
            Case TipVerilenŞık.Klasik
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkKlasik").Value = "X"
            Case TipVerilenŞık.KısaCevap
                frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xŞıkKısaCevap").Value = "X"

        End Select
    End Sub

    ''' <summary>
    ''' Resets and fills the given-answer cell of DataGridView3 and returns its text. Option answers
    ''' show the option's text, true/false answers show the word, and classic and short answers show
    ''' the typed text.
    ''' </summary>
    Private Function DataGrid2dekiKullanıcınınıVerdiğiYanıtlar(ByVal VerilenŞık As Byte, ByVal SatırNo As Integer) As String
        frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = ""

        ' Without a test file the option texts are not known, so a prompt to load it is shown
        ' instead.
        If İlkTestDosyasıAtandı Then

            Select Case VerilenŞık
                Case TipVerilenŞık.A
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkA
                Case TipVerilenŞık.B
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkB
                Case TipVerilenŞık.C
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkC
                Case TipVerilenŞık.D
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkD
                Case TipVerilenŞık.E
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkE
                Case TipVerilenŞık.F
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkF
                Case TipVerilenŞık.G
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkG
                Case TipVerilenŞık.H
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkH
                Case TipVerilenŞık.Doğru
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = "Doğru"
                Case TipVerilenŞık.Yanlış
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = "Yanlış"
                Case TipVerilenŞık.Klasik
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkKlasikCevapVerilen
                Case TipVerilenŞık.KısaCevap
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkKlasikCevapVerilen
                ' Any other value falls back to the typed answer text.
                Case Else
                    frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = AyrintiliSorular(SatırNo).ŞıkKlasikCevapVerilen
            End Select
        Else
            frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value = "Verilen Yanıtı görmek için Test Dosyasını yükleyin."
        End If
        ' The cell's value is returned as text, which the multi-answer caller joins.
        Return frmTestSonucları.DataGridView3.Rows(SatırNo).Cells("xVerilenYanıt").Value
    End Function

    ''' <summary>
    ''' Fills question texts, option texts, images and readable correct answers from a test database
    ''' into AyrintiliSorular and both question grids. It writes into existing rows by index, so the
    ''' rows made by İlkCevapDosyasıAyarları must already be there. Success sets
    ''' İlkTestDosyasıAtandı and disables adding another test.
    ''' </summary>
    Public Function İlkTestDosyasıAyarları(ByVal Adres As String) As Boolean
        Dim ToplamBitişsüresi As Long = 0
        İlkTestDosyasıAyarları = False

        ' When the ids differ nothing is opened or closed and False is returned.
        If GenelTestId = TestId Then
            Try
                dbGonder.VeritabanınınAdresi = Adres

                If dbGonderVeritabanınıAç() Then
                    If DbGonderVeritabanındanTabloYükle("Sorular") Then


                        'test cevap dosyasının listesinin sıralaarını günceller
                        frmTestSonucları.DataGridView2.Sort(frmTestSonucları.DataGridView2.Columns("No"), System.ComponentModel.ListSortDirection.Ascending)
                        frmTestSonucları.DataGridView3.Sort(frmTestSonucları.DataGridView3.Columns("xNo"), System.ComponentModel.ListSortDirection.Ascending)

                        ToplamBitişsüresi = dbGonder.ds.Tables("Sorular").Rows.Count

                        ' If an answer file was set up first, the array it sized is reused so its
                        ' tallies survive.
                        If İlkCevapDosyasıAtandı = False Then
                            ReDim AyrintiliSorular(ToplamBitişsüresi + 1)
                        End If

                        Dim ÇözülensoruSayısı As Integer

                        For ÇözülensoruSayısı = 0 To ToplamBitişsüresi - 1

                            dbGonder.Satır = dbGonder.ds.Tables("Sorular").Rows(ÇözülensoruSayısı)

                            ' Type and correct code are taken again from the test file, replacing
                            ' those stored by the answer-file setup.
                            AyrintiliSorular(ÇözülensoruSayısı).CevapTipi = dbGonder.Satır("TipCevap")

                            AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap = dbGonder.Satır("TipDogruCevap")
                            AyrintiliSorular(ÇözülensoruSayısı).CevapTipiFiltreli = TipCevapŞekliFiltrelenmiş2(AyrintiliSorular(ÇözülensoruSayısı).CevapTipi)
                            AyrintiliSorular(ÇözülensoruSayısı).Soru = dbGonder.Satır("Soru")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkA = dbGonder.Satır("A")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkB = dbGonder.Satır("B")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkC = dbGonder.Satır("C")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkD = dbGonder.Satır("D")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkE = dbGonder.Satır("E")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkF = dbGonder.Satır("F")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkG = dbGonder.Satır("G")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkH = dbGonder.Satır("H")
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevap = dbGonder.Satır("KlasikCevap")

                            AyrintiliSorular(ÇözülensoruSayısı).Soru2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkA2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkB2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkC2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkD2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkE2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkF2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkG2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkH2 = New System.IO.MemoryStream
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevap2 = New System.IO.MemoryStream

                            AyrintiliSorular(ÇözülensoruSayısı).Soru2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkA2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkB2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkC2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkD2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkE2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkF2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkG2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkH2.Position = 0
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevap2.Position = 0

                            ' ObjedenMemoriStrime returns a stream rewound to 0, or an empty one
                            ' for a null or one-byte value.
                            AyrintiliSorular(ÇözülensoruSayısı).Soru2 = ObjedenMemoriStrime(dbGonder.Satır("Soru2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkA2 = ObjedenMemoriStrime(dbGonder.Satır("A2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkB2 = ObjedenMemoriStrime(dbGonder.Satır("B2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkC2 = ObjedenMemoriStrime(dbGonder.Satır("C2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkD2 = ObjedenMemoriStrime(dbGonder.Satır("D2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkE2 = ObjedenMemoriStrime(dbGonder.Satır("E2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkF2 = ObjedenMemoriStrime(dbGonder.Satır("F2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkG2 = ObjedenMemoriStrime(dbGonder.Satır("G2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkH2 = ObjedenMemoriStrime(dbGonder.Satır("H2"))
                            AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevap2 = ObjedenMemoriStrime(dbGonder.Satır("KlasikCevap2"))

                            ' Yanıt is the readable correct answer: the classic model answer,
                            ' Doğru or Yanlış for type 1, the option text for types 2–8 (code 3
                            ' gives ŞıkC), and the joined option texts for multi-answer types.
                            Select Case AyrintiliSorular(ÇözülensoruSayısı).CevapTipi
                                Case 0  'Klasik
                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkKlasikCevap
                                Case 1
                                    If AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap = 1 Then
                                        AyrintiliSorular(ÇözülensoruSayısı).Yanıt = "Doğru"
                                    Else
                                        AyrintiliSorular(ÇözülensoruSayısı).Yanıt = "Yanlış"
                                    End If

                                Case 2, 3, 4, 5, 6, 7, 8
                                    Select Case AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap

                                        Case 1
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkA
                                        Case 2
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkB
                                        Case 3
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkC
                                        Case 4
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkD
                                        Case 5
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkE
                                        Case 6
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkF
                                        Case 7
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkG
                                        Case 8
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = AyrintiliSorular(ÇözülensoruSayısı).ŞıkH
                                        Case Else
                                            ' A code outside 1–8 is shown as HATA.
                                            AyrintiliSorular(ÇözülensoruSayısı).Yanıt = "HATA"
                                    End Select

                                Case 9, 10, 11, 12, 13, 14, 15
                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt = ""
                                    Dim İndex As Integer

                                    ' Only the options the correct code selects are joined, each
                                    ' followed by " , "; a position beyond 8 replaces the whole
                                    ' text with HATA.
                                    For İndex = 1 To AyrintiliSorular(ÇözülensoruSayısı).CevapTipiFiltreli
                                        If ÇokluCevaptaBuSeçenekDoğruMu(AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap, İndex) Then
                                            Select Case İndex
                                                Case 1
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkA & " , "
                                                Case 2
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkB & " , "
                                                Case 3
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkC & " , "
                                                Case 4
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkD & " , "
                                                Case 5
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkE & " , "
                                                Case 6
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkF & " , "
                                                Case 7
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkG & " , "
                                                Case 8
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkH & " , "
                                                Case Else
                                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt = "HATA"
                                            End Select
                                        End If

                                    Next

                                ' Short-answer types join the first CevapTipiFiltreli option texts
                                ' without testing the correct code, so every listed option appears
                                ' in the answer.
                                Case 16, 17, 18, 19, 20, 21, 22, 23 'KısaCevap1Resim ... KısaCevap8Resim
                                    AyrintiliSorular(ÇözülensoruSayısı).Yanıt = ""
                                    Dim İndex As Integer

                                    For İndex = 1 To AyrintiliSorular(ÇözülensoruSayısı).CevapTipiFiltreli
                                        Select Case İndex
                                            Case 1
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkA & " , "
                                            Case 2
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkB & " , "
                                            Case 3
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkC & " , "
                                            Case 4
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkD & " , "
                                            Case 5
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkE & " , "
                                            Case 6
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkF & " , "
                                            Case 7
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkG & " , "
                                            Case 8
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt &= AyrintiliSorular(ÇözülensoruSayısı).ŞıkH & " , "
                                            Case Else
                                                AyrintiliSorular(ÇözülensoruSayısı).Yanıt = "HATA"
                                        End Select

                                    Next
                            End Select

                            ' The rows must already exist; a missing row throws, and the empty
                            ' catch below ends the setup with False.
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("Soru").Value = AyrintiliSorular(ÇözülensoruSayısı).Soru
                            frmTestSonucları.DataGridView2.Rows(ÇözülensoruSayısı).Cells("Yanıt").Value = AyrintiliSorular(ÇözülensoruSayısı).Yanıt

                            frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xSoru").Value = AyrintiliSorular(ÇözülensoruSayısı).Soru
                            frmTestSonucları.DataGridView3.Rows(ÇözülensoruSayısı).Cells("xYanıt").Value = AyrintiliSorular(ÇözülensoruSayısı).Yanıt
                        Next

                        ' From here on DataGrid2dekiKullanıcınınıVerdiğiYanıtlar shows option
                        ' texts instead of the prompt.
                        İlkTestDosyasıAtandı = True
                        İlkTestDosyasıAyarları = True
                        ' Only one test file per session: the add-test button is disabled once it
                        ' is set up.
                        frmTestSonucları.btnTestEkle.Enabled = False

                        ' When the per-file detail tab is showing, it is redrawn so the given
                        ' answers gain their option texts.
                        If frmTestSonucları.TabAyrintili.TabPages.Contains(frmTestSonucları.Tab2) Then
                            Cevaplar.SeçiliTestBölümünüGüncelle(Cevaplar.SeçiliDosyaYolu)
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try

            ' Runs after the catch as well, but only inside the matching-id branch.
            dbGonderVeritabanınıKapat()
        End If
        Return İlkTestDosyasıAyarları
    End Function

    ''' <summary>
    ''' Copies a byte value from a database column into a new stream positioned at 0, so it can be
    ''' read from the start. Null, Nothing, or a value of length 0 or 1 gives an empty stream. The
    ''' parameter is late-bound and must be a byte array for Write to accept it.
    ''' </summary>
    Private Function ObjedenMemoriStrime(ByRef Obje) As System.IO.MemoryStream
        Dim sonuç As New System.IO.MemoryStream

        ' And evaluates both tests; each is a plain check that accepts DBNull or Nothing.
        If Not IsDBNull(Obje) And Not Obje Is Nothing Then
            If Obje.Length > 1 Then

                sonuç.Write(Obje, 0, Obje.Length)
                sonuç.Position = 0

            End If
        End If

        Return sonuç
    End Function

    ''' <summary>
    ''' Builds one row per question in DataGridView2 and DataGridView3 from the first file, with
    ''' placeholder texts until a test file supplies them, and highlights the columns holding the
    ''' correct answer. It stores each question's type and correct code, then fixes GenelTestId from
    ''' TestId, so the caller must have read that file's TestSonucu row first. Errors are swallowed
    ''' and give False.
    ''' </summary>
    Public Function İlkCevapDosyasıAyarları(ByVal Adres As String) As Boolean
        Dim ToplamBitişsüresi As Long = 0
        Dim ÇözülensoruSayısı As Integer

        Dim Index As Integer = 0
        Dim İndex2 As Integer = 0

        Dim AŞık As String = ""

        Dim YeniSoruNo As String
        Dim SoruMetni As String = Dil.GörmekİçinSoruyu
        Dim CevapMetni As String = Dil.GörmekİçinYanıtı

        Dim DoğruCevap As Byte
        Dim CevapTipiFiltreli As Byte


        İlkCevapDosyasıAyarları = False

        Dim Sonuç() As String
        Dim Satır() As Object

        Try
            dbGonder.VeritabanınınAdresi = Adres

            If dbGonderVeritabanınıAç() Then
                If DbGonderVeritabanındanTabloYükle("Sorular") Then

                    ToplamBitişsüresi = dbGonder.ds.Tables("Sorular").Rows.Count

                    ' If the test file was set up first, its array is kept so its texts stay.
                    If İlkTestDosyasıAtandı = False Then
                        ReDim AyrintiliSorular(ToplamBitişsüresi + 1)
                    End If

                    frmTestSonucları.bar.Minimum = 0
                    frmTestSonucları.bar.Value = 0
                    frmTestSonucları.bar.Visible = True
                    ' One more than the question count, so the bar does not reach its maximum
                    ' inside the loop.
                    frmTestSonucları.bar.Maximum = ToplamBitişsüresi + 1

                    For ÇözülensoruSayısı = 0 To ToplamBitişsüresi - 1

                        dbGonder.Satır = dbGonder.ds.Tables("Sorular").Rows(ÇözülensoruSayısı)
                        ' Declared inside the loop, so each question starts from its own type.
                        Dim CevapTipi As Byte = dbGonder.Satır("TipCevap")

                        DoğruCevap = dbGonder.Satır("TipDogruCevap")
                        CevapTipiFiltreli = TipCevapŞekliFiltrelenmiş2(CevapTipi)

                        AyrintiliSorular(ÇözülensoruSayısı).DoğruCevap = DoğruCevap
                        AyrintiliSorular(ÇözülensoruSayısı).CevapTipi = CevapTipi

                        AŞık = ""
                        Select Case CevapTipi
                            Case 0 ' Klasik
                            Case 1
                                If DoğruCevap = 1 Then
                                    AŞık = "Doğru"
                                Else
                                    AŞık = "Yanlış"
                                End If
                            Case Else
                                ' Codes 1–8 become letters A–H by adding 64 to reach the character
                                ' code: 3 gives C. The letter picks the Şık column coloured below.
                                AŞık = Chr(DoğruCevap + 64).ToString.ToUpper
                        End Select

                        YeniSoruNo = Format(ÇözülensoruSayısı + 1, "000")
                        Sonuç = New String() {YeniSoruNo, SoruMetni, CevapMetni}
                        ' Both grids get their rows here, in question order, so row index equals
                        ' question position for the later methods.
                        Index = frmTestSonucları.DataGridView2.Rows.Add(Sonuç)

                        ' DataGridView3 rows start with the first image of ımageList1, followed by
                        ' the number and the texts.
                        Satır = New Object() {frmTestSonucları.ımageList1.Images(0), YeniSoruNo, SoruMetni, CevapMetni}
                        İndex2 = frmTestSonucları.DataGridView3.Rows.Add(Satır)

                        Select Case CevapTipi
                            Case 0
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("ŞıkKlasik").Style.BackColor = Color.Orange
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞıkKlasik").Style.BackColor = Color.Orange
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("ŞıkKlasik").Style.SelectionBackColor = Color.Orange
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞıkKlasik").Style.SelectionBackColor = Color.Orange

                            ' Short answers have no single correct option, so only their column is
                            ' shaded.
                            Case 16, 17, 18, 19, 20, 21, 22, 23 'KısaCevap1Resim ... KısaCevap8Resim
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("ŞıkKısaCevap").Style.BackColor = Color.Peru
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞıkKısaCevap").Style.BackColor = Color.Peru
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("ŞıkKısaCevap").Style.SelectionBackColor = Color.Peru
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞıkKısaCevap").Style.SelectionBackColor = Color.Peru

                            ' Each option the correct code selects gets its own letter and
                            ' shading.
                            Case 9, 10, 11, 12, 13, 14, 15
                                Dim ŞıkSırası As Integer
                                For ŞıkSırası = 1 To CevapTipiFiltreli
                                    If ÇokluCevaptaBuSeçenekDoğruMu(DoğruCevap, ŞıkSırası) Then
                                        AŞık = Chr(ŞıkSırası + 64).ToString.ToUpper
                                        frmTestSonucları.DataGridView2.Rows(Index).Cells("Şık" & AŞık).Style.BackColor = Color.LimeGreen
                                        frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞık" & AŞık).Style.BackColor = Color.LimeGreen
                                        frmTestSonucları.DataGridView2.Rows(Index).Cells("Şık" & AŞık).Style.SelectionBackColor = Color.LimeGreen
                                        frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞık" & AŞık).Style.SelectionBackColor = Color.LimeGreen
                                    End If
                                Next

                            ' Covers true/false (column ŞıkDoğru or ŞıkYanlış) and types 2–8,
                            ' where a correct code of 2 colours ŞıkB. A letter without a matching
                            ' column throws and ends the setup with False.
                            Case Else
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("Şık" & AŞık).Style.BackColor = Color.LimeGreen
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞık" & AŞık).Style.BackColor = Color.LimeGreen
                                frmTestSonucları.DataGridView2.Rows(Index).Cells("Şık" & AŞık).Style.SelectionBackColor = Color.LimeGreen
                                frmTestSonucları.DataGridView3.Rows(İndex2).Cells("xŞık" & AŞık).Style.SelectionBackColor = Color.LimeGreen

                        End Select
                        frmTestSonucları.bar.Value += 1
                        ' DoEvents lets the form repaint the progress bar during a long loop.
                        My.Application.DoEvents()
                    Next

                    ' The bar is hidden only on success; an exception skips this line.
                    frmTestSonucları.bar.Visible = False

                    İlkCevapDosyasıAtandı = True
                    İlkCevapDosyasıAyarları = True
                    ' GenelTestId comes from the TestId read from this file before the call, and
                    ' every later file is checked against it.
                    GenelTestId = TestId

                    frmTestSonucları.IlkDosyaIcinGörünümüAyarla()


                End If
            End If
        Catch ex As Exception
        End Try

        dbGonderVeritabanınıKapat()
        Return İlkCevapDosyasıAyarları
    End Function

    ''' <summary>
    ''' Unpacks a test file under the cevaptest__ prefix and hands it to
    ''' İlkTestDosyasıEklemeOncesiKontrol. Returns True whenever unpacking succeeds, whatever the
    ''' check decides.
    ''' </summary>
    Public Function ÇözveİlkTestiYukle(ByVal Adres As String) As Boolean
        ÇözveİlkTestiYukle = False

        ' False marks this as a test file, so the restored name starts with cevaptest__.
        If Çöz(Adres, False) Then
            İlkTestDosyasıEklemeOncesiKontrol(YeniKitapTestAdı.Adı)
            ÇözveİlkTestiYukle = True
        End If

    End Function

    ''' <summary>
    ''' Checks a test file's password and test id before setting it up. With no answer file yet, the
    ''' test file itself first builds the question rows through İlkCevapDosyasıAyarları and then
    ''' fills the texts. Otherwise its TestId must equal GenelTestId. The database is closed before
    ''' each setup call because those calls open the same dbGonder themselves.
    ''' </summary>
    Private Sub İlkTestDosyasıEklemeOncesiKontrol(ByVal Adres As String)
        Dim ToplamBitişsüresi As Long = 0
        Dim DöngüSayısı As Integer = 0

        Dim Sonuç As Boolean = False

        Try

            dbGonder.VeritabanınınAdresi = Adres

            If dbGonderVeritabanınıAç() Then

                If DbGonderVeritabanındanTabloYükle("TestSonucu") Then
                    dbGonder.Satır = dbGonder.ds.Tables("TestSonucu").Rows(0)

                    ' TestId is overwritten with the test file's id, which the checks below and
                    ' İlkCevapDosyasıAyarları use.
                    TestId = dbGonder.Satır("TestId")
                    Şifre = Trim(dbGonder.Satır("Sifre"))

                    ' The password prompt works as in Yukle, only with test-file wording.
                    If Şifre <> "" Then
                        If GenelŞifre <> Şifre Then
                            Dim CevapVar As Boolean
                            Dim strSifre As String = ""

                            CevapVar = True
                            Do
                                strInputBaşlık = "Şifre Girişi"
                                strInputSoru = "Test dosyası şifresini girin."

                                frmInput.ShowDialog()

                                strSifre = strInputCevap

                                If strSifre = Şifre Then
                                    GenelŞifre = strSifre
                                    CevapVar = False
                                    Sonuç = True
                                Else
                                    If strInputCevap = "" Then
                                        CevapVar = False
                                    Else
                                        If MsgBox("Girilen şifre yanlış..." & vbCrLf & "Bir kez daha denemek istemisiniz? " _
                                        , MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton2, "Farklı Cevap dosyası") = MsgBoxResult.Yes Then
                                            CevapVar = True
                                        Else
                                            CevapVar = False
                                        End If
                                    End If
                                    Sonuç = False
                                End If

                            Loop While CevapVar
                        Else
                            Sonuç = True
                        End If
                    Else
                        Sonuç = True
                    End If


                    If Sonuç Then

                        ' An empty GenelTestId means no answer or test file has been set up yet.
                        If GenelTestId = "" Then

                            dbGonderVeritabanınıKapat()

                            ' İlkCevapDosyasıAyarları sets GenelTestId from this TestId, so the
                            ' check in İlkTestDosyasıAyarları then passes.
                            If İlkCevapDosyasıAyarları(Adres) Then
                                If İlkTestDosyasıAyarları(Adres) Then
                                Else
                                    ' A failed setup clears GenelTestId again.
                                    GenelTestId = ""
                                End If
                            Else
                                GenelTestId = ""
                            End If
                        Else
                            ' The close happens before the comparison, because
                            ' İlkTestDosyasıAyarları reopens the database itself.
                            dbGonderVeritabanınıKapat()

                            If GenelTestId = TestId Then
                                İlkTestDosyasıAyarları(Adres)
                            Else
                                ' A test file for another test only shows a timed message.
                                GeçiciMesaj.Göster("" & vbCrLf & "" & vbCrLf, 3)
                            End If

                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' Closes again on every path, including after an error shown by the catch.
        dbGonderVeritabanınıKapat()
    End Sub

    ''' <summary>
    ''' Searches the loaded files for the CevapId just read; with no files loaded the loop does not
    ''' run and the result is False.
    ''' </summary>
    Private Function BuDosyaDahaOnceEklendimi() As Boolean
        Dim İndex As Integer

        For İndex = 0 To Cevaplar.DosyaSayısı - 1
            ' The Testler index follows load order, because every added file took the next grid
            ' row.
            If Testler(İndex).CevapId = Cevaplar.CevapId Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Redraws the average labels and every DataGridView2 row's outcome counters from the stored
    ''' totals, as counts or as percentages of intDosyaSayısı. In percentage mode with no files
    ''' loaded, 0/0 gives NaN, which CInt cannot convert.
    ''' </summary>
    Public Sub Tazele()
        Dim İndex As Integer
        Ortalama.Tazele()

        ' ToplamSoru is text converted here, and the loop covers rows 0 to ToplamSoru minus 1, so
        ' the grid must hold at least that many rows.
        For İndex = 0 To CInt(ToplamSoru - 1)
            If YüzdeGöster Then
                ' Unlike TümTestlerBölümünüGüncelle, classic rows also get numbers in the correct
                ' and wrong columns here.
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("BoşCevapSayısı").Value = "% " & CInt((AyrintiliSorular(İndex).ToplamBoş / intDosyaSayısı) * 100).ToString
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("DoğruCevapSayısı").Value = "% " & CInt((AyrintiliSorular(İndex).ToplamDoğru / intDosyaSayısı) * 100).ToString
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("YanlışCevapSayısı").Value = "% " & CInt((AyrintiliSorular(İndex).ToplamYanlış / intDosyaSayısı) * 100).ToString
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("DeğerlendirmeDışı").Value = "% " & CInt((AyrintiliSorular(İndex).ToplamDeğerlendirmeDışı / intDosyaSayısı) * 100).ToString
            Else
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("BoşCevapSayısı").Value = AyrintiliSorular(İndex).ToplamBoş
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("DoğruCevapSayısı").Value = AyrintiliSorular(İndex).ToplamDoğru
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("YanlışCevapSayısı").Value = AyrintiliSorular(İndex).ToplamYanlış
                frmTestSonucları.DataGridView2.Rows(İndex).Cells("DeğerlendirmeDışı").Value = AyrintiliSorular(İndex).ToplamDeğerlendirmeDışı
            End If
        Next
    End Sub

End Class
