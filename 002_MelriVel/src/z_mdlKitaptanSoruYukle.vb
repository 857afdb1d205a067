' Loads the text of a Word or PDF book into rich-text boxes on the question forms and counts a
' book's pages. Page ranges come from the shared TarananKitap object, so its question and answer
' page fields must be set before any loader is called. The Word loader also stores a character
' offset for the start page in TarananKitap.TaramaBaşlangıçNoktası, while the question PDF loader
' resets it to zero. Each loader returns True on success and False when the file is missing or any
' step throws; the page counter returns -1 in those cases.
Imports System.Threading
Imports org.pdfbox


Module z_mdlKitaptanSoruYukle


    Public Function DocKitabıTempeYükle(ByVal Adres As String) As Boolean
        Dim sonuc As Boolean = False
        Try
            If System.IO.File.Exists(Adres) Then
                Dim P As Word.Document
                ' The box is cleared and repainted before the slow Word load, and Sleep(0) yields
                ' the thread so other work can run first.
                frmEkleSoru.TempRich.Text = ""
                frmEkleSoru.Refresh()
                Threading.Thread.Sleep(0)
                GeçiciMesaj.Göster("", 300)
                Threading.Thread.Sleep(0)

                Dim w As New Word.ApplicationClass
                P = w.Documents.Open(Adres)

                Dim R As Word.Range
                Dim TarananKitap1 As Integer
                Dim TarananKitap2 As Integer

                ' An absolute page GoTo returns a range at the top of that page, so its Start is a
                ' character offset from the document start.
                R = P.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToAbsolute, TarananKitap.SayfaNoBaşlangıç)
                TarananKitap1 = R.Start
                TarananKitap.TaramaBaşlangıçNoktası = TarananKitap1
                ' A non-zero offset is pulled back by 10 characters, for example 500 becomes 490,
                ' while an offset of 0 stays 0.
                If TarananKitap.TaramaBaşlangıçNoktası <> 0 Then TarananKitap.TaramaBaşlangıçNoktası = TarananKitap.TaramaBaşlangıçNoktası - 10


                R = P.GoTo(Word.WdGoToItem.wdGoToPage, Word.WdGoToDirection.wdGoToAbsolute, TarananKitap.SayfaNoBitiş)
                ' This GoTo moves back one line, and its Start becomes the end of the copied text.
                R = P.GoTo(Word.WdGoToItem.wdGoToLine, Word.WdGoToDirection.wdGoToPrevious)
                TarananKitap2 = R.Start

                ' The range starts at 0, not at the stored start offset, so everything from the
                ' document start up to TarananKitap2 is copied. Copying goes through the clipboard
                ' and replaces whatever it held, and pasting keeps the Word formatting.
                R = P.Range(0, TarananKitap2)
                R.Copy()
                frmEkleSoru.TempRich.Clear()
                frmEkleSoru.TempRich.Paste()

                P.Close()

                GeçiciMesaj.Göster("", 2)
                sonuc = True
            End If
        Catch ex As Exception
            sonuc = False
        End Try
        Return sonuc

    End Function

    Public Function pdfKitabıTempeYükle(ByVal Adres As String) As Boolean
        Dim sonuc As Boolean = False
        Try
            If System.IO.File.Exists(Adres) Then

                Dim Kitap As pdmodel.PDDocument
                Dim pdf As util.PDFTextStripper
                frmEkleSoru.TempRich.Text = ""
                frmEkleSoru.Refresh()
                Threading.Thread.Sleep(0)
                GeçiciMesaj.Göster("", 300)
                Threading.Thread.Sleep(0)


                ' PDF text is taken from the start page onward, so there is no leading text to
                ' skip and the offset is zero.
                TarananKitap.TaramaBaşlangıçNoktası = 0

                Kitap = pdmodel.PDDocument.load(Adres)
                pdf = New util.PDFTextStripper()
                pdf.setStartPage(TarananKitap.SayfaNoBaşlangıç)
                pdf.setEndPage(TarananKitap.SayfaNoBitiş)
                ' This long run of # characters is placed between pages in the extracted text,
                ' marking page boundaries inside TempRich.
                pdf.setPageSeparator("########################################################################################################################################################################")
                frmEkleSoru.TempRich.Text = pdf.getText(Kitap)
                Kitap.close()


                GeçiciMesaj.Göster("", 2)
                sonuc = True
            End If
        Catch ex As Exception
            sonuc = False
        End Try
        Return sonuc
    End Function

    Public Function pdfKitabıTempCevabaYükle(ByVal Adres As String) As Boolean
        Dim sonuc As Boolean = False
        Try
            If System.IO.File.Exists(Adres) Then

                Dim Kitap As pdmodel.PDDocument
                Dim pdf As util.PDFTextStripper
                frmPdfDocKitaptanSoruAl2.TempCevap.Text = ""
                Threading.Thread.Sleep(0)
                GeçiciMesaj.Göster("", 300)
                Threading.Thread.Sleep(0)


                Kitap = pdmodel.PDDocument.load(Adres)
                pdf = New util.PDFTextStripper()
                ' The answer range uses separate fields, and no separator is set here, so the
                ' stripper's default is used between pages.
                pdf.setStartPage(TarananKitap.CevapSayfaNoBaşlangıç)
                pdf.setEndPage(TarananKitap.CevapSayfaNoBitiş)
                frmPdfDocKitaptanSoruAl2.TempCevap.Text = pdf.getText(Kitap)
                Kitap.close()


                GeçiciMesaj.Göster("", 300)
                sonuc = True
            End If
        Catch ex As Exception
            sonuc = False
        End Try
        Return sonuc
    End Function

    Public Function KitabınSayfaSayısınıGetir(ByVal Adres As String) As Integer
        Dim sonuc As Integer = -1
        Try
            If System.IO.File.Exists(Adres) Then
                Threading.Thread.Sleep(0)
                Dim Uzantı As String
                ' The extension is lowercased so ".PDF" or ".Doc" still match; any other extension
                ' leaves the result at -1.
                Uzantı = My.Computer.FileSystem.GetFileInfo(Adres).Extension.ToLower
                Select Case Uzantı
                    Case ".doc"
                        Dim mDoc As Word.Document
                        Dim w As New Word.ApplicationClass
                        mDoc = w.Documents.Open(Adres)
                        Dim SayfaSayisi As Word.WdStatistic
                        SayfaSayisi = Word.WdStatistic.wdStatisticPages
                        sonuc = mDoc.ComputeStatistics(SayfaSayisi)
                        mDoc.Close()
                        mDoc = Nothing

                    Case ".pdf"
                        Dim PMON As pdmodel.PDDocument
                        PMON = pdmodel.PDDocument.load(Adres)
                        sonuc = PMON.getNumberOfPages
                        PMON.close()

                End Select
            End If

        Catch ex As Exception
            ' If the error happens after the count is assigned, for example while closing, the
            ' count is still returned. DoEvents lets the message appear.
            GeçiciMesaj.Göster(Err.Description, 2)
            My.Application.DoEvents()
        End Try
        Return sonuc
    End Function

End Module
