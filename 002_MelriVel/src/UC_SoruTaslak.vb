' Declares the designer-generated half of a Windows Forms user control: its child control fields,
' its context menus and image lists, its Dispose override, and a few state fields shared with the
' rest of the partial class. Eight lettered groups, A through H, each combine two rich text boxes,
' a radio button, a check box and a label. Beside them sit eight picture boxes, Pic1 to Pic8, and
' several panel-and-picture pairs. Every control field is declared WithEvents, so handlers
' elsewhere in the class that use Handles clauses attach automatically whenever the field is
' assigned. Dispose releases the designer's component container before the base control tears down
' its children.
Imports System.Data.Odbc
Imports Zennodex.Net
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UC_SoruTaslak
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed disposal path, where disposing is True, touches components, because
        ' during finalization other managed objects may already have been finalized. The Nothing
        ' check covers a control whose designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whether disposing is True or False, so the base UserControl still releases its
        ' window handle and child controls; skipping it would leave them undisposed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelUst As System.Windows.Forms.Panel
    Friend WithEvents rtbTaban As System.Windows.Forms.RichTextBox
    Friend WithEvents CMenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LblSiraNo As System.Windows.Forms.Label
    Friend WithEvents tsMenuDuzenle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblZorluk As System.Windows.Forms.Label
    ''' <summary>
    ''' IconListesi and imgList are separate ImageList instances, so an image index is only
    ''' meaningful against the list it was taken from.
    ''' </summary>
    Friend WithEvents IconListesi As System.Windows.Forms.ImageList
    Friend WithEvents menuEkle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuKaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiketlerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiketGenel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EtiketOzel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsEtiket As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PanDY As System.Windows.Forms.Panel
    Friend WithEvents picDY As System.Windows.Forms.PictureBox
    Friend WithEvents OnemliIsaretlePan As System.Windows.Forms.Panel
    Friend WithEvents OnemliIsaretlePic As System.Windows.Forms.PictureBox
    Friend WithEvents CozulduIsaretlePan As System.Windows.Forms.Panel
    Friend WithEvents CozulduIsaretlePic As System.Windows.Forms.PictureBox
    Friend WithEvents YazdirIsaretlePan As System.Windows.Forms.Panel
    Friend WithEvents YazdirIsaretlePic As System.Windows.Forms.PictureBox
    Friend WithEvents KlasorumIsaretlePan As System.Windows.Forms.Panel
    Friend WithEvents KlasorumIsaretlePic As System.Windows.Forms.PictureBox
    Friend WithEvents Link As System.Windows.Forms.Label
    Friend WithEvents PanIpucu As System.Windows.Forms.Panel
    Friend WithEvents PicIpucu As System.Windows.Forms.PictureBox
    Friend WithEvents PicUstluk As System.Windows.Forms.PictureBox
    Friend WithEvents tsMenuSil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanBayrak As System.Windows.Forms.Panel
    Friend WithEvents BayrakIsaretlePic As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PicTutacak As System.Windows.Forms.PictureBox
    Friend WithEvents lblVarsayilanPuan As System.Windows.Forms.Label
    Friend WithEvents menuGonder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GönderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMenuSoruSepeti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mGonderKitap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltSoruSepeti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuEtiketler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMenuCogalt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVerilenCevap As System.Windows.Forms.Label
    Friend WithEvents tsMenuKes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMenuKopyala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMenuYapistir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ışaretleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuIconKlasorum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuIconCozuldu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuIconOnemli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuIconYazdir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGuncelleme As System.Windows.Forms.Label
    Friend WithEvents lblSınıf As System.Windows.Forms.Label
    ''' <summary>
    ''' This field hosts an ActiveX rich text control through an interop wrapper rather than the
    ''' managed RichTextBox used elsewhere, so the underlying COM control must be registered on the
    ''' machine for the control to load.
    ''' </summary>
    Friend WithEvents eskiRichTextBox As AxRichTextLib.AxRichTextBox
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents AltSuruklemeHedefi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbgec As System.Windows.Forms.RichTextBox
    Friend WithEvents tblTaban As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblAlt As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbG1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbG As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbF1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The radio button and check box for a letter are distinct controls, so the two can hold
    ''' different states for the same letter at once; only radio buttons sharing a parent container
    ''' exclude each other automatically.
    ''' </summary>
    Friend WithEvents rbG As System.Windows.Forms.RadioButton
    Friend WithEvents rtbF As System.Windows.Forms.RichTextBox
    Friend WithEvents chkG As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapG As System.Windows.Forms.Label
    Friend WithEvents rbF As System.Windows.Forms.RadioButton
    Friend WithEvents rtbE1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbE As System.Windows.Forms.RichTextBox
    Friend WithEvents chkF As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapF As System.Windows.Forms.Label
    Friend WithEvents rbE As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapE As System.Windows.Forms.Label
    Friend WithEvents rtbD1 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkE As System.Windows.Forms.CheckBox
    Friend WithEvents rtbD As System.Windows.Forms.RichTextBox
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents chkD As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapD As System.Windows.Forms.Label
    Friend WithEvents rtbC1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbC As System.Windows.Forms.RichTextBox
    Friend WithEvents chkC As System.Windows.Forms.CheckBox
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapC As System.Windows.Forms.Label
    Friend WithEvents rtbB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbB As System.Windows.Forms.RichTextBox
    Friend WithEvents chkB As System.Windows.Forms.CheckBox
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapB As System.Windows.Forms.Label
    Friend WithEvents lblCevapA As System.Windows.Forms.Label
    Friend WithEvents chkA As System.Windows.Forms.CheckBox
    Friend WithEvents rtbA As System.Windows.Forms.RichTextBox
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rtbA1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents rtbH1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbH As System.Windows.Forms.RichTextBox
    Friend WithEvents rbH As System.Windows.Forms.RadioButton
    Friend WithEvents chkH As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapH As System.Windows.Forms.Label

    ''' <summary>
    ''' This Boolean is Public and starts as False on every new instance until code in the class or
    ''' an outside caller sets it.
    ''' </summary>
    Public KalıcıOlarakKaydedildi As Boolean
    ''' <summary>
    ''' Soru is a Public field rather than a property, so any holder of the control can read or
    ''' replace it directly with no notification to the control.
    ''' </summary>
    Public Soru As YapiSoru
    ''' <summary>
    ''' A class-level Dim makes this field Private, so it is reachable only from this class's own
    ''' partial parts and not from callers that can see Soru.
    ''' </summary>
    Dim Hatali As YapiHatali

    ''' <summary>
    ''' This field is Private like Hatali, so anything it controls can only be changed from within
    ''' the class.
    ''' </summary>
    Dim GorunumKontrolıçi As YapiGorunum

    ''' <summary>
    ''' This Boolean defaults to False for each new instance of the control.
    ''' </summary>
    Dim ŞıkYeniTıklandı As Boolean
    ''' <summary>
    ''' PuanSoru starts at 0.0 until assigned, and as a Double it can hold fractional values, so
    ''' equality checks against computed values need care with rounding.
    ''' </summary>
    Private PuanSoru As Double
End Class
