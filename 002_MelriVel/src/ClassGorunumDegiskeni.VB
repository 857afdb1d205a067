Public Class ClassGorunumDegiskeni
    Public DegerSayi As Double = 0.0
    Public DegerMetin As String = ""
    Public DegerObject As Object = Nothing
    Public DegerResim As Bitmap = Nothing
    Public DegerImage As Image = Nothing
    Property Metin() As String
        Get
            Return DegerMetin
        End Get
        Set(ByVal dMetin As String)
            DegerMetin = dMetin
        End Set
    End Property
    Property Sayi() As Double
        Get
            Return DegerSayi
        End Get
        Set(ByVal Deger As Double)
            DegerSayi = Deger
        End Set
    End Property
    Property Obje() As Object
        Get
            Return DegerObject
        End Get
        Set(ByVal dObje As Object)
            DegerObject = dObje
        End Set
    End Property

    Property Resim() As Bitmap
        Get
            Return DegerResim
        End Get
        Set(ByVal dResim As Bitmap)
            DegerResim = dResim
        End Set
    End Property
End Class
