' Saves single edited fields of the current question record and converts stored rich-text streams
' back into RTF strings. VeriKaydet maps a field key to a stored column name and a value, using
' Soru.id as the record key, and picks one of three save routines by value kind. MemoridenRtfye
' turns a MemoryStream into an RTF string by loading it through a temporary RichTextBox. The
' drop-target click handler calls Bebek.SayfaTazele first and then Gonder.Kitaba.
Partial Public Class UC_SoruTaslak
    Inherits UserControl

    ''' <summary>
    ''' Nesne is the field key. It is matched exactly against the Case labels. A key with no
    ''' matching label saves nothing and raises no error.
    ''' </summary>
    Public Sub VeriKaydet(ByVal Nesne As String)
        ' Not applies only to B.ProgramYükleniyor, so saving happens only when that flag is False
        ' and B.ProgramYüklendi is True. And does not short-circuit, so both flags are read every
        ' time.
        If Not B.ProgramYükleniyor And B.ProgramYüklendi Then
            ' Column names do not always match the keys. For example, "TipAltKonu" writes column
            ' "AltKonu" and "TipSeçenekK" writes "KlasikCevap". Some values also come from fields
            ' with other names, such as TipIsaretKalp for "TipCozuldu" and Yer for "TipYer".
            Select Case Nesne
                Case "TipAltKonu"
                    ' Text values pass through CumleDuzelt before DegisenVeriyiKaydetStr. Non-text
                    ' values such as TipSinif go to DegisenVeriyiKaydet unchanged.
                    DegisenVeriyiKaydetStr(Soru.id, "AltKonu", CumleDuzelt(Soru.AltKonu))
                Case "TipSinif"
                    DegisenVeriyiKaydet(Soru.id, "TipSinif", TipSinif)
                Case "TipUpdate"
                    DegisenVeriyiKaydet(Soru.id, "TipUpdate", TipUpdate)
                Case "TipYer"
                    DegisenVeriyiKaydet(Soru.id, "TipYer", Yer)
                Case "TipZorluk"
                    DegisenVeriyiKaydet(Soru.id, "TipZorluk", TipZorluk)
                Case "TipEtiket"
                    DegisenVeriyiKaydetStr(Soru.id, "TipEtiket", CumleDuzelt(TipEtiket))
                Case "TipCozuldu"
                    DegisenVeriyiKaydet(Soru.id, "TipCozuldu", TipIsaretKalp)
                Case "TipOnemli"
                    DegisenVeriyiKaydet(Soru.id, "TipOnemli", TipOnemli)
                Case "TipBayrak"
                    DegisenVeriyiKaydet(Soru.id, "TipBayrak", TipBayrak)
                Case "TipCevap"
                    DegisenVeriyiKaydet(Soru.id, "TipCevap", TipCevapŞekli)
                Case "TipDogruCevap"
                    DegisenVeriyiKaydet(Soru.id, "TipDogruCevap", TipCevapDoğru)
                Case "TipVerilenCevap"
                    DegisenVeriyiKaydet(Soru.id, "TipVerilenCevap", TipCevapVerilen)
                Case "TipBenimKlasorum"
                    DegisenVeriyiKaydet(Soru.id, "TipBenimKlasorum", IsaretleKlasorum)
                Case "TipKullaniciEkledi"
                    DegisenVeriyiKaydet(Soru.id, "TipKullaniciEkledi", TipKullaniciEkledi)
                Case "TipYazdir"
                    DegisenVeriyiKaydet(Soru.id, "TipYazdir", IsaretleYazdir)
                Case "TipNotEklenen"
                    DegisenVeriyiKaydetStr(Soru.id, "TipNotEklenen", CumleDuzelt(TipIpucu))
                Case "TipVarsayilanPuan"
                    DegisenVeriyiKaydet(Soru.id, "TipVarsayilanPuan", TipVarsayilanPuan)
                Case "TipGeriBildirimOzel"
                    DegisenVeriyiKaydet(Soru.id, "TipGeriBildirimOzel", TipGeriBildirimOZel)
                Case "TipGeriBildirimD"
                    DegisenVeriyiKaydetStr(Soru.id, "TipGeriBildirimD", CumleDuzelt(TipGeriBildirimD))
                Case "TipGeriBildirimY"
                    DegisenVeriyiKaydetStr(Soru.id, "TipGeriBildirimY", CumleDuzelt(TipGeriBildirimY))
                Case "TipSoru"
                    ' The question body and options A to H, plus the classic-answer fields, all go
                    ' through CumleDuzelt, just like the other text fields above.
                    DegisenVeriyiKaydetStr(Soru.id, "Soru", CumleDuzelt(Soru.SoruYalniz))
                Case "TipSeçenekA"
                    DegisenVeriyiKaydetStr(Soru.id, "A", CumleDuzelt(Soru.Secenek.A))
                Case "TipSeçenekB"
                    DegisenVeriyiKaydetStr(Soru.id, "B", CumleDuzelt(Soru.Secenek.B))
                Case "TipSeçenekC"
                    DegisenVeriyiKaydetStr(Soru.id, "C", CumleDuzelt(Soru.Secenek.C))
                Case "TipSeçenekD"
                    DegisenVeriyiKaydetStr(Soru.id, "D", CumleDuzelt(Soru.Secenek.D))
                Case "TipSeçenekE"
                    DegisenVeriyiKaydetStr(Soru.id, "E", CumleDuzelt(Soru.Secenek.E))
                Case "TipSeçenekF"
                    DegisenVeriyiKaydetStr(Soru.id, "F", CumleDuzelt(Soru.Secenek.F))
                Case "TipSeçenekG"
                    DegisenVeriyiKaydetStr(Soru.id, "G", CumleDuzelt(Soru.Secenek.G))
                Case "TipSeçenekH"
                    DegisenVeriyiKaydetStr(Soru.id, "H", CumleDuzelt(Soru.Secenek.H))
                Case "TipSeçenekK"
                    DegisenVeriyiKaydetStr(Soru.id, "KlasikCevap", CumleDuzelt(Soru.Secenek.Klasik))
                Case "TipSeçenekKCevapVerilen"
                    DegisenVeriyiKaydetStr(Soru.id, "KlasikCevapVerilen", CumleDuzelt(Soru.Secenek.KlasikCevapVerilen))
                Case "TipSoru2"
                    ' Each key ending in "2" saves its value as-is through DegisenVeriyiKaydetObj,
                    ' with no CumleDuzelt step. Its column name also ends in "2".
                    DegisenVeriyiKaydetObj(Soru.id, "Soru2", Soru.SoruYalniz2)
                Case "TipSeçenekA2"
                    DegisenVeriyiKaydetObj(Soru.id, "A2", Soru.Secenek.A2)
                Case "TipSeçenekB2"
                    DegisenVeriyiKaydetObj(Soru.id, "B2", Soru.Secenek.B2)
                Case "TipSeçenekC2"
                    DegisenVeriyiKaydetObj(Soru.id, "C2", Soru.Secenek.C2)
                Case "TipSeçenekD2"
                    DegisenVeriyiKaydetObj(Soru.id, "D2", Soru.Secenek.D2)
                Case "TipSeçenekE2"
                    DegisenVeriyiKaydetObj(Soru.id, "E2", Soru.Secenek.E2)
                Case "TipSeçenekF2"
                    DegisenVeriyiKaydetObj(Soru.id, "F2", Soru.Secenek.F2)
                Case "TipSeçenekG2"
                    DegisenVeriyiKaydetObj(Soru.id, "G2", Soru.Secenek.G2)
                Case "TipSeçenekH2"
                    DegisenVeriyiKaydetObj(Soru.id, "H2", Soru.Secenek.H2)
                Case "TipSeçenekK2"
                    DegisenVeriyiKaydetObj(Soru.id, "KlasikCevap2", Soru.Secenek.Klasik2)
                Case "TipSeçenekKCevapVerilen2"
                    DegisenVeriyiKaydetObj(Soru.id, "KlasikCevapVerilen2", Soru.Secenek.KlasikCevapVerilen2)
                Case "KimlikNo"
                    DegisenVeriyiKaydetStr(Soru.id, "KimlikNo", CumleDuzelt(KimlikNo))
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns the RTF of the stream's content. Any stream of length 0 or 1 yields the RTF of an
    ''' empty box.
    ''' </summary>
    Public Function MemoridenRtfye(ByVal Veri As System.IO.MemoryStream) As String
        Dim Geçici As New System.Windows.Forms.RichTextBox
        ' A stream of length 0 or 1 is not loaded. It is treated as empty, so a 1-byte stream
        ' gives the same result as a 0-byte one.
        If Veri.Length > 1 Then
            ' LoadFile reads from the stream's current position. Rewinding to 0 means a stream
            ' left at its end after writing still loads fully instead of loading nothing.
            Veri.Position = 0
            Geçici.LoadFile(Veri, System.Windows.Forms.RichTextBoxStreamType.RichText)
        Else
            ' Setting the text to empty keeps the returned Rtf as a valid RTF document, not an
            ' empty string.
            Geçici.Text = ""
        End If
        ' Reading Rtf gives the control's content in RTF form. This happens after either branch,
        ' so the function always returns a value.
        Dim Cevap As String = Geçici.Rtf
        Return Cevap
    End Function
    Private Sub AltSuruklemeHedefi_Click(sender As Object, e As EventArgs) Handles AltSuruklemeHedefi.Click
        Bebek.SayfaTazele()
        ' This runs after SayfaTazele, so Gonder.Kitaba receives Gonder.KitapAdresi and
        ' Gonder.AdKonu as they stand after the refresh, with True as the third argument.
        Gonder.Kitaba(Gonder.KitapAdresi, Gonder.AdKonu, True)
    End Sub

End Class
