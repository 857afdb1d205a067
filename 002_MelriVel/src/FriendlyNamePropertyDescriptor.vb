' Wraps an existing property descriptor and forwards every read, write, reset and serialization
' query to it, changing only the display name. The display name comes from
' z_mdlDegiskenler.Dil.Değer, called with the wrapped property's own name. Name keeps that own
' name, so code that finds properties by name is unaffected.
Option Explicit On
Imports System.ComponentModel

Public Class FriendlyNamePropertyDescriptor
    Inherits PropertyDescriptor
    Dim baseProp As PropertyDescriptor
    Dim friendlyName As String

    ''' <summary>
    ''' MyBase.New(baseProp) copies the wrapped descriptor's name and attributes. The reference is
    ''' also kept because every override below delegates to it.
    ''' </summary>
    Public Sub New(ByVal baseProp As PropertyDescriptor, ByVal filter() As Attribute)
        MyBase.New(baseProp)
        Me.baseProp = baseProp
    End Sub

    Public Overrides ReadOnly Property Name() As String
        Get
            Return baseProp.Name
        End Get
    End Property

    Public Overrides ReadOnly Property DisplayName() As String
        Get
            ' Computed on every read rather than stored, so it follows whatever Dil.Değer returns
            ' at that moment.
            Return GetFriendlyname(baseProp.Name)
        End Get
    End Property

    Public Overrides ReadOnly Property IsReadOnly() As Boolean
        Get
            Return baseProp.IsReadOnly
        End Get
    End Property

    Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
        Return baseProp.CanResetValue(component)
    End Function

    Public Overrides ReadOnly Property ComponentType() As System.Type
        Get
            Return baseProp.ComponentType
        End Get
    End Property

    Public Overrides Function GetValue(ByVal component As Object) As Object
        Return baseProp.GetValue(component)
    End Function

    Public Overrides ReadOnly Property PropertyType() As System.Type
        Get
            Return baseProp.PropertyType
        End Get
    End Property

    Public Overrides Sub ResetValue(ByVal component As Object)
        baseProp.ResetValue(component)
    End Sub

    Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
        baseProp.SetValue(component, Value)
    End Sub

    Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
        Return baseProp.ShouldSerializeValue(component)
    End Function


    Public Function GetFriendlyname(ByVal Gelen As String) As String

        Return z_mdlDegiskenler.Dil.Değer(Gelen)

    End Function

End Class
