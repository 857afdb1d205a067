' Exposes the MaddeÖnEk and MaddeSonEk settings of z_mdlDegiskenler.Yazdır as one expandable
' object and converts it to and from "ÖnEk;SonEk" text. The properties hold no state of their own.
' Parsing therefore writes straight into the shared settings through a new instance, and the
' converter returns Nothing.
Imports System.ComponentModel

<TypeConverter(GetType(clsBiçimMaddeConverter))> _
Public Class clsBiçimMadde
    <DefaultValue("")> _
    <DisplayName("Madde Ön Ek")> _
    <Description("Bir değer girin")> _
    Public Property ÖnEk() As String
        Get
            Return z_mdlDegiskenler.Yazdır.MaddeÖnEk
        End Get
        Set(ByVal value As String)
            z_mdlDegiskenler.Yazdır.MaddeÖnEk = value
        End Set
    End Property
    <DisplayName("Madde Son Ek")> _
    <Description("Bir değer girin")> _
    <DefaultValue("")> _
    Public Property SonEk() As String
        Get
            Return z_mdlDegiskenler.Yazdır.MaddeSonEk
        End Get
        Set(ByVal value As String)
            z_mdlDegiskenler.Yazdır.MaddeSonEk = value
        End Set
    End Property
End Class
Friend Class clsBiçimMaddeConverter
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
            ' Any exception inside this block is caught and dropped. Text that fails to convert
            ' reaches no caller and leaves whatever had already been assigned.
            Try
                Dim v As String = CType(value, String)
                Dim Parts() As String
                Dim x As String = ""
                Parts = Split(v, ";")

                ' Exactly two parts are required: "(;)" sets ÖnEk to "(" and SonEk to ")", while
                ' "a;b;c" or text with no semicolon changes nothing.
                If Not IsNothing(Parts) And Parts.Length = 2 Then
                    Dim Biçim As New clsBiçimMadde
                    If Not IsNothing(Parts(0)) Then Biçim.ÖnEk = CStr(Parts(0))
                    If Not IsNothing(Parts(1)) Then Biçim.SonEk = CStr(Parts(1))

                End If
            Catch ex As Exception

            End Try

        End If
        Return Nothing
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) Then

            If TypeOf (value) Is clsBiçimMadde Then
                Dim Biçim As clsBiçimMadde = CType(value, clsBiçimMadde)
                ' Empty ÖnEk and SonEk give ";", which still splits into two empty parts and
                ' round-trips.
                Return Biçim.ÖnEk & ";" & Biçim.SonEk
            End If
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)

    End Function
    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        ' Text is the only target added here; other types go to the base converter.
        If destinationType Is GetType(String) Then
            Return True
        Else
            Return MyBase.CanConvertTo(context, destinationType)
        End If
    End Function

End Class
