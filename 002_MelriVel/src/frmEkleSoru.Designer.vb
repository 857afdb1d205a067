<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEkleSoru
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' A page of frmTaban before its window exists: EkleVeBüyüt sets it again in Load, where
        ' Mono would recreate the shown window and wait for it without end.
        Me.MdiParent = frmTaban
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EtiketOzel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EtiketGenel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEtiket As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AracCubugu As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboSinif As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboZorluk As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboAltKonu As System.Windows.Forms.ComboBox
    Friend WithEvents PanelCoktanSecmeli As System.Windows.Forms.Panel
    Friend WithEvents lblUstAciklama As System.Windows.Forms.Label
    Friend WithEvents PicIpucu As System.Windows.Forms.PictureBox
    Friend WithEvents kaydirma As System.Windows.Forms.VScrollBar
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents imglist32 As System.Windows.Forms.ImageList
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents picBildirim As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelUst As System.Windows.Forms.Label
    Friend WithEvents lblVarsayilanPuan As System.Windows.Forms.Label
    Friend WithEvents nmPuan As System.Windows.Forms.NumericUpDown
    Friend WithEvents menuKaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgList64 As System.Windows.Forms.ImageList
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents GeçiciRtfKontrol As System.Windows.Forms.RichTextBox
    Friend WithEvents TempRich As System.Windows.Forms.RichTextBox
    Friend WithEvents panelSol As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gosterPdf As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnBelgeYukle As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents chkHepsiKalın As System.Windows.Forms.CheckBox
    Friend WithEvents cmSagTikMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KopyalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YapıştırToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HepsiBüyükHarfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HepsiKüçükHarfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTarananSoruNo As System.Windows.Forms.Label
    Friend WithEvents rtbTaban As System.Windows.Forms.RichTextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents panInfo As System.Windows.Forms.Panel
    Friend WithEvents panTaban As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panSoru As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelAlt As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents imgArac As System.Windows.Forms.ImageList
    Friend WithEvents panelSag As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents panOtomatik As System.Windows.Forms.Panel
    Friend WithEvents btnOtomatik As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnGeç As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents panYonTuslari As System.Windows.Forms.Panel
    Friend WithEvents btnYeni As System.Windows.Forms.Button
    Friend WithEvents btnSon As System.Windows.Forms.Button
    Friend WithEvents btnBas As System.Windows.Forms.Button
    Friend WithEvents btnİleri As System.Windows.Forms.Button
    Friend WithEvents btnGeri As System.Windows.Forms.Button
    Friend WithEvents bBelgeGoster As System.Windows.Forms.PictureBox
    Friend WithEvents bAyrintilar As System.Windows.Forms.PictureBox
    Friend WithEvents panMat As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnTemizle As System.Windows.Forms.Button
    Friend WithEvents btnÇiz As System.Windows.Forms.Button
    Friend WithEvents picMat As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblYukleniyor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMatSoruBoyutu As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents panSoruTipi As System.Windows.Forms.Panel
    Friend WithEvents cmbSoruTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tblCevaplar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbH1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rbH As System.Windows.Forms.RadioButton
    Friend WithEvents rtbG1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt7 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkH As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapH As System.Windows.Forms.Label
    Friend WithEvents rtbF1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rbG As System.Windows.Forms.RadioButton
    Friend WithEvents txt6 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkG As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapG As System.Windows.Forms.Label
    Friend WithEvents rbF As System.Windows.Forms.RadioButton
    Friend WithEvents rtbE1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt5 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkF As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapF As System.Windows.Forms.Label
    Friend WithEvents rbE As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapE As System.Windows.Forms.Label
    Friend WithEvents rtbD1 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkE As System.Windows.Forms.CheckBox
    Friend WithEvents txt4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents chkD As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapD As System.Windows.Forms.Label
    Friend WithEvents rtbC1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt3 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkC As System.Windows.Forms.CheckBox
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapC As System.Windows.Forms.Label
    Friend WithEvents rtbB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txt2 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkB As System.Windows.Forms.CheckBox
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents lblCevapB As System.Windows.Forms.Label
    Friend WithEvents lblCevapA As System.Windows.Forms.Label
    Friend WithEvents chkA As System.Windows.Forms.CheckBox
    Friend WithEvents txt1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rtbA1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TableKaydirma As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel

    Private MathMLControl1 As MathMLControl.MathMLControl
    Private MatKontrolOlusturuldu As Boolean
    Private SonTıklananTextKutusu As String
    Private maxGenişlik As Integer = Screen.PrimaryScreen.WorkingArea.Width
    Private maxYükseklik As Integer = Screen.PrimaryScreen.WorkingArea.Height + 5
    Public FormAcildi As Boolean
    Private Const BOYSecenekler As Integer = 8
    Private Const SeçenekBoyu As Integer = 40
    Private SabitSeçenekSayısı As Integer = 8
    Public Cevaplar(8) As System.Windows.Forms.RichTextBox
    Public chkCevaplar(8) As System.Windows.Forms.CheckBox
    Public rbCevaplar(8) As System.Windows.Forms.RadioButton
    Public tmpTxtKatar(8) As String
    Private TaranacakSoruBaşıAranıyor As Boolean
    Private TarananSoruNo As Integer
    Private TarananSeçenekNo As Integer = 0
    Private TarananBelgedekiKarakterSayısı As Long
    Private TaranacakDevamNoktası As Long
    Private OtomatikEklemedenDuzenlemeyeGeçildi As Boolean = False
    Private EskiDevamNoktası As Integer
    Private DevamEt As Boolean = True
    Private EklemeİptalEdildi As Boolean
    Private Const KEYEVENTF_KEYUP As Integer = 2
    Private Const VK_LWIN As Integer = 91
    Private Const VK_CONTROL As Integer = 17
    Private Const VK_ESCAPE As Integer = 27
    Public ResimÇekmeNeredenTıklandı As ResimÇekmeNereden
    Public SoruTipiDeğiştiriliyor As Boolean

    Private Declare Ansi Sub keybd_event Lib "user32" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
End Class
