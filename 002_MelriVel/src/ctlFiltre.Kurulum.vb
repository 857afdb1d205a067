' Sets the control's starting state when it is constructed and exposes its open and shown flags,
' where a change to the shown flag only takes effect, and updates the filter form, once
' B.ProgramYüklendi is true.
Partial Public Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

#Region "Sabitler"

#Region "Global Nesneler"

#End Region

#Region "Metodlar"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Sıfırla()
        SeciliOzellikleriGir()
    End Sub
#End Region

#End Region

#Region "Özellikler"
    Public Property Açık() As Boolean
        Get
            Return DurumAçık
        End Get
        Set(ByVal value As Boolean)
            DurumAçık = value
        End Set
    End Property

    Public Property Göster() As Boolean
        Get
            Return DurumGözüküyor
        End Get
        Set(ByVal value As Boolean)
            ' Before B.ProgramYüklendi is true the new value is dropped entirely, so the getter
            ' keeps returning the earlier state.
            If B.ProgramYüklendi Then
                DurumGözüküyor = value
                ' The flag is stored first, so the form routine sees the new state.
                FiltreFormunuGöster(value)
            End If
        End Set
    End Property


#End Region

End Class
