' Offers fixed choice lists to property editors such as PropertyGrid, and translates each choice
' between its display text and a compact Byte code. Each StringConverter subclass keeps one string
' array. GetStandardValues hands that array to the editor, and the Supported and Exclusive
' overrides returning True limit the property to those entries. ÇevirSayıya maps a chosen text to
' its code and ÇevirCümleye maps a stored code back to text, falling back to a fixed entry for
' unknown codes. The last class exposes two numeric settings as one expandable row whose text form
' is "start;indent", with the values themselves kept in Yazdır.
Imports System.ComponentModel
''' <summary>
''' A two-choice converter whose codes are the array positions, 0 and 1.
''' </summary>
Public Class clsKağıtDurumu
    Inherits StringConverter
    ''' <summary>
    ''' The field initializer reads Dil each time a converter instance is constructed, so an
    ''' instance keeps the texts it saw then. Each entry's index is the code ÇevirSayıya returns for
    ''' it.
    ''' </summary>
    Private _Hizalar() As String = {Dil.KağıtDurumu_Dikey, Dil.KağıtDurumu_Yatay}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        ' The array is passed as the list, so the drop-down order is the index order, with the
        ' Dikey text first.
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    ''' <summary>
    ''' Without True here the editor would not ask for the list at all.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' True makes the list exclusive, so the editor offers a pick list rather than a free text box.
    ''' </summary>
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Matching is exact equality with an array entry, and the first matching Case wins if two
    ''' entries are equal. Text matching neither entry reaches End Function with no Return and
    ''' yields 0, the default Byte. That is the same code as the first entry.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Starts from entry 1, so any code other than 0 or 1 comes back as the second text. For
    ''' example, 7 shows as entry 1 and is stored as 1 when it is picked again.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' The same two-slot pattern as clsKağıtDurumu, with its own texts.
''' </summary>
Public Class clsAlttaUstteDurumu
    Inherits StringConverter
    ''' <summary>
    ''' Order is meaningful: entry 0 is code 0 and entry 1 is code 1. Swapping them would flip the
    ''' meaning of every code already stored.
    ''' </summary>
    Private _Hizalar() As String = {Dil.Allta, Dil.Üstte}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text falls through and returns 0.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Codes above 1 fall back to entry 1, not entry 0.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' Unlike the other converters, the codes here are not the array positions. The two Select blocks
''' hold the real mapping.
''' </summary>
Public Class clsNumaraStili
    Inherits StringConverter
    ''' <summary>
    ''' The first entry is built at construction by wrapping Dil.Yok in parentheses, and the two
    ''' last entries come from Dil. Array order only sets the drop-down order, so adding a style
    ''' means editing this array and both Select blocks together.
    ''' </summary>
    Private _Stiller() As String = {"(" & Dil.Yok & ")", "1,2,3,", "01,02,03,", "A,B,C,", "a,b,c,", "I,II,III,", "i,ii,iii,", Dil.BirİkiÜç, Dil.BirinciİkinciÜçüncü}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Stiller)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Example: "I,II,III," is entry 5 and returns 1, and "01,02,03," is entry 2 and returns 254.
    ''' No entry yields 0 or 5. Unmatched text falls through to the default Byte 0, a code that
    ''' ÇevirCümleye has no Case for.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Stiller(0) : Return 255
            Case _Stiller(1) : Return 253
            Case _Stiller(2) : Return 254
            Case _Stiller(3) : Return 3
            Case _Stiller(4) : Return 4
            Case _Stiller(5) : Return 1
            Case _Stiller(6) : Return 2
            Case _Stiller(7) : Return 6
            Case _Stiller(8) : Return 7
        End Select
    End Function
    ''' <summary>
    ''' This is the inverse of the table above. A code with no Case, such as 0 or 5, keeps the
    ''' default entry 1. So ÇevirCümleye(0) gives "1,2,3,", whose own code is 253.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Stiller(1)
        Select Case Gelen
            Case 255 : _String = _Stiller(0)
            Case 253 : _String = _Stiller(1)
            Case 254 : _String = _Stiller(2)
            Case 3 : _String = _Stiller(3)
            Case 4 : _String = _Stiller(4)
            Case 1 : _String = _Stiller(5)
            Case 2 : _String = _Stiller(6)
            Case 6 : _String = _Stiller(7)
            Case 7 : _String = _Stiller(8)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A three-choice converter whose codes 0 to 2 follow array order.
''' </summary>
Public Class clsLogoGörünümü
    Inherits StringConverter
    ''' <summary>
    ''' Entry order fixes the codes: Görünmesin is 0, SadeceİlkSayfada is 1, TümSayfalardaGörünsün
    ''' is 2.
    ''' </summary>
    Private _Konumlar() As String = {Dil.Görünmesin, Dil.SadeceİlkSayfada, Dil.TümSayfalardaGörünsün}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Konumlar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0, the same code as the first entry.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Konumlar(0) : Return 0
            Case _Konumlar(1) : Return 1
            Case _Konumlar(2) : Return 2
        End Select
    End Function
    ''' <summary>
    ''' The fallback here is entry 0. An unknown code and an unmatched text therefore both land on
    ''' the first choice, so ÇevirCümleye(9) equals ÇevirCümleye(0).
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Konumlar(0)
        Select Case Gelen
            Case 0 : _String = _Konumlar(0)
            Case 1 : _String = _Konumlar(1)
            Case 2 : _String = _Konumlar(2)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A five-choice converter whose codes 0 to 4 follow array order.
''' </summary>
Public Class clsLogoHizası
    Inherits StringConverter
    Private _Hizalar() As String = {Dil.Kare, Dil.Sıkı, Dil.MetninÖnüne, Dil.MetninArkasına, Dil.MetinleHizalı}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text falls through and returns 0, the code of the first entry.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0) : Return 0
            Case _Hizalar(1) : Return 1
            Case _Hizalar(2) : Return 2
            Case _Hizalar(3) : Return 3
            Case _Hizalar(4) : Return 4
        End Select
    End Function
    ''' <summary>
    ''' The fallback is entry 1, so the two directions disagree on bad input. Code 5 shows the
    ''' second text, while unmatched text gives 0, which is the first.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0 : _String = _Hizalar(0)
            Case 1 : _String = _Hizalar(1)
            Case 2 : _String = _Hizalar(2)
            Case 3 : _String = _Hizalar(3)
            Case 4 : _String = _Hizalar(4)
        End Select
        Return _String
    End Function
End Class

''' <summary>
''' These texts are literals rather than Dil values, so they stay the same whatever Dil holds.
''' </summary>
Public Class clsCevapDurumu
    Inherits StringConverter
    ''' <summary>
    ''' Seven entries, each coded by its position from 0 to 6.
    ''' </summary>
    Private _Durumlar() As String = {"Sorular + Doğru Cevapları koyu işaretle", "Sorular + Doğru Cevaplar", "Sorular + Tablo Cevap Anahtarı", "Sorular + Altyazı Doğru Şıklar", "Doğru Cevaplar", "Doğru Şıklar", "Tablo Cevap Anahtarı"}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Durumlar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Text must match a literal exactly, including the spaces around "+". Anything else returns 0.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Durumlar(0) : Return 0
            Case _Durumlar(1) : Return 1
            Case _Durumlar(2) : Return 2
            Case _Durumlar(3) : Return 3
            Case _Durumlar(4) : Return 4
            Case _Durumlar(5) : Return 5
            Case _Durumlar(6) : Return 6
        End Select
    End Function
    ''' <summary>
    ''' The fallback entry 0 agrees with the 0 that ÇevirSayıya falls through to, so both directions
    ''' send unknown input to the first choice.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Durumlar(0)
        Select Case Gelen
            Case 0 : _String = _Durumlar(0)
            Case 1 : _String = _Durumlar(1)
            Case 2 : _String = _Durumlar(2)
            Case 3 : _String = _Durumlar(3)
            Case 4 : _String = _Durumlar(4)
            Case 5 : _String = _Durumlar(5)
            Case 6 : _String = _Durumlar(6)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' Uses the same seven-slot layout as clsCevapDurumu, so a given code means the same position in
''' either list. Entries 2 and 6 are the same literals in both classes.
''' </summary>
Public Class clsCevapDurumu2
    Inherits StringConverter
    ''' <summary>
    ''' Reordering these breaks the position match with clsCevapDurumu for codes already stored.
    ''' </summary>
    Private _Durumlar() As String = {"Sorular + Verilen Cevapları koyu işaretle", "Sorular + Verilen Cevaplar", "Sorular + Tablo Cevap Anahtarı", "Sorular + Altyazı Seçilen Şıklar", "Verilen Cevaplar", "Seçilen Şıklar", "Tablo Cevap Anahtarı"}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Durumlar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0, the default Byte.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Durumlar(0) : Return 0
            Case _Durumlar(1) : Return 1
            Case _Durumlar(2) : Return 2
            Case _Durumlar(3) : Return 3
            Case _Durumlar(4) : Return 4
            Case _Durumlar(5) : Return 5
            Case _Durumlar(6) : Return 6
        End Select
    End Function
    ''' <summary>
    ''' Codes above 6 fall back to entry 0.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Durumlar(0)
        Select Case Gelen
            Case 0 : _String = _Durumlar(0)
            Case 1 : _String = _Durumlar(1)
            Case 2 : _String = _Durumlar(2)
            Case 3 : _String = _Durumlar(3)
            Case 4 : _String = _Durumlar(4)
            Case 5 : _String = _Durumlar(5)
            Case 6 : _String = _Durumlar(6)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A two-choice converter: Gösterme is code 0 and Göster is code 1.
''' </summary>
Public Class clsOlsunOlmasınDurumu
    Inherits StringConverter
    Private _Durumlar() As String = {Dil.Gösterme, Dil.Göster}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Durumlar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Text matching neither entry returns 0, the Gösterme code.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Durumlar(0)
                Return 0
            Case _Durumlar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Unknown codes fall back to entry 1, Göster, which is the opposite of the text fallback.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Durumlar(1)
        Select Case Gelen
            Case 0
                _String = _Durumlar(0)
            Case 1
                _String = _Durumlar(1)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A two-choice converter: Hayır is code 0 and Evet is code 1, by array order.
''' </summary>
Public Class clsEvetHayırDurumu
    Inherits StringConverter
    Private _Durumlar() As String = {Dil.Hayır, Dil.Evet}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Durumlar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text falls through to 0, which reads as Hayır.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Durumlar(0)
                Return 0
            Case _Durumlar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' An unknown code such as 2 shows Evet, because the default is entry 1.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Durumlar(1)
        Select Case Gelen
            Case 0
                _String = _Durumlar(0)
            Case 1
                _String = _Durumlar(1)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A three-choice converter over Sol, Orta and Sağ, coded 0, 1 and 2.
''' </summary>
Public Class clsHiza
    Inherits StringConverter
    Private _Hizalar() As String = {Dil.Sol, Dil.Orta, Dil.Sağ}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0, the code for Sol.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
            Case _Hizalar(2)
                Return 2
        End Select
    End Function
    ''' <summary>
    ''' The fallback is entry 1, the middle choice, so a code of 3 shows Orta.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
            Case 2
                _String = _Hizalar(2)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' The first three entries and codes match clsHiza, and Yasla is added as 3. A code stored through
''' clsHiza therefore reads the same here.
''' </summary>
Public Class clsHizaTam
    Inherits StringConverter
    Private _Hizalar() As String = {Dil.Sol, Dil.Orta, Dil.Sağ, Dil.Yasla}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0, the code for Sol.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
            Case _Hizalar(2)
                Return 2
            Case _Hizalar(3)
                Return 3
        End Select
    End Function
    ''' <summary>
    ''' Codes above 3 fall back to entry 1, Orta.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
            Case 2
                _String = _Hizalar(2)
            Case 3
                _String = _Hizalar(3)
        End Select
        Return _String
    End Function
End Class
''' <summary>
''' A two-choice converter: AşağıyaDoğru is 0 and YukarıyaDoğru is 1.
''' </summary>
Public Class clsHizaSütunYazısı
    Inherits StringConverter
    Private _Hizalar() As String = {Dil.AşağıyaDoğru, Dil.YukarıyaDoğru}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Unknown codes fall back to entry 1.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
        End Select
        Return _String
    End Function
End Class

''' <summary>
''' A two-choice converter: AltAlta is 0 and YanYana is 1.
''' </summary>
Public Class clsCevaplarAlttaYanda
    Inherits StringConverter
    Private _Hizalar() As String = {Dil.AltAlta, Dil.YanYana}
    Public Overloads Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
        Return New TypeConverter.StandardValuesCollection(_Hizalar)
    End Function
    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    Public Overloads Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Unmatched text returns 0, the AltAlta code.
    ''' </summary>
    Function ÇevirSayıya(ByVal Gelen As String) As Byte
        Select Case Gelen
            Case _Hizalar(0)
                Return 0
            Case _Hizalar(1)
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Unknown codes fall back to entry 1, YanYana.
    ''' </summary>
    Function ÇevirCümleye(ByVal Gelen As Byte) As String
        Dim _String As String = _Hizalar(1)
        Select Case Gelen
            Case 0
                _String = _Hizalar(0)
            Case 1
                _String = _Hizalar(1)
        End Select
        Return _String
    End Function
End Class

#Region "Numara - Metin Konumu"
''' <summary>
''' Attaching the converter below lets a property of this type show as one expandable row with the
''' two values as child rows.
''' </summary>
<TypeConverter(GetType(clsBiçimNumaraMetinKonumuConverter))>
Public Class clsBiçimNumaraMetinKonumu
    ''' <summary>
    ''' DefaultValue 0.0 lets the grid show 0 as unchanged (not bold) and reset the value to 0.
    ''' </summary>
    <DisplayName("Sekme Boşluğu Başlangıcı"), Description("Bir değer girin"), Category("Numara"), DefaultValue(0.0)>
    Public Property SekmeBoşluğuBaşlangıcı() As Double
        Get
            ' CDbl parses the stored text under the current culture, the same culture
            ' value.ToString uses in the setter. A value written and read in one culture therefore
            ' round-trips.
            Return CDbl(Yazdır.NumaraSekmeBoşluğu)
        End Get
        Set(ByVal value As Double)
            ' Stored as text, so the culture at the time of writing decides the decimal separator
            ' kept in Yazdır.
            Yazdır.NumaraSekmeBoşluğu = value.ToString
        End Set
    End Property
    <DisplayName("Girinti Yeri"), Description("Bir değer girin"), Category("Numara"), DefaultValue(0.0)>
    Public Property GirintiYeri() As Double
        Get
            ' Parsed the same way as SekmeBoşluğuBaşlangıcı.
            Return CDbl(Yazdır.NumaraGirintiYeri)
        End Get
        Set(ByVal value As Double)
            Yazdır.NumaraGirintiYeri = value.ToString
        End Set
    End Property
End Class
''' <summary>
''' Supplies the parent row's text form and turns edited text back into the object.
''' ExpandableObjectConverter supplies the child rows.
''' </summary>
Friend Class clsBiçimNumaraMetinKonumuConverter
    Inherits ExpandableObjectConverter
    ''' <summary>
    ''' Accepting String lets the user type directly into the parent row.
    ''' </summary>
    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
        If sourceType Is GetType(String) Then Return True
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function
    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is String Then
            ' Parse errors are passed on to the caller.
            ' Expects exactly two parts split by a semicolon. Under a comma-decimal culture,
            ' "2;0,5" gives a tab start of 2 and an indent of 0.5. Any other part count
            ' returns Nothing.
            Dim s As String() = Split(CStr(value), ";")
            If Not IsNothing(s) And s.Length = 2 Then
                ' res carries no state of its own, so the returned object is just another view of
                ' the shared settings written below.
                Dim res As New clsBiçimNumaraMetinKonumu
                ' Each assignment writes straight through to Yazdır, so the second part
                ' is parsed before anything is stored.
                Dim Girinti As Double
                If Not IsNothing(s(1)) Then Girinti = CDbl(s(1))
                If Not IsNothing(s(0)) Then res.SekmeBoşluğuBaşlangıcı = CDbl(s(0))
                If Not IsNothing(s(1)) Then res.GirintiYeri = Girinti
                Return res
            End If
        End If
        Return Nothing
    End Function
    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
        ' Only this type converts to text here. For any other value or destination, the base
        ' converter decides.
        If destinationType Is GetType(String) AndAlso TypeOf value Is clsBiçimNumaraMetinKonumu Then
            Dim Konum As clsBiçimNumaraMetinKonumu = CType(value, clsBiçimNumaraMetinKonumu)
            ' CStr formats each Double under the current culture. With a comma decimal, 2 and 0.5
            ' become "2;0,5", which ConvertFrom splits back on the semicolon.
            Return CStr(Konum.SekmeBoşluğuBaşlangıcı) & ";" & CStr(Konum.GirintiYeri)
        End If
        ' Other destination types go to the base converter.
        Return MyBase.ConvertTo(context, culture, value, destinationType)
    End Function
    Public Overloads Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
        ' Reports True for this class itself as a destination type.
        If destinationType Is GetType(clsBiçimNumaraMetinKonumu) Then Return True
        ' The base TypeConverter reports True for String, which is the branch ConvertTo handles
        ' itself.
        Return MyBase.CanConvertTo(context, destinationType)
    End Function
End Class
#End Region
