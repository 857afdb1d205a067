' Designer half of a Windows Forms user control that declares its child controls as WithEvents
' fields, so handlers elsewhere in the partial class can bind to them with Handles clauses. The
' controls are check boxes, text boxes, panels, picture boxes, labels, two image lists and five
' buttons. Dispose releases the designer's component container before handing off to the base
' control. Two private Boolean fields and two public TipFiltreKitap fields hold state that the
' other part of the class uses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base UserControl still tears down its handle and child
        ' controls even if releasing the container throws.
        Try
            ' When disposing is False (finalizer path), managed components are left alone. The
            ' container can also be Nothing when no component required one, so both checks are
            ' needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The numbered check boxes cover 4 to 10, then 14 and 15, and have no fields for 11 to 13.
    ''' </summary>
    Friend WithEvents chkSinif10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents picCevapTipi As System.Windows.Forms.PictureBox
    Friend WithEvents lbfTipCevap As System.Windows.Forms.Label
    Friend WithEvents chkCoktanSecmeliTekDogru As System.Windows.Forms.CheckBox
    Friend WithEvents chkKisaCevapli As System.Windows.Forms.CheckBox
    Friend WithEvents chkCvpKlasik As System.Windows.Forms.CheckBox
    Friend WithEvents chkCvpDY As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoktanSecmeliCokDogru As System.Windows.Forms.CheckBox
    Friend WithEvents grpIcerikCevap As System.Windows.Forms.Panel
    Friend WithEvents picCevapIcerigi As System.Windows.Forms.PictureBox
    Friend WithEvents lbfCevap As System.Windows.Forms.Label
    Friend WithEvents txtSecenek As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents picSoruIcerigi As System.Windows.Forms.PictureBox
    Friend WithEvents lbfSoru As System.Windows.Forms.Label
    Friend WithEvents txtSoru As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFiltreKapat As System.Windows.Forms.Label
    Friend WithEvents imglist As System.Windows.Forms.ImageList
    Friend WithEvents PanCevapDurumu As System.Windows.Forms.Panel
    Friend WithEvents PanEtiketler As System.Windows.Forms.Panel
    Friend WithEvents PanIsaretler As System.Windows.Forms.Panel
    Friend WithEvents picIsaretler As System.Windows.Forms.PictureBox
    Friend WithEvents lbfIsaret As System.Windows.Forms.Label
    Friend WithEvents PanZorlukTipi As System.Windows.Forms.Panel
    Friend WithEvents PanCevapTipi As System.Windows.Forms.Panel
    Friend WithEvents PanSinifTipi As System.Windows.Forms.Panel
    Friend WithEvents PanCevapIcerigi As System.Windows.Forms.Panel
    Friend WithEvents PanSoruIcerigi As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSinif15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif14 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The name begins with a dotless ı, not an ASCII i, so any code referring to it must use that
    ''' exact character.
    ''' </summary>
    Friend WithEvents ımageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnİptal As System.Windows.Forms.Button
    Friend WithEvents filtreEtiketTemizle As System.Windows.Forms.Button
    Friend WithEvents filtreEtiketSil As System.Windows.Forms.Button
    Friend WithEvents filtreEtiketEkle As System.Windows.Forms.Button

#Region "Tanımlamalar"
    ''' <summary>
    ''' Both flags start as False and nothing in this file changes them.
    ''' </summary>
    Private DurumGözüküyor As Boolean
    Private DurumAçık As Boolean

    ''' <summary>
    ''' Both public fields share the TipFiltreKitap type and start at that type's default value
    ''' until assigned.
    ''' </summary>
    Public FKitap As TipFiltreKitap
    Public FTest As TipFiltreKitap

#End Region
End Class
