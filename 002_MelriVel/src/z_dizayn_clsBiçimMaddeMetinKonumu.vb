' Exposes MaddeSekmeBoşluğu and MaddeGirintiYeri from z_mdlDegiskenler.Yazdır as two Double
' properties under the Numara category, with a converter to and from
' "SekmeBoşluğuBaşlangıcı;GirintiYeri" text. Values live only in the shared Yazdır settings.
' Setters hand over the number's text form and getters return the stored setting as a Double, so
' all instances see the same pair.
Imports System.ComponentModel
<TypeConverter(GetType(clsBiçimMaddeMetinKonumuConverter))> _
Public Class clsBiçimMaddeMetinKonumu
    <DisplayName("Sekme Boşluğu Başlangıcı")> _
    <Description("Bir değer girin")> _
    <DefaultValue(0.0)> _
    <Category("Numara")> _
    Public Property SekmeBoşluğuBaşlangıcı() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.MaddeSekmeBoşluğu
        End Get
        Set(ByVal value As Double)
            ' value.ToString formats with the current culture, so 1.5 is handed over as "1.5" or
            ' "1,5" depending on the decimal separator in use.
            z_mdlDegiskenler.Yazdır.MaddeSekmeBoşluğu = value.ToString
        End Set
    End Property
    <DisplayName("Girinti Yeri")> _
    <Description("Bir değer girin")> _
    <DefaultValue(0.0)> _
    <Category("Numara")> _
    Public Property GirintiYeri() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.MaddeGirintiYeri
        End Get
        Set(ByVal value As Double)
            z_mdlDegiskenler.Yazdır.MaddeGirintiYeri = value.ToString
        End Set
    End Property
End Class
Friend Class clsBiçimMaddeMetinKonumuConverter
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
            Dim v As String = CType(value, String)
            Dim Parts() As String
            Dim x As String = ""
            Parts = Split(v, ";")

            ' Only text with exactly two parts is applied; "2" alone or "1;2;3" is ignored. Like
            ' every path here, the method returns Nothing.
            If Not IsNothing(Parts) And Parts.Length = 2 Then
                Dim Biçim As New clsBiçimMaddeMetinKonumu
                ' The indent part is converted before the tab value is written, so a
                ' non-numeric part changes nothing.
                Dim Girinti As Double = CType(Parts(1), Double)
                If Not IsNothing(Parts(0)) Then Biçim.SekmeBoşluğuBaşlangıcı = CType(Parts(0), Double)
                If Not IsNothing(Parts(1)) Then Biçim.GirintiYeri = Girinti
            End If

        End If
        Return Nothing
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) Then

            If TypeOf (value) Is clsBiçimMaddeMetinKonumu Then
                Dim Biçim As clsBiçimMaddeMetinKonumu = CType(value, clsBiçimMaddeMetinKonumu)
                ' CStr uses the current culture, and the semicolon separator does not clash with a
                ' comma decimal separator. Under such a culture, 1.25 and 0.5 give "1,25;0,5",
                ' which splits back into two numbers that parse with the same culture.
                Return CStr(Biçim.SekmeBoşluğuBaşlangıcı) & ";" & CStr(Biçim.GirintiYeri)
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
