' Exposes KağıtParagrafAralığıÖnce and KağıtParagrafAralığıSonra of z_mdlDegiskenler.Yazdır as the
' Önce and Sonra properties of one expandable object under Sayfa2, converting it to and from
' "Önce;Sonra" text. Sonra is typed Double, but its setter stores a whole number. ConvertFrom
' applies parsed text through the shared settings and returns Nothing.
Imports System.ComponentModel
<TypeConverter(GetType(clsParagrafAralığıConverter))> _
Public Class clsParagrafAralığı
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Önce() As Integer
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtParagrafAralığıÖnce
        End Get
        Set(ByVal value As Integer)
            z_mdlDegiskenler.Yazdır.KağıtParagrafAralığıÖnce = value
        End Set
    End Property
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Sonra() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtParagrafAralığıSonra
        End Get
        Set(ByVal value As Double)
            ' CInt on the text rounds half to even: setting 3.5 stores 4 and 2.5 stores 2, so
            ' reading Sonra back gives a whole number.
            z_mdlDegiskenler.Yazdır.KağıtParagrafAralığıSonra = CInt(value.ToString)
        End Set
    End Property
End Class
Friend Class clsParagrafAralığıConverter
    Inherits ExpandableObjectConverter
    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        If sourceType Is GetType(String) Then
            Return True
        Else
            Return MyBase.CanConvertFrom(context, sourceType)
        End If
    End Function

    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        If TypeOf value Is String Then
            Try
                Dim v As String = CType(value, String)
                Dim Parts() As String
                Dim x As String = ""
                Parts = Split(v, ";")

                ' Exactly two parts are applied, e.g. "6;12"; "6" alone or "6;12;0" changes
                ' nothing.
                If Not IsNothing(Parts) And Parts.Length = 2 Then

                    Dim Aralığı As New clsParagrafAralığı
                    ' Both parts are converted before either is stored, so a non-numeric part
                    ' changes nothing. A fractional before part is rounded to an integer.
                    Dim Sonra As Double = CType(Parts(1), Double)
                    If Not IsNothing(Parts(0)) Then Aralığı.Önce = CType(Parts(0), Integer)
                    If Not IsNothing(Parts(1)) Then Aralığı.Sonra = Sonra

                End If
            Catch ex As Exception
                ' Any conversion failure, such as "a;2", reaches the caller as an
                ' ArgumentException. It carries the original message, with the original exception
                ' as its inner exception.
                Throw New ArgumentException(ex.Message, ex)
            End Try

        End If
        Return Nothing
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) Then

            If TypeOf (value) Is clsParagrafAralığı Then
                Dim Aralığı As clsParagrafAralığı = CType(value, clsParagrafAralığı)
                ' Önce 6 and Sonra 12 give "6;12", which ConvertFrom splits back into the same
                ' values.
                Return CStr(Aralığı.Önce) & ";" & CStr(Aralığı.Sonra)
            End If
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)

    End Function
    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        If destinationType Is GetType(String) Then
            Return True
        Else
            Return MyBase.CanConvertTo(context, destinationType)
        End If
    End Function
End Class
