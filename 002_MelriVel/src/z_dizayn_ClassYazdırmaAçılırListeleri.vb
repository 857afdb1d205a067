' Exposes the Başlangıç, ÖnEk and SonEk number settings of z_mdlDegiskenler.Yazdır as one
' expandable object, with a converter between that object and text of the form
' "Başlangıç;ÖnEk;SonEk". The class holds no fields: each property reads and writes the shared
' Yazdır setting, so every instance shows and changes the same values. Parsing text therefore
' works by creating a throwaway instance and assigning through its setters.
Option Explicit On

Imports System.ComponentModel

<TypeConverter(GetType(clsBiçimNumaraConverter))> _
Public Class ClassYazdırmaAçılırListeleri
    <DisplayName("Başlangıç")> _
    <Description("Bir değer girin")> _
    <DefaultValue(0)> _
    Public Property Başlangıç() As Integer
        Get
            Return z_mdlDegiskenler.Yazdır.NumaraBaşlangıç
        End Get
        Set(ByVal value As Integer)
            z_mdlDegiskenler.Yazdır.NumaraBaşlangıç = value
        End Set
    End Property
    <DisplayName("Numara Ön Ek")> _
    <Description("Bir değer girin")> _
    <DefaultValue("")> _
    Public Property ÖnEk() As String
        Get
            Return z_mdlDegiskenler.Yazdır.NumaraÖnEk
        End Get
        Set(ByVal value As String)
            z_mdlDegiskenler.Yazdır.NumaraÖnEk = value
        End Set
    End Property
    <DisplayName("Numara Son Ek")> _
    <Description("Bir değer girin")> _
    <DefaultValue("")> _
    Public Property SonEk() As String
        Get
            Return z_mdlDegiskenler.Yazdır.NumaraSonEk
        End Get
        Set(ByVal value As String)
            z_mdlDegiskenler.Yazdır.NumaraSonEk = value
        End Set
    End Property
End Class
''' <summary>
''' Tied to ClassYazdırmaAçılırListeleri by its TypeConverter attribute. The base
''' ExpandableObjectConverter supplies the child properties for expanding.
''' </summary>
Friend Class clsBiçimNumaraConverter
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
            ' Split keeps empty parts, so "5;;" gives three parts and sets Başlangıç to 5 with
            ' empty ÖnEk and SonEk. Text with a semicolon inside ÖnEk, such as "1;a;b;c", gives
            ' four parts and is ignored.
            Parts = Split(v, ";")
            If Not IsNothing(Parts) And Parts.Length = 3 Then
                ' The new instance only forwards to z_mdlDegiskenler.Yazdır, so the assignments
                ' below are the whole effect. The method returns Nothing whether or not they ran.
                Dim Biçim As New ClassYazdırmaAçılırListeleri
                ' Each setting changes as its part is parsed. If the start is not numeric, the
                ' conversion error is passed on and the prefix and suffix keep their old
                ' values.
                If Not IsNothing(Parts(0)) Then Biçim.Başlangıç = CType(Parts(0), Integer)
                If Not IsNothing(Parts(1)) Then Biçim.ÖnEk = CStr(Parts(1))
                If Not IsNothing(Parts(2)) Then Biçim.SonEk = CStr(Parts(2))
            End If
        End If
        Return Nothing
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) Then

            If TypeOf (value) Is ClassYazdırmaAçılırListeleri Then
                Dim Biçim As ClassYazdırmaAçılırListeleri = CType(value, ClassYazdırmaAçılırListeleri)
                ' Başlangıç 5 with ÖnEk "A-" and SonEk "." gives "5;A-;.", which ConvertFrom
                ' splits back into the same three parts.
                Return CStr(Biçim.Başlangıç) & ";" & Biçim.ÖnEk & ";" & Biçim.SonEk
            End If
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)

    End Function
    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        If destinationType Is GetType(ClassYazdırmaAçılırListeleri) Then
            Return True
        Else
            Return MyBase.CanConvertTo(context, destinationType)
        End If
    End Function
End Class
