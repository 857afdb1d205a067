' Stand-in for PDFBox for .NET (org.pdfbox.pdmodel.PDDocument, org.pdfbox.util.PDFTextStripper):
' hands on to PdfPig for reading the PDF and extracting each page's text.
Imports System.Text
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor

Namespace Global.org.pdfbox.pdmodel

    Public Class PDDocument
        Friend ReadOnly Belge As PdfDocument

        Private Sub New(ByVal Belge As PdfDocument)
            Me.Belge = Belge
        End Sub

        Public Shared Function load(ByVal Adres As String) As PDDocument
            Return New PDDocument(PdfDocument.Open(Adres))
        End Function

        Public Function getNumberOfPages() As Integer
            Return Belge.NumberOfPages
        End Function

        Public Sub close()
            Belge.Dispose()
        End Sub
    End Class

End Namespace

Namespace Global.org.pdfbox.util

    ''' <summary>Text of the pages from startPage to endPage, each page followed by the page separator.</summary>
    Public Class PDFTextStripper
        Private Başlangıç As Integer = 1
        Private Bitiş As Integer = Integer.MaxValue
        Private Ayraç As String = Environment.NewLine

        Public Sub setStartPage(ByVal Sayfa As Integer)
            Başlangıç = Sayfa
        End Sub

        Public Sub setEndPage(ByVal Sayfa As Integer)
            Bitiş = Sayfa
        End Sub

        Public Sub setPageSeparator(ByVal Ayraç As String)
            Me.Ayraç = Ayraç
        End Sub

        Public Function getText(ByVal Belge As pdmodel.PDDocument) As String
            Dim Sonuç As New StringBuilder
            For No As Integer = Math.Max(1, Başlangıç) To Math.Min(Bitiş, Belge.getNumberOfPages)
                Sonuç.Append(ContentOrderTextExtractor.GetText(Belge.Belge.GetPage(No))).Append(Ayraç)
            Next
            Return Sonuç.ToString
        End Function
    End Class

End Namespace
