' Stand-in for Microsoft Word (the Word.Application program and its object model,
' Microsoft.Office.Interop.Word). Only the members MelriVel calls. A document keeps the text,
' character formatting, alignment, list numbering, tables, header/footer text and column
' sections the program writes into it; SaveAs writes it as an RTF file, Visible shows it in a
' window and saves it on the Desktop (BelgeN.rtf), standing for the printed copy. Documents.Open reads a text or RTF file's text. Pages are estimated from the text
' (45 lines of up to 90 characters; a form feed starts a new page).
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
        wdAlignParagraphJustify = 3
    End Enum

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorBlack = 0
        wdColorRed = &HFF
        wdColorGreen = &HFF00
        wdColorBlue = &HFF0000
    End Enum

    Public Enum WdPreferredWidthType
        wdPreferredWidthPercent = 2
    End Enum

    Public Enum WdGoToItem
        wdGoToPage = 1
        wdGoToLine = 3
    End Enum

    Public Enum WdGoToDirection
        wdGoToAbsolute = 1
        wdGoToFirst = 1
        wdGoToPrevious = 3
        wdGoToLast = -1
    End Enum

    Public Enum WdBreakType
        wdSectionBreakContinuous = 3
        wdLineBreak = 6
    End Enum

    Public Enum WdUnderline
        wdUnderlineNone = 0
        wdUnderlineSingle = 1
    End Enum

    Public Enum WdTrailingCharacter
        wdTrailingTab = 0
    End Enum

    Public Enum WdListLevelAlignment
        wdListLevelAlignLeft = 0
    End Enum

    Public Enum WdWrapType
        wdWrapTight = 1
    End Enum

    Public Enum WdWrapSideType
        wdWrapLeft = 1
    End Enum

    Public Enum WdSaveFormat
        wdFormatDocument = 0
    End Enum

    Public Enum WdBorderType
        wdBorderTop = -1
        wdBorderLeft = -2
        wdBorderBottom = -3
        wdBorderRight = -4
        wdBorderHorizontal = -5
        wdBorderDiagonalDown = -7
        wdBorderDiagonalUp = -8
    End Enum

    Public Enum WdStatistic
        wdStatisticPages = 2
    End Enum

    ''' <summary>The program itself: CreateObject("Word.Application") finds this class by its ProgId.</summary>
    <ProgId("Word.Application")>
    Public Class ApplicationClass
        Public ReadOnly Property Documents As New Documents(Me)
        Friend ActiveDocument As Document
        Private görünür As Boolean

        Public ReadOnly Property Selection As Selection
            Get
                Return If(ActiveDocument Is Nothing, Nothing, ActiveDocument.Seçim)
            End Get
        End Property

        ''' <summary>Making Word visible shows every document written so far.</summary>
        Public Property Visible As Boolean
            Get
                Return görünür
            End Get
            Set(ByVal value As Boolean)
                If value And Not görünür Then
                    For Each Belge As Document In Documents.Liste
                        Belge.Göster()
                    Next
                End If
                görünür = value
            End Set
        End Property

        Public Function CentimetersToPoints(ByVal Centimeters As Single) As Single
            Return Centimeters * 28.35F
        End Function

        ''' <summary>Ends Word: every open document is closed unsaved.</summary>
        Public Sub Quit()
            For Each Belge As Document In Documents.Liste.ToArray
                Belge.Close()
            Next
        End Sub
    End Class

    Public Class Documents
        Private ReadOnly Uygulama As ApplicationClass
        Friend ReadOnly Liste As New List(Of Document)

        Friend Sub New(ByVal Uygulama As ApplicationClass)
            Me.Uygulama = Uygulama
        End Sub

        Public Function Add() As Document
            Dim Belge As New Document(Uygulama, "Belge" & (Liste.Count + 1).ToString)
            Liste.Add(Belge)
            Uygulama.ActiveDocument = Belge
            Return Belge
        End Function

        ''' <summary>Reads a text or RTF file's text into a new document.</summary>
        Public Function Open(ByVal FileName As Object) As Document
            Dim Belge As Document = Add()
            ' Unlike Word, which keeps the formatting of an opened RTF or Word file, this keeps
            ' only the plain text, as one run with no font name or size. A file of any other
            ' format is read as if it were text.
            Dim Yazı As String = File.ReadAllText(CStr(FileName))
            If Yazı.StartsWith("{\rtf") Then
                Using Çözücü As New RichTextBox
                    Çözücü.Rtf = Yazı
                    Yazı = Çözücü.Text
                End Using
            End If
            Belge.Parçalar.Add(New Parça With {.Metin = Yazı.Replace(vbCrLf, vbLf)})
            Return Belge
        End Function
    End Class

    ''' <summary>One piece of a document: a run of text with its format, a paragraph end, a section break, a table or a picture.</summary>
    Friend Class Parça
        Public Metin As String = ""
        Public Ad As String, Boyut As Single, Kalın, Eğik, AltÇizgili, Çizili As Boolean, Renk As Integer
        Public ParagrafSonu As Boolean, Hiza As Integer, Önce, Sonra As Single
        Public Bölüm As Section
        Public Tablo As Table
        Public Resim As Image

        Public Sub BiçimAl(ByVal F As Font)
            Ad = F.Name : Boyut = F.Size : Kalın = F.Bold : Eğik = F.Italic
            AltÇizgili = F.Underline <> 0 : Çizili = F.StrikeThrough : Renk = F.Color
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Property Application As ApplicationClass
        Friend ReadOnly Name As String
        ''' <summary>
        ''' This is never read when the document is written, so alignment or spacing set here
        ''' changes nothing. In Word, it formats every paragraph. Only the selection's paragraph
        ''' format reaches the paragraphs that are typed after it is set.
        ''' </summary>
        Public ReadOnly Property Paragraphs As New Paragraphs
        Public ReadOnly Property ListTemplates As New ListTemplates
        Public ReadOnly Property InlineShapes As New InlineShapes
        Public ReadOnly Property Sections As Sections
        Friend ReadOnly Parçalar As New List(Of Parça)
        Friend ReadOnly Seçim As Selection
        Friend ReadOnly Liste As New ListFormat(Me)
        Friend ReadOnly İlkBölüm As New Section
        Friend SonBölüm As Section = İlkBölüm
        Friend Konum As Integer

        Friend Sub New(ByVal Uygulama As ApplicationClass, ByVal Ad As String)
            Application = Uygulama
            Name = Ad
            Sections = New Sections(Me)
            Seçim = New Selection(Me)
        End Sub

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return İlkBölüm.PageSetup
            End Get
        End Property

        Public ReadOnly Property Characters As Characters
            Get
                Return New Characters(Me)
            End Get
        End Property

        Public Function Range(Optional ByVal Start As Object = Nothing, Optional ByVal [End] As Object = Nothing) As Range
            Dim Uzunluk As Integer = Metin.Length
            Return New Range(Me, If(Start Is Nothing, 0, CInt(Start)), If([End] Is Nothing, Uzunluk, CInt([End])))
        End Function

        ''' <summary>The document's plain text: paragraph ends are vbCr, table rows end with vbCr.</summary>
        Friend Function Metin() As String
            Dim Sonuç As New StringBuilder
            For Each P As Parça In Parçalar
                If P.ParagrafSonu OrElse P.Bölüm IsNot Nothing Then
                    Sonuç.Append(vbCr)
                ElseIf P.Tablo IsNot Nothing Then
                    Sonuç.Append(P.Tablo.Metin())
                Else
                    Sonuç.Append(P.Metin)
                End If
            Next
            Return Sonuç.ToString
        End Function

        ''' <summary>Where each page starts in Metin(): 45 lines a page, a line holds up to 90 characters.</summary>
        Private Function SayfaBaşları() As List(Of Integer)
            Dim Yazı As String = Metin()
            Dim Başlar As New List(Of Integer) From {0}
            Dim Satır As Integer = 0
            Dim SatırBaşı As Integer = 0
            For i As Integer = 0 To Yazı.Length
                If i = Yazı.Length OrElse Yazı(i) = vbCr OrElse Yazı(i) = vbLf OrElse Yazı(i) = vbFormFeed Then
                    Satır += Math.Max(1, CInt(Math.Ceiling((i - SatırBaşı) / 90)))
                    SatırBaşı = i + 1
                    If i < Yazı.Length AndAlso (Yazı(i) = vbFormFeed OrElse Satır >= 45) AndAlso i + 1 < Yazı.Length Then
                        Başlar.Add(i + 1)
                        Satır = 0
                    End If
                End If
            Next
            Return Başlar
        End Function

        ''' <summary>The page count (the only statistic the program asks for).</summary>
        Public Function ComputeStatistics(ByVal Statistic As WdStatistic) As Integer
            ' Statistic is ignored and the page count is always returned. Word counts laid-out
            ' pages; this is the estimate from SayfaBaşları. For example, 50 short paragraphs give
            ' page starts at 0 and just after the 45th paragraph end, so 2 pages. A single
            ' 200-character paragraph counts as 3 lines.
            Return SayfaBaşları.Count
        End Function

        ''' <summary>Pages: absolute (or first) page Count, the last page. Lines: the previous or the last line.</summary>
        Public Function [GoTo](Optional ByVal What As Object = Nothing, Optional ByVal Which As Object = Nothing, Optional ByVal Count As Object = Nothing) As Range
            Dim Yazı As String = Metin()
            Dim Ayraçlar() As Char = {CChar(vbCr), CChar(vbLf), CChar(vbFormFeed)}
            Dim Yön As Integer = If(Which Is Nothing, 1, CInt(Which))
            If What IsNot Nothing AndAlso CInt(What) = WdGoToItem.wdGoToPage Then
                Dim Başlar As List(Of Integer) = SayfaBaşları()
                If Yön = WdGoToDirection.wdGoToLast Then
                    Konum = Başlar(Başlar.Count - 1)
                Else
                    Dim No As Integer = If(Count Is Nothing, 1, CInt(Count))
                    Konum = Başlar(Math.Max(0, Math.Min(No, Başlar.Count) - 1))
                End If
            ElseIf Yön = WdGoToDirection.wdGoToLast Then
                Konum = If(Yazı.Length = 0, 0, Yazı.LastIndexOfAny(Ayraçlar, Yazı.Length - 1) + 1)
            ElseIf Yön = WdGoToDirection.wdGoToPrevious Then
                Dim SatırBaşı As Integer = If(Konum <= 0, 0, Yazı.LastIndexOfAny(Ayraçlar, Math.Min(Konum, Yazı.Length) - 1) + 1)
                Konum = If(SatırBaşı <= 1, 0, Yazı.LastIndexOfAny(Ayraçlar, SatırBaşı - 2) + 1)
            End If
            Return New Range(Me, Konum, Konum)
        End Function

        Public Sub SaveAs(ByVal FileName As Object, Optional ByVal FileFormat As Object = Nothing)
            File.WriteAllText(CStr(FileName), RtfYazıcı.Yaz(Me), Encoding.ASCII)
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            ' SaveChanges is ignored, and nothing is ever saved on close. Word saves, discards or
            ' prompts according to it.
            Application.Documents.Liste.Remove(Me)
            If Application.ActiveDocument Is Me Then Application.ActiveDocument = Nothing
        End Sub

        ''' <summary>Shows the document in a window (what Word does when it is made visible) and saves it,
        ''' standing for the printed copy, on the Desktop as BelgeN.rtf (the first free number).</summary>
        Friend Sub Göster()
            Dim Masaüstü As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Dim No As Integer = 1
            While File.Exists(Path.Combine(Masaüstü, "Belge" & No & ".rtf"))
                No += 1
            End While
            SaveAs(Path.Combine(Masaüstü, "Belge" & No & ".rtf"))
            Dim Pencere As New Form With {.Text = "Belge" & No & ".rtf - Word", .Width = 800, .Height = 600}
            Dim Kutu As New RichTextBox With {.Dock = DockStyle.Fill, .ReadOnly = True, .WordWrap = False}
            Pencere.Controls.Add(Kutu)
            Kutu.Rtf = RtfYazıcı.Yaz(Me)
            Pencere.Show()
            ' Mono's RichTextBox can fail laying out wrapped lines of mixed fonts while its window is
            ' created; wrapping is turned on once the window is there.
            Kutu.WordWrap = True
        End Sub
    End Class

    Public Class Characters
        Private ReadOnly Belge As Document
        Friend Sub New(ByVal Belge As Document)
            Me.Belge = Belge
        End Sub
        ''' <summary>
        ''' Word's Characters.Last covers the final character (the last paragraph mark). This range
        ''' is empty and sits just past the end of the text.
        ''' </summary>
        Public ReadOnly Property Last As Range
            Get
                Dim Uzunluk As Integer = Belge.Metin.Length
                Return New Range(Belge, Uzunluk, Uzunluk)
            End Get
        End Property
    End Class

    ''' <summary>The insertion point; it always stays at the end of the document.</summary>
    Public Class Selection
        Private ReadOnly Belge As Document
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Paragraphs As New Paragraphs
        ''' <summary>
        ''' These borders are never read by RtfYazıcı, so borders set through the selection do not
        ''' appear in the written document, unlike in Word.
        ''' </summary>
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Tables As Tables
        Public ReadOnly Property Sections As Sections
        Private ParagrafBaşı As Boolean = True

        Friend Sub New(ByVal Belge As Document)
            Me.Belge = Belge
            Tables = New Tables(Belge)
            Sections = New Sections(Belge, True)
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Dim Uzunluk As Integer = Belge.Metin.Length
                Return New Range(Belge, Uzunluk, Uzunluk)
            End Get
        End Property

        Public ReadOnly Property InlineShapes As InlineShapes
            Get
                Return Belge.InlineShapes
            End Get
        End Property

        ''' <summary>Adds a run in the current font; a list paragraph gets its number first.</summary>
        Private Sub Ekle(ByVal Yazı As String, ByVal Biçim As Font, Optional ByVal Rgb As Integer? = Nothing)
            If Yazı = "" Then Exit Sub
            If ParagrafBaşı Then
                ParagrafBaşı = False
                Dim Numara As String = Belge.Liste.SıradakiNumara()
                If Numara <> "" Then Ekle(Numara & vbTab, Belge.Liste.SeviyeYazıTipi(Biçim))
            End If
            Dim P As New Parça With {.Metin = Yazı}
            P.BiçimAl(Biçim)
            If Rgb.HasValue Then P.Renk = Rgb.Value
            Belge.Parçalar.Add(P)
        End Sub

        Public Sub TypeText(ByVal Text As String)
            Ekle(If(Text, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbVerticalTab, vbLf), Font)
        End Sub

        Public Sub TypeParagraph()
            Belge.Parçalar.Add(New Parça With {.ParagrafSonu = True, .Hiza = Paragraphs.Alignment,
                               .Önce = Paragraphs.SpaceBefore, .Sonra = Paragraphs.SpaceAfter})
            ParagrafBaşı = True
        End Sub

        Public Sub InsertParagraphAfter()
            TypeParagraph()
        End Sub

        Friend Sub ParagrafıBitir()
            If Not ParagrafBaşı Then TypeParagraph()
        End Sub

        ''' <summary>
        ''' Only line breaks and continuous section breaks are told apart. Any other type, including
        ''' a next-page or odd/even-page section break, is written as a page break (form feed) and
        ''' starts no new section. Word starts a new section for those.
        ''' </summary>
        Public Sub InsertBreak(Optional ByVal Type As Object = Nothing)
            If Type IsNot Nothing AndAlso CInt(Type) = WdBreakType.wdLineBreak Then
                Ekle(vbLf, Font)
            ElseIf Type IsNot Nothing AndAlso CInt(Type) = WdBreakType.wdSectionBreakContinuous Then
                ParagrafıBitir()
                Belge.SonBölüm = New Section
                Belge.Parçalar.Add(New Parça With {.Bölüm = Belge.SonBölüm})
            Else
                Ekle(vbFormFeed, Font)
            End If
        End Sub

        ''' <summary>Pastes the clipboard: RTF keeps its text, fonts and colours; a picture is placed as it is; plain text takes the current font.</summary>
        Public Sub Paste()
            If Clipboard.ContainsText(TextDataFormat.Rtf) Then
                Using Çözücü As New RichTextBox
                    Çözücü.Rtf = AxRichTextLib.MonoRtf.Onar(Clipboard.GetText(TextDataFormat.Rtf))
                    Dim Yazı As String = Çözücü.Text
                    If Yazı.EndsWith(vbLf) Then Yazı = Yazı.Substring(0, Yazı.Length - 1)
                    Dim Baş As Integer = 0
                    For i As Integer = 1 To Yazı.Length
                        Dim Değişti As Boolean = (i = Yazı.Length)
                        If Not Değişti Then
                            Çözücü.Select(Baş, 1)
                            Dim F1 As System.Drawing.Font = Çözücü.SelectionFont, R1 As Color = Çözücü.SelectionColor
                            Çözücü.Select(i, 1)
                            Değişti = Not (Çözücü.SelectionFont.Equals(F1) AndAlso Çözücü.SelectionColor = R1)
                        End If
                        If Değişti Then
                            Çözücü.Select(Baş, 1)
                            Dim Parçası As New Font(Çözücü.SelectionFont)
                            Ekle(Yazı.Substring(Baş, i - Baş), Parçası, ColorTranslator.ToOle(Çözücü.SelectionColor))
                            Baş = i
                        End If
                    Next
                End Using
            ElseIf Clipboard.ContainsImage AndAlso Clipboard.GetImage IsNot Nothing Then
                Dim Resim As Image = Clipboard.GetImage
                Belge.Parçalar.Add(New Parça With {.Resim = Resim})
                Belge.InlineShapes.Liste.Add(New InlineShape With {.Width = Resim.Width * 0.75F, .Height = Resim.Height * 0.75F})
            ElseIf Clipboard.ContainsText Then
                TypeText(Clipboard.GetText)
            End If
        End Sub

        Public Function [GoTo](Optional ByVal What As Object = Nothing, Optional ByVal Which As Object = Nothing, Optional ByVal Count As Object = Nothing) As Range
            Return Belge.GoTo(What, Which, Count)
        End Function
    End Class

    Public Class Font
        Public Property Name As String = "Times New Roman"
        Public Property Size As Single = 12
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property StrikeThrough As Boolean
        Public Property Underline As WdUnderline
        Public Property Color As WdColor = WdColor.wdColorAutomatic

        Public Sub New()
        End Sub

        Friend Sub New(ByVal F As System.Drawing.Font)
            Name = F.Name : Size = F.SizeInPoints : Bold = F.Bold : Italic = F.Italic
            StrikeThrough = F.Strikeout : Underline = If(F.Underline, WdUnderline.wdUnderlineSingle, WdUnderline.wdUnderlineNone)
        End Sub
    End Class

    ''' <summary>Paragraph format (Paragraphs and ParagraphFormat).</summary>
    Public Class Paragraphs
        Public Property Alignment As WdParagraphAlignment
        Public Property SpaceBefore As Single
        Public Property SpaceAfter As Single
    End Class

    Public Class Range
        Private ReadOnly Belge As Document
        Private kendiMetni As String = ""
        Public Property Start As Integer
        Public Property [End] As Integer
        ''' <summary>
        ''' For a range of the document, Font, Paragraphs, Borders and Bold live only in this object
        ''' and never change the document's text, unlike in Word. They are read when saving only for
        ''' a header's or footer's range and, for font and table alignment, for a table cell or
        ''' table range.
        ''' </summary>
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Paragraphs As New Paragraphs
        Public ReadOnly Property Borders As New Borders

        Friend Sub New(Optional ByVal Belge As Document = Nothing, Optional ByVal Start As Integer = 0, Optional ByVal [End] As Integer = 0)
            Me.Belge = Belge
            Me.Start = Start
            Me.End = [End]
        End Sub

        Public ReadOnly Property ParagraphFormat As Paragraphs
            Get
                Return Paragraphs
            End Get
        End Property

        Public ReadOnly Property ListFormat As ListFormat
            Get
                ' One ListFormat is shared by the whole document, so applying a template or
                ' changing the level through any range affects the numbering of paragraphs typed
                ' afterwards, not the range's own paragraphs as in Word.
                Return Belge.Liste
            End Get
        End Property

        Public Property Bold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(ByVal value As Boolean)
                Font.Bold = value
            End Set
        End Property

        ''' <summary>A range of a document gives its part of the text; a cell, header or footer keeps its own.</summary>
        Public Property Text As String
            Get
                ' The text differs from Word's Range.Text in places: a line break reads as vbLf
                ' rather than a vertical tab, and table cells are parted by tabs and rows by vbCr,
                ' instead of Word's end-of-cell marks.
                If Belge Is Nothing Then Return kendiMetni
                Dim Yazı As String = Belge.Metin
                Dim Baş As Integer = Math.Min(Start, Yazı.Length)
                Return Yazı.Substring(Baş, Math.Max(0, Math.Min([End], Yazı.Length) - Baş))
            End Get
            Set(ByVal value As String)
                ' Setting Text only changes what a cell, header, footer or detached range returns.
                ' For a range of the document, the getter keeps reading the document, so the
                ' assignment has no visible effect. Word replaces the range's text.
                kendiMetni = If(value, "")
            End Set
        End Property

        Public Sub Copy()
            ' Only plain text goes to the clipboard, with paragraph ends as line feeds. Word also
            ' copies the formatting. An empty range clears the clipboard instead of copying.
            Dim Yazı As String = Text.Replace(vbCr, vbLf)
            If Yazı = "" Then Clipboard.Clear() Else Clipboard.SetText(Yazı)
        End Sub
    End Class

    Public Class Border
        Public Property Visible As Boolean
        Public Property LineStyle As Integer = 1
        Public Property LineWidth As Integer = 4
    End Class

    Public Class Borders
        Private ReadOnly Kenarlar As New Dictionary(Of Integer, Border)
        Public Property Enable As Boolean
        Public Property Shadow As Boolean
        Public Property OutsideLineWidth As Integer

        Default Public ReadOnly Property Item(ByVal Index As WdBorderType) As Border
            Get
                If Not Kenarlar.ContainsKey(Index) Then Kenarlar(Index) = New Border With {.Visible = Index > WdBorderType.wdBorderDiagonalDown}
                Return Kenarlar(Index)
            End Get
        End Property

        ''' <summary>Whether a border was turned off (or, for a diagonal, on).</summary>
        Friend Function Görünür(ByVal Index As WdBorderType, ByVal Varsayılan As Boolean) As Boolean
            Return If(Kenarlar.ContainsKey(Index), Kenarlar(Index).Visible, Varsayılan)
        End Function
    End Class

    Public Class Shading
        Public Property BackgroundPatternColor As WdColor = WdColor.wdColorAutomatic
    End Class

    Public Class Tables
        Private ReadOnly Belge As Document
        Friend Sub New(ByVal Belge As Document)
            Me.Belge = Belge
        End Sub

        ''' <summary>The table goes to the end of the document (the code always adds it at Characters.Last).</summary>
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Dim Tablo As New Table(NumRows, NumColumns)
            Belge.Seçim.ParagrafıBitir()
            Belge.Parçalar.Add(New Parça With {.Tablo = Tablo})
            Return Tablo
        End Function
    End Class

    Public Class Table
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property Columns As New Columns
        ''' <summary>
        ''' LeftPadding, RightPadding, PreferredWidthType and PreferredWidth are kept but never
        ''' written. Every table is written as wide as the text area, with equal columns and a fixed
        ''' cell gap, whereas Word sizes the table by them.
        ''' </summary>
        Public Property LeftPadding As Single
        Public Property RightPadding As Single
        Public Property PreferredWidthType As WdPreferredWidthType
        Public Property PreferredWidth As Single
        Friend ReadOnly Hücreler(,) As Cell

        Friend Sub New(ByVal Satır As Integer, ByVal Sütun As Integer)
            ReDim Hücreler(Satır - 1, Sütun - 1)
            For i As Integer = 0 To Satır - 1
                For j As Integer = 0 To Sütun - 1
                    Hücreler(i, j) = New Cell
                Next
            Next
        End Sub

        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return Hücreler(Row - 1, Column - 1)
        End Function

        Friend Function Metin() As String
            Dim Sonuç As New StringBuilder
            For i As Integer = 0 To Hücreler.GetUpperBound(0)
                For j As Integer = 0 To Hücreler.GetUpperBound(1)
                    Sonuç.Append(Hücreler(i, j).Range.Text).Append(If(j < Hücreler.GetUpperBound(1), vbTab, vbCr))
                Next
            Next
            Return Sonuç.ToString
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property Shading As New Shading
        Public ReadOnly Property Borders As New Borders
    End Class

    Public Class Columns
        Private ReadOnly Liste As New Dictionary(Of Integer, Column)
        Public Function Item(ByVal Index As Integer) As Column
            If Not Liste.ContainsKey(Index) Then Liste(Index) = New Column
            Return Liste(Index)
        End Function
        Friend Function Kenarlar(ByVal Index As Integer) As Borders
            Return If(Liste.ContainsKey(Index), Liste(Index).Borders, Nothing)
        End Function
    End Class

    Public Class Column
        Public ReadOnly Property Borders As New Borders
    End Class

    Public Class Sections
        Private ReadOnly Belge As Document
        Private ReadOnly SeçimdekiBölüm As Boolean

        Friend Sub New(ByVal Belge As Document, Optional ByVal SeçimdekiBölüm As Boolean = False)
            Me.Belge = Belge
            Me.SeçimdekiBölüm = SeçimdekiBölüm
        End Sub

        ''' <summary>For the selection, the section it is in (the last one); for the document, the first one.</summary>
        Public Function Item(ByVal Index As Integer) As Section
            Return If(SeçimdekiBölüm, Belge.SonBölüm, Belge.İlkBölüm)
        End Function
    End Class

    Public Class Section
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Headers As New HeadersFooters
        Public ReadOnly Property Footers As New HeadersFooters
    End Class

    Public Class PageSetup
        Public Property Orientation As Integer
        Public Property LeftMargin As Single = 72
        Public Property RightMargin As Single = 72
        Public Property TopMargin As Single = 72
        Public Property BottomMargin As Single = 72
        Public Property DifferentFirstPageHeaderFooter As Boolean
        Public ReadOnly Property TextColumns As New TextColumns

        ''' <summary>
        ''' The page size is fixed at A4 in points and swapped for landscape (Orientation 1). Unlike
        ''' Word, PageWidth and PageHeight cannot be set, and no other paper size is possible.
        ''' </summary>
        Public ReadOnly Property PageWidth As Single
            Get
                Return If(Orientation = 1, 841.9F, 595.3F)
            End Get
        End Property

        Public ReadOnly Property PageHeight As Single
            Get
                Return If(Orientation = 1, 595.3F, 841.9F)
            End Get
        End Property
    End Class

    Public Class TextColumns
        Friend Sayı As Integer = 1
        Public Property LineBetween As Boolean
        Public Sub SetCount(ByVal NumColumns As Integer)
            Sayı = Math.Max(1, NumColumns)
        End Sub
    End Class

    Public Class HeadersFooters
        Private ReadOnly Tek As New HeaderFooter
        ''' <summary>One header (or footer) for every page kind.</summary>
        Public Function Item(ByVal Index As Object) As HeaderFooter
            Return Tek
        End Function
    End Class

    Public Class HeaderFooter
        Public ReadOnly Property Range As New Range
        Public ReadOnly Property PageNumbers As New PageNumbers
    End Class

    Public Class PageNumbers
        Friend Var As Boolean, Hiza As Integer, İlkSayfada As Boolean = True
        ''' <summary>
        ''' Word adds a page number object and returns it. Here the call returns Nothing, and a
        ''' second call replaces the first one's alignment and first-page setting, since each header
        ''' or footer holds one page number.
        ''' </summary>
        Public Function Add(Optional ByVal PageNumberAlignment As Object = Nothing, Optional ByVal FirstPage As Object = Nothing) As Object
            Var = True
            Hiza = If(PageNumberAlignment Is Nothing, 2, CInt(PageNumberAlignment))
            İlkSayfada = FirstPage Is Nothing OrElse CBool(FirstPage)
            Return Nothing
        End Function
    End Class

    Public Class ListTemplates
        Private ReadOnly Liste As New List(Of ListTemplate)
        Public Function Add(Optional ByVal OutlineNumbered As Object = Nothing, Optional ByVal Name As Object = Nothing) As ListTemplate
            Dim Taslak As New ListTemplate With {.OutlineNumbered = OutlineNumbered IsNot Nothing AndAlso CBool(OutlineNumbered), .Name = If(Name, "").ToString}
            Liste.Add(Taslak)
            Return Taslak
        End Function

        ''' <summary>By number (from 1) or by name.</summary>
        Public Function Item(ByVal Index As Object) As ListTemplate
            If TypeOf Index Is String Then Return Liste.Find(Function(t) t.Name = CStr(Index))
            Return Liste(CInt(Index) - 1)
        End Function
    End Class

    Public Class ListTemplate
        Public Property OutlineNumbered As Boolean
        Public Property Name As String = ""
        Public ReadOnly Property ListLevels As New ListLevels
    End Class

    Public Class ListLevels
        Private ReadOnly Seviyeler() As ListLevel = Enumerable.Range(1, 9).Select(Function(i) New ListLevel With {.NumberFormat = "%" & i.ToString & "."}).ToArray
        Public Function Item(ByVal Index As Integer) As ListLevel
            Return Seviyeler(Index - 1)
        End Function
    End Class

    Public Class ListLevel
        Public Property StartAt As Integer = 1
        Public Property NumberFormat As String = ""
        Public Property TrailingCharacter As WdTrailingCharacter
        Public Property Alignment As WdListLevelAlignment
        Public Property NumberStyle As Integer
        ''' <summary>
        ''' NumberPosition, TextPosition, TabPosition, Alignment and TrailingCharacter are stored
        ''' but never used. Each number is followed by a tab and written without an indent, whereas
        ''' Word indents list paragraphs by these settings.
        ''' </summary>
        Public Property NumberPosition As Single
        Public Property TextPosition As Single
        Public Property TabPosition As Single
        Public ReadOnly Property Font As New Font With {.Name = ""}
    End Class

    ''' <summary>The list numbering of the document: the applied template, the level and the counters.</summary>
    Public Class ListFormat
        Private ReadOnly Belge As Document
        Private Taslak As ListTemplate
        Private ReadOnly Sayaçlar(9) As Integer
        Private Seviye As Integer = 1

        Friend Sub New(ByVal Belge As Document)
            Me.Belge = Belge
        End Sub

        Public Sub ApplyListTemplate(ByVal ListTemplate As ListTemplate, Optional ByVal ContinuePreviousList As Object = Nothing,
                                     Optional ByVal ApplyTo As Object = Nothing, Optional ByVal DefaultListBehavior As Object = Nothing)
            ' ContinuePreviousList, ApplyTo and DefaultListBehavior are ignored, and every level's
            ' counter restarts at its StartAt. In Word, ContinuePreviousList set to True carries
            ' on the earlier numbering. The template numbers only paragraphs started after this
            ' call.
            Taslak = ListTemplate
            Seviye = 1
            For i As Integer = 1 To 9
                Sayaçlar(i) = Taslak.ListLevels.Item(i).StartAt - 1
            Next
        End Sub

        Public Sub RemoveNumbers(Optional ByVal NumberType As Object = Nothing)
            Taslak = Nothing
        End Sub

        Public Sub ListIndent()
            Seviye = Math.Min(9, Seviye + 1)
        End Sub

        Public Sub ListOutdent()
            Seviye = Math.Max(1, Seviye - 1)
        End Sub

        Public Property ListLevelNumber As Integer
            Get
                Return Seviye
            End Get
            Set(ByVal value As Integer)
                Seviye = Math.Max(1, Math.Min(9, value))
            End Set
        End Property

        ''' <summary>The number of a new paragraph at the current level, e.g. "3)" or "b)"; empty outside a list.</summary>
        Friend Function SıradakiNumara() As String
            If Taslak Is Nothing Then Return ""
            Sayaçlar(Seviye) += 1
            For i As Integer = Seviye + 1 To 9
                Sayaçlar(i) = Taslak.ListLevels.Item(i).StartAt - 1
            Next
            Dim Numara As String = Taslak.ListLevels.Item(Seviye).NumberFormat
            For i As Integer = 1 To 9
                Numara = Numara.Replace("%" & i.ToString, Biçimle(Sayaçlar(i), Taslak.ListLevels.Item(i).NumberStyle))
            Next
            Return Numara
        End Function

        Friend Function SeviyeYazıTipi(ByVal Varsayılan As Font) As Font
            Dim F As Font = Taslak.ListLevels.Item(Seviye).Font
            Return If(F.Name = "", Varsayılan, F)
        End Function

        ''' <summary>Word's number styles: 0 arabic, 1/2 upper/lower roman, 3/4 upper/lower letter, 23 bullet, 255 none.</summary>
        Private Shared Function Biçimle(ByVal Sayı As Integer, ByVal Stil As Integer) As String
            Select Case Stil
                Case 1, 2
                    Dim Romen As String = ""
                    Dim Değerler() As Integer = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}
                    Dim Harfler() As String = {"M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I"}
                    For i As Integer = 0 To Değerler.Length - 1
                        While Sayı >= Değerler(i)
                            Romen &= Harfler(i) : Sayı -= Değerler(i)
                        End While
                    Next
                    Return If(Stil = 1, Romen, Romen.ToLowerInvariant)
                Case 3, 4
                    Dim Harf As String = If(Sayı < 1, "", New String(ChrW(64 + ((Sayı - 1) Mod 26) + 1), (Sayı - 1) \ 26 + 1))
                    Return If(Stil = 3, Harf, Harf.ToLowerInvariant)
                Case 23
                    Return ChrW(&H2022)
                Case 255
                    Return ""
                Case Else
                    Return Sayı.ToString
            End Select
        End Function
    End Class

    Public Class InlineShapes
        Friend ReadOnly Liste As New List(Of InlineShape)
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Public Function Item(ByVal Index As Integer) As InlineShape
            Return Liste(Index - 1)
        End Function
        ''' <summary>Counts the picture and takes its size; the picture itself is not placed in the text.</summary>
        Public Function AddPicture(ByVal FileName As String, Optional ByVal LinkToFile As Object = Nothing,
                                   Optional ByVal SaveWithDocument As Object = Nothing, Optional ByVal Range As Object = Nothing) As InlineShape
            Dim Şekil As New InlineShape
            Using Resim As Image = Image.FromFile(FileName)
                Şekil.Width = Resim.Width * 0.75F
                Şekil.Height = Resim.Height * 0.75F
            End Using
            Liste.Add(Şekil)
            Return Şekil
        End Function
    End Class

    Public Class InlineShape
        Public Property Width As Single
        Public Property Height As Single
        ''' <summary>
        ''' Word turns the inline shape into a floating shape in the document. Here a new,
        ''' unattached Shape is returned, so its position and wrapping are never written, and the
        ''' inline shape stays in InlineShapes.
        ''' </summary>
        Public Function ConvertToShape() As Shape
            Return New Shape With {.Width = Width, .Height = Height}
        End Function
    End Class

    Public Class Shape
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property WrapFormat As New WrapFormat
    End Class

    Public Class WrapFormat
        Public Property Type As WdWrapType
        Public Property Side As WdWrapSideType
    End Class

    ''' <summary>Writes a document as RTF: fonts and colours tables, page setup, header and footer, sections with columns, paragraphs, tables, pictures.</summary>
    Friend Class RtfYazıcı
        Private ReadOnly Yazı As New StringBuilder
        Private ReadOnly YazıTipleri As New List(Of String)
        Private ReadOnly Renkler As New List(Of Integer)

        Friend Shared Function Yaz(ByVal Belge As Document) As String
            Return New RtfYazıcı().Oluştur(Belge)
        End Function

        Private Function YazıTipiNo(ByVal Ad As String) As Integer
            If String.IsNullOrEmpty(Ad) Then Ad = "Times New Roman"
            If Not YazıTipleri.Contains(Ad) Then YazıTipleri.Add(Ad)
            Return YazıTipleri.IndexOf(Ad)
        End Function

        ''' <summary>Colour table index; 0 is "automatic".</summary>
        Private Function RenkNo(ByVal Bgr As Integer) As Integer
            If Bgr < 0 Then Return 0
            If Not Renkler.Contains(Bgr) Then Renkler.Add(Bgr)
            Return Renkler.IndexOf(Bgr) + 1
        End Function

        Private Shared Function Kaçır(ByVal Metin As String) As String
            Dim Sonuç As New StringBuilder
            For Each c As Char In Metin
                Select Case c
                    Case "\"c, "{"c, "}"c : Sonuç.Append("\"c).Append(c)
                    Case CChar(vbTab) : Sonuç.Append("\tab ")
                    Case CChar(vbLf) : Sonuç.Append("\line ")
                    Case CChar(vbFormFeed) : Sonuç.Append("\page ")
                    Case Else
                        If AscW(c) < 128 Then Sonuç.Append(c) Else Sonuç.Append("\u" & CShort(AscW(c) - If(AscW(c) > 32767, 65536, 0)).ToString & "?")
                End Select
            Next
            Return Sonuç.ToString
        End Function

        Private Function Biçim(ByVal P As Parça) As String
            Return "\f" & YazıTipiNo(P.Ad) & "\fs" & CInt(P.Boyut * 2) & If(P.Kalın, "\b", "\b0") & If(P.Eğik, "\i", "\i0") &
                   If(P.AltÇizgili, "\ul", "\ulnone") & If(P.Çizili, "\strike", "\strike0") & "\cf" & RenkNo(P.Renk) & " "
        End Function

        Private Shared Function Hiza(ByVal Değer As Integer) As String
            Return Choose(Math.Max(0, Math.Min(3, Değer)) + 1, "\ql", "\qc", "\qr", "\qj").ToString
        End Function

        Private Shared Function Bölüm(ByVal B As Section) As String
            Return "\cols" & B.PageSetup.TextColumns.Sayı & If(B.PageSetup.TextColumns.LineBetween, "\linebetcol", "") & " "
        End Function

        Private Function ÜstAlt(ByVal Tür As String, ByVal Bilgi As HeaderFooter) As String
            If Bilgi.Range.Text = "" And Not Bilgi.PageNumbers.Var Then Return ""
            Dim F As Font = Bilgi.Range.Font
            Dim Sonuç As String = "{\" & Tür & "\pard" & Hiza(Bilgi.Range.Paragraphs.Alignment) & If(Bilgi.Range.Borders.Enable, "\box\brdrs", "") &
                "\f" & YazıTipiNo(F.Name) & "\fs" & CInt(F.Size * 2) & If(F.Bold, "\b", "") & If(F.Italic, "\i", "") & " " & Kaçır(Bilgi.Range.Text) & "\par"
            If Bilgi.Range.Text = "" Then Sonuç = "{\" & Tür
            If Bilgi.PageNumbers.Var Then Sonuç &= "\pard" & Hiza(Bilgi.PageNumbers.Hiza) & "{\field{\*\fldinst PAGE}{\fldrslt 1}}\par"
            Return Sonuç & "}"
        End Function

        Private Sub TabloYaz(ByVal T As Table, ByVal Genişlik As Integer)
            Dim Satırlar As Integer = T.Hücreler.GetUpperBound(0), Sütunlar As Integer = T.Hücreler.GetUpperBound(1)
            For i As Integer = 0 To Satırlar
                Yazı.Append("\trowd\trgaph30")
                For j As Integer = 0 To Sütunlar
                    Dim H As Cell = T.Hücreler(i, j)
                    Dim Kolon As Borders = T.Columns.Kenarlar(j + 1)
                    For Each Kenar In {New With {.No = WdBorderType.wdBorderTop, .Rtf = "t"}, New With {.No = WdBorderType.wdBorderLeft, .Rtf = "l"},
                                       New With {.No = WdBorderType.wdBorderBottom, .Rtf = "b"}, New With {.No = WdBorderType.wdBorderRight, .Rtf = "r"}}
                        Dim Var As Boolean = T.Borders.Enable AndAlso (Kolon Is Nothing OrElse (Kolon.Görünür(Kenar.No, True) AndAlso
                                             (Kenar.No = WdBorderType.wdBorderLeft OrElse Kenar.No = WdBorderType.wdBorderRight OrElse Kolon.Görünür(WdBorderType.wdBorderHorizontal, True))))
                        If Var Then Yazı.Append("\clbrdr" & Kenar.Rtf & "\brdrs\brdrw10")
                    Next
                    If H.Borders.Görünür(WdBorderType.wdBorderDiagonalDown, False) Then Yazı.Append("\cldgll\brdrs\brdrw" & H.Borders(WdBorderType.wdBorderDiagonalDown).LineWidth * 5)
                    If H.Borders.Görünür(WdBorderType.wdBorderDiagonalUp, False) Then Yazı.Append("\cldglu\brdrs\brdrw" & H.Borders(WdBorderType.wdBorderDiagonalUp).LineWidth * 5)
                    If H.Shading.BackgroundPatternColor >= 0 Then Yazı.Append("\clcbpat" & RenkNo(H.Shading.BackgroundPatternColor))
                    Yazı.Append("\cellx" & (Genişlik * (j + 1) \ (Sütunlar + 1)).ToString)
                Next
                For j As Integer = 0 To Sütunlar
                    Dim R As Range = T.Hücreler(i, j).Range
                    Yazı.Append("\pard\intbl" & Hiza(T.Range.ParagraphFormat.Alignment) & "{\f" & YazıTipiNo(R.Font.Name) & "\fs" & CInt(R.Font.Size * 2) &
                                If(R.Font.Bold, "\b", "") & " " & Kaçır(R.Text) & "}\cell ")
                Next
                Yazı.Append("\row" & vbCrLf)
            Next
            Yazı.Append("\pard ")
        End Sub

        Private Function Oluştur(ByVal Belge As Document) As String
            Dim Sayfa As PageSetup = Belge.PageSetup
            Dim Bilgi As Section = Belge.İlkBölüm
            Dim Genişlik As Integer = CInt((Sayfa.PageWidth - Sayfa.LeftMargin - Sayfa.RightMargin) * 20)
            Yazı.Append("\paperw" & CInt(Sayfa.PageWidth * 20) & "\paperh" & CInt(Sayfa.PageHeight * 20) & If(Sayfa.Orientation = 1, "\landscape", "") &
                        "\margl" & CInt(Sayfa.LeftMargin * 20) & "\margr" & CInt(Sayfa.RightMargin * 20) &
                        "\margt" & CInt(Sayfa.TopMargin * 20) & "\margb" & CInt(Sayfa.BottomMargin * 20) & vbCrLf)
            Yazı.Append("\sectd\sbknone" & If(Sayfa.DifferentFirstPageHeaderFooter OrElse Not Bilgi.Footers.Item(1).PageNumbers.İlkSayfada OrElse
                        Not Bilgi.Headers.Item(1).PageNumbers.İlkSayfada, "\titlepg", "") & Bölüm(Bilgi))
            Yazı.Append(ÜstAlt("header", Bilgi.Headers.Item(1)) & ÜstAlt("footer", Bilgi.Footers.Item(1)) & vbCrLf)
            Dim Paragraf As New StringBuilder
            For Each P As Parça In Belge.Parçalar.Concat({New Parça With {.ParagrafSonu = True, .Hiza = Belge.Seçim.Paragraphs.Alignment}})
                If P.ParagrafSonu Then
                    Yazı.Append("\pard" & Hiza(P.Hiza) & "\sb" & CInt(P.Önce * 20) & "\sa" & CInt(P.Sonra * 20) & " " & Paragraf.ToString & "\par" & vbCrLf)
                    Paragraf.Clear()
                ElseIf P.Bölüm IsNot Nothing Then
                    Yazı.Append("\sect\sectd\sbknone" & Bölüm(P.Bölüm) & vbCrLf)
                ElseIf P.Tablo IsNot Nothing Then
                    TabloYaz(P.Tablo, Genişlik)
                ElseIf P.Resim IsNot Nothing Then
                    Using Akış As New MemoryStream
                        P.Resim.Save(Akış, Imaging.ImageFormat.Png)
                        Paragraf.Append("{\pict\pngblip\picw" & P.Resim.Width & "\pich" & P.Resim.Height & " " &
                                        BitConverter.ToString(Akış.ToArray).Replace("-", "") & "}")
                    End Using
                Else
                    Paragraf.Append("{" & Biçim(P) & Kaçır(P.Metin) & "}")
                End If
            Next
            Dim Baş As New StringBuilder("{\rtf1\ansi\ansicpg1254\deff0{\fonttbl")
            For i As Integer = 0 To YazıTipleri.Count - 1
                Baş.Append("{\f" & i & "\fnil " & Kaçır(YazıTipleri(i)) & ";}")
            Next
            Baş.Append("}{\colortbl;")
            For Each Bgr As Integer In Renkler
                Baş.Append("\red" & (Bgr And &HFF) & "\green" & ((Bgr >> 8) And &HFF) & "\blue" & ((Bgr >> 16) And &HFF) & ";")
            Next
            Return Baş.Append("}" & vbCrLf).Append(Yazı).Append("}").ToString
        End Function
    End Class

End Namespace
