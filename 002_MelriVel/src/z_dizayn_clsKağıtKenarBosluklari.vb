' Exposes the KağıtKenarBoşluğuÜst, KağıtKenarBoşluğuAlt, KağıtKenarBoşluğuSol and
' KağıtKenarBoşluğuSağ settings of z_mdlDegiskenler.Yazdır as Double properties of one expandable
' object, grouped under Sayfa2. ConvertTo produces text of the form "Üst;Alt;Sol;Sağ" and
' ConvertFrom parses it. ConvertFrom writes the four values into the shared settings through a new
' instance rather than returning it.
Imports System.ComponentModel
<TypeConverter(GetType(clsKağıtKenarBosluklariConverter))> _
Public Class clsKağıtKenarBosluklari
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Üst() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuÜst
        End Get
        Set(ByVal value As Double)
            ' As in the other three setters, the value is handed over as current-culture text, and
            ' the getter returns the stored setting as a Double.
            z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuÜst = value.ToString
        End Set
    End Property
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Alt() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuAlt
        End Get
        Set(ByVal value As Double)
            z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuAlt = value.ToString
        End Set
    End Property
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Sol() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuSol
        End Get
        Set(ByVal value As Double)
            z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuSol = value.ToString
        End Set
    End Property
    <Category("Sayfa2")> _
    <Description("Bir değer girin")> _
    Public Property Sağ() As Double
        Get
            Return z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuSağ
        End Get
        Set(ByVal value As Double)
            z_mdlDegiskenler.Yazdır.KağıtKenarBoşluğuSağ = value.ToString
        End Set
    End Property

End Class
Friend Class clsKağıtKenarBosluklariConverter
    Inherits ExpandableObjectConverter
    Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As System.Type) As Boolean
        If sourceType Is GetType(String) Then
            Return True
        Else
            Return MyBase.CanConvertFrom(context, sourceType)
        End If
    End Function

    Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object) As Object
        ' Empty text is skipped before splitting, so clearing the field leaves all four values
        ' unchanged.
        If TypeOf value Is String And value <> "" Then
            Dim v As String = CType(value, String)
            Dim Parts() As String
            Dim x As String = ""
            Parts = Split(v, ";")

            ' Exactly four parts are required. "1;2;0.5;0.5" is applied in a culture that reads
            ' "." as the decimal separator, while "1;2;3" is ignored.
            If Not IsNothing(Parts) And Parts.Length = 4 Then

                Dim Boşluk As New clsKağıtKenarBosluklari
                ' All four parts are converted before any margin is written. With "1;x;2;3"
                ' the failed bottom conversion is reported and every margin stays
                ' unchanged.
                Dim dÜst As Double = CType(Parts(0), Double)
                Dim dAlt As Double = CType(Parts(1), Double)
                Dim dSol As Double = CType(Parts(2), Double)
                Dim dSağ As Double = CType(Parts(3), Double)
                If Not IsNothing(Parts(0)) Then Boşluk.Üst = dÜst
                If Not IsNothing(Parts(1)) Then Boşluk.Alt = dAlt
                If Not IsNothing(Parts(2)) Then Boşluk.Sol = dSol
                If Not IsNothing(Parts(3)) Then Boşluk.Sağ = dSağ

            End If

        End If
        Return Nothing
    End Function

    Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As System.Type) As Object
        If destinationType Is GetType(String) Then

            If TypeOf (value) Is clsKağıtKenarBosluklari Then
                Dim Boşluk As clsKağıtKenarBosluklari = CType(value, clsKağıtKenarBosluklari)
                ' Values 2, 2, 1.5 and 1.5 give "2;2;1.5;1.5", or "2;2;1,5;1,5" under a
                ' comma-decimal culture. The four parts come back in the same order Üst, Alt, Sol,
                ' Sağ that ConvertFrom assigns.
                Return CStr(Boşluk.Üst) & ";" & CStr(Boşluk.Alt) & ";" & CStr(Boşluk.Sol) & ";" & CStr(Boşluk.Sağ)
            End If
        End If
        Return MyBase.ConvertTo(context, culture, value, destinationType)

    End Function
    Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As System.Type) As Boolean
        ' String is the only extra target; other destination types fall back to the base
        ' converter.
        If destinationType Is GetType(String) Then
            Return True
        Else
            Return MyBase.CanConvertTo(context, destinationType)
        End If
    End Function

End Class
