Partial Class frmEkleSoru
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEkleSoru))
        Me.AracCubugu = New System.Windows.Forms.ToolStrip()
        Me.tsmEtiket = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtiketGenel = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtiketOzel = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuKaldir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmSagTikMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopyalaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YapıştırToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HepsiBüyükHarfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HepsiKüçükHarfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboSinif = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboZorluk = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboAltKonu = New System.Windows.Forms.ComboBox()
        Me.imglist32 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelCoktanSecmeli = New System.Windows.Forms.Panel()
        Me.TableKaydirma = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tblCevaplar = New System.Windows.Forms.TableLayoutPanel()
        Me.rtbH1 = New System.Windows.Forms.RichTextBox()
        Me.txt8 = New System.Windows.Forms.RichTextBox()
        Me.rbH = New System.Windows.Forms.RadioButton()
        Me.rtbG1 = New System.Windows.Forms.RichTextBox()
        Me.txt7 = New System.Windows.Forms.RichTextBox()
        Me.chkH = New System.Windows.Forms.CheckBox()
        Me.rtbF1 = New System.Windows.Forms.RichTextBox()
        Me.rbG = New System.Windows.Forms.RadioButton()
        Me.txt6 = New System.Windows.Forms.RichTextBox()
        Me.chkG = New System.Windows.Forms.CheckBox()
        Me.rbF = New System.Windows.Forms.RadioButton()
        Me.rtbE1 = New System.Windows.Forms.RichTextBox()
        Me.txt5 = New System.Windows.Forms.RichTextBox()
        Me.chkF = New System.Windows.Forms.CheckBox()
        Me.rbE = New System.Windows.Forms.RadioButton()
        Me.rtbD1 = New System.Windows.Forms.RichTextBox()
        Me.chkE = New System.Windows.Forms.CheckBox()
        Me.txt4 = New System.Windows.Forms.RichTextBox()
        Me.rbD = New System.Windows.Forms.RadioButton()
        Me.chkD = New System.Windows.Forms.CheckBox()
        Me.rtbC1 = New System.Windows.Forms.RichTextBox()
        Me.txt3 = New System.Windows.Forms.RichTextBox()
        Me.chkC = New System.Windows.Forms.CheckBox()
        Me.rbC = New System.Windows.Forms.RadioButton()
        Me.rtbB1 = New System.Windows.Forms.RichTextBox()
        Me.txt2 = New System.Windows.Forms.RichTextBox()
        Me.chkB = New System.Windows.Forms.CheckBox()
        Me.rbB = New System.Windows.Forms.RadioButton()
        Me.chkA = New System.Windows.Forms.CheckBox()
        Me.txt1 = New System.Windows.Forms.RichTextBox()
        Me.rbA = New System.Windows.Forms.RadioButton()
        Me.rtbA1 = New System.Windows.Forms.RichTextBox()
        Me.lblCevapA = New System.Windows.Forms.Label()
        Me.lblCevapB = New System.Windows.Forms.Label()
        Me.lblCevapC = New System.Windows.Forms.Label()
        Me.lblCevapD = New System.Windows.Forms.Label()
        Me.lblCevapE = New System.Windows.Forms.Label()
        Me.lblCevapF = New System.Windows.Forms.Label()
        Me.lblCevapG = New System.Windows.Forms.Label()
        Me.lblCevapH = New System.Windows.Forms.Label()
        Me.kaydirma = New System.Windows.Forms.VScrollBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelUst = New System.Windows.Forms.Label()
        Me.lblUstAciklama = New System.Windows.Forms.Label()
        Me.lblVarsayilanPuan = New System.Windows.Forms.Label()
        Me.nmPuan = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.picBildirim = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PicIpucu = New System.Windows.Forms.PictureBox()
        Me.imgList64 = New System.Windows.Forms.ImageList(Me.components)
        Me.GeçiciRtfKontrol = New System.Windows.Forms.RichTextBox()
        Me.TempRich = New System.Windows.Forms.RichTextBox()
        Me.panelSol = New System.Windows.Forms.Panel()
        Me.gosterPdf = New System.Windows.Forms.WebBrowser()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnBelgeYukle = New System.Windows.Forms.Button()
        Me.panTaban = New System.Windows.Forms.TableLayoutPanel()
        Me.panInfo = New System.Windows.Forms.Panel()
        Me.chkHepsiKalın = New System.Windows.Forms.CheckBox()
        Me.panSoru = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rtbTaban = New System.Windows.Forms.RichTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.panSoruTipi = New System.Windows.Forms.Panel()
        Me.cmbSoruTipi = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTarananSoruNo = New System.Windows.Forms.Label()
        Me.bBelgeGoster = New System.Windows.Forms.PictureBox()
        Me.bAyrintilar = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.panelAlt = New System.Windows.Forms.TableLayoutPanel()
        Me.panelSag = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.panOtomatik = New System.Windows.Forms.Panel()
        Me.btnOtomatik = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnGeç = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.panYonTuslari = New System.Windows.Forms.Panel()
        Me.btnYeni = New System.Windows.Forms.Button()
        Me.btnSon = New System.Windows.Forms.Button()
        Me.btnBas = New System.Windows.Forms.Button()
        Me.btnİleri = New System.Windows.Forms.Button()
        Me.btnGeri = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbMatSoruBoyutu = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnÇiz = New System.Windows.Forms.Button()
        Me.btnTemizle = New System.Windows.Forms.Button()
        Me.panMat = New System.Windows.Forms.Panel()
        Me.lblYukleniyor = New System.Windows.Forms.Label()
        Me.picMat = New System.Windows.Forms.PictureBox()
        Me.imgArac = New System.Windows.Forms.ImageList(Me.components)
        Me.AracCubugu.SuspendLayout()
        Me.cmSagTikMenu.SuspendLayout()
        Me.PanelCoktanSecmeli.SuspendLayout()
        Me.TableKaydirma.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tblCevaplar.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nmPuan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBildirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicIpucu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelSol.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.panTaban.SuspendLayout()
        Me.panInfo.SuspendLayout()
        Me.panSoru.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.panSoruTipi.SuspendLayout()
        CType(Me.bBelgeGoster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bAyrintilar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.panelAlt.SuspendLayout()
        Me.panelSag.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.panOtomatik.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.panYonTuslari.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.panMat.SuspendLayout()
        CType(Me.picMat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AracCubugu
        '
        Me.AracCubugu.AutoSize = False
        Me.AracCubugu.Dock = System.Windows.Forms.DockStyle.None
        Me.AracCubugu.GripMargin = New System.Windows.Forms.Padding(0)
        Me.AracCubugu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AracCubugu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmEtiket})
        Me.AracCubugu.Location = New System.Drawing.Point(14, 240)
        Me.AracCubugu.Name = "AracCubugu"
        Me.AracCubugu.Size = New System.Drawing.Size(65, 29)
        Me.AracCubugu.TabIndex = 16
        '
        'tsmEtiket
        '
        Me.tsmEtiket.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmEtiket.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.menuKaldir, Me.ToolStripSeparator7})
        Me.tsmEtiket.Image = CType(resources.GetObject("tsmEtiket.Image"), System.Drawing.Image)
        Me.tsmEtiket.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmEtiket.Name = "tsmEtiket"
        Me.tsmEtiket.Size = New System.Drawing.Size(47, 26)
        Me.tsmEtiket.Text = "Etiket"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EtiketGenel, Me.EtiketOzel})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripMenuItem1.Text = "Ekle"
        '
        'EtiketGenel
        '
        Me.EtiketGenel.Name = "EtiketGenel"
        Me.EtiketGenel.Size = New System.Drawing.Size(112, 22)
        Me.EtiketGenel.Text = "Genel"
        '
        'EtiketOzel
        '
        Me.EtiketOzel.Name = "EtiketOzel"
        Me.EtiketOzel.Size = New System.Drawing.Size(112, 22)
        Me.EtiketOzel.Text = "Özel"
        '
        'menuKaldir
        '
        Me.menuKaldir.Name = "menuKaldir"
        Me.menuKaldir.Size = New System.Drawing.Size(111, 22)
        Me.menuKaldir.Text = "Kaldır"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(108, 6)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmSagTikMenu
        '
        Me.cmSagTikMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KesToolStripMenuItem, Me.KopyalaToolStripMenuItem, Me.YapıştırToolStripMenuItem, Me.ToolStripSeparator1, Me.HepsiBüyükHarfToolStripMenuItem, Me.HepsiKüçükHarfToolStripMenuItem})
        Me.cmSagTikMenu.Name = "cmSagTikMenu"
        Me.cmSagTikMenu.Size = New System.Drawing.Size(168, 120)
        '
        'KesToolStripMenuItem
        '
        Me.KesToolStripMenuItem.Name = "KesToolStripMenuItem"
        Me.KesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.KesToolStripMenuItem.Text = "Kes"
        '
        'KopyalaToolStripMenuItem
        '
        Me.KopyalaToolStripMenuItem.Name = "KopyalaToolStripMenuItem"
        Me.KopyalaToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.KopyalaToolStripMenuItem.Text = "Kopyala"
        '
        'YapıştırToolStripMenuItem
        '
        Me.YapıştırToolStripMenuItem.Name = "YapıştırToolStripMenuItem"
        Me.YapıştırToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.YapıştırToolStripMenuItem.Text = "Yapıştır"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'HepsiBüyükHarfToolStripMenuItem
        '
        Me.HepsiBüyükHarfToolStripMenuItem.Name = "HepsiBüyükHarfToolStripMenuItem"
        Me.HepsiBüyükHarfToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.HepsiBüyükHarfToolStripMenuItem.Text = "Hepsi Büyük Harf"
        '
        'HepsiKüçükHarfToolStripMenuItem
        '
        Me.HepsiKüçükHarfToolStripMenuItem.Name = "HepsiKüçükHarfToolStripMenuItem"
        Me.HepsiKüçükHarfToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.HepsiKüçükHarfToolStripMenuItem.Text = "Hepsi Küçük Harf"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Black
        Me.imgList.Images.SetKeyName(0, "Bos.png")
        Me.imgList.Images.SetKeyName(1, "Dogru3.png")
        '
        'ComboSinif
        '
        Me.ComboSinif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSinif.FormattingEnabled = True
        Me.ComboSinif.Items.AddRange(New Object() {"1. Sınıf", "2. Sınıf", "3. Sınıf", "4. Sınıf", "5. Sınıf", "6. Sınıf", "7. Sınıf", "8. Sınıf", "9. Sınıf", "10. Sınıf", "11. Sınıf", "12. Sınıf", "13. Sınıf", "14. Sınıf", "15. Sınıf"})
        Me.ComboSinif.Location = New System.Drawing.Point(11, 31)
        Me.ComboSinif.Name = "ComboSinif"
        Me.ComboSinif.Size = New System.Drawing.Size(127, 21)
        Me.ComboSinif.TabIndex = 14
        Me.ComboSinif.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(11, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 88
        Me.Label26.Text = "Sınıf Tipi"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(10, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 13)
        Me.Label27.TabIndex = 90
        Me.Label27.Text = "Zorluk Tipi"
        '
        'ComboZorluk
        '
        Me.ComboZorluk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboZorluk.FormattingEnabled = True
        Me.ComboZorluk.Items.AddRange(New Object() {"Çok Kolay", "Kolay", "Normal", "Zor", "Çok Zor"})
        Me.ComboZorluk.Location = New System.Drawing.Point(11, 84)
        Me.ComboZorluk.Name = "ComboZorluk"
        Me.ComboZorluk.Size = New System.Drawing.Size(127, 21)
        Me.ComboZorluk.TabIndex = 15
        Me.ComboZorluk.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(9, 121)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 13)
        Me.Label28.TabIndex = 92
        Me.Label28.Text = "Alt Konu"
        '
        'ComboAltKonu
        '
        Me.ComboAltKonu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAltKonu.FormattingEnabled = True
        Me.ComboAltKonu.Location = New System.Drawing.Point(11, 139)
        Me.ComboAltKonu.Name = "ComboAltKonu"
        Me.ComboAltKonu.Size = New System.Drawing.Size(127, 21)
        Me.ComboAltKonu.TabIndex = 13
        Me.ComboAltKonu.TabStop = False
        '
        'imglist32
        '
        Me.imglist32.ImageStream = CType(resources.GetObject("imglist32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglist32.TransparentColor = System.Drawing.Color.Black
        Me.imglist32.Images.SetKeyName(0, "Ekle.png")
        Me.imglist32.Images.SetKeyName(1, "Cikar.png")
        Me.imglist32.Images.SetKeyName(2, "klasik.png")
        Me.imglist32.Images.SetKeyName(3, "DogruYanlis.png")
        Me.imglist32.Images.SetKeyName(4, "Coktan Seçmeli.png")
        '
        'PanelCoktanSecmeli
        '
        Me.PanelCoktanSecmeli.Controls.Add(Me.TableKaydirma)
        Me.PanelCoktanSecmeli.Controls.Add(Me.Panel1)
        Me.PanelCoktanSecmeli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCoktanSecmeli.Location = New System.Drawing.Point(0, 0)
        Me.PanelCoktanSecmeli.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelCoktanSecmeli.Name = "PanelCoktanSecmeli"
        Me.PanelCoktanSecmeli.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PanelCoktanSecmeli.Size = New System.Drawing.Size(892, 288)
        Me.PanelCoktanSecmeli.TabIndex = 2
        Me.PanelCoktanSecmeli.TabStop = True
        '
        'TableKaydirma
        '
        Me.TableKaydirma.ColumnCount = 2
        Me.TableKaydirma.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableKaydirma.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableKaydirma.Controls.Add(Me.Panel7, 0, 0)
        Me.TableKaydirma.Controls.Add(Me.kaydirma, 1, 0)
        Me.TableKaydirma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableKaydirma.Location = New System.Drawing.Point(0, 34)
        Me.TableKaydirma.Margin = New System.Windows.Forms.Padding(0)
        Me.TableKaydirma.Name = "TableKaydirma"
        Me.TableKaydirma.RowCount = 1
        Me.TableKaydirma.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableKaydirma.Size = New System.Drawing.Size(889, 254)
        Me.TableKaydirma.TabIndex = 119
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tblCevaplar)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(869, 254)
        Me.Panel7.TabIndex = 73
        '
        'tblCevaplar
        '
        Me.tblCevaplar.ColumnCount = 5
        Me.tblCevaplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblCevaplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblCevaplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblCevaplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCevaplar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblCevaplar.Controls.Add(Me.rtbH1, 4, 7)
        Me.tblCevaplar.Controls.Add(Me.txt8, 3, 7)
        Me.tblCevaplar.Controls.Add(Me.rbH, 1, 7)
        Me.tblCevaplar.Controls.Add(Me.rtbG1, 4, 6)
        Me.tblCevaplar.Controls.Add(Me.txt7, 3, 6)
        Me.tblCevaplar.Controls.Add(Me.chkH, 0, 7)
        Me.tblCevaplar.Controls.Add(Me.rtbF1, 4, 5)
        Me.tblCevaplar.Controls.Add(Me.rbG, 1, 6)
        Me.tblCevaplar.Controls.Add(Me.txt6, 3, 5)
        Me.tblCevaplar.Controls.Add(Me.chkG, 0, 6)
        Me.tblCevaplar.Controls.Add(Me.rbF, 1, 5)
        Me.tblCevaplar.Controls.Add(Me.rtbE1, 4, 4)
        Me.tblCevaplar.Controls.Add(Me.txt5, 3, 4)
        Me.tblCevaplar.Controls.Add(Me.chkF, 0, 5)
        Me.tblCevaplar.Controls.Add(Me.rbE, 1, 4)
        Me.tblCevaplar.Controls.Add(Me.rtbD1, 4, 3)
        Me.tblCevaplar.Controls.Add(Me.chkE, 0, 4)
        Me.tblCevaplar.Controls.Add(Me.txt4, 3, 3)
        Me.tblCevaplar.Controls.Add(Me.rbD, 1, 3)
        Me.tblCevaplar.Controls.Add(Me.chkD, 0, 3)
        Me.tblCevaplar.Controls.Add(Me.rtbC1, 4, 2)
        Me.tblCevaplar.Controls.Add(Me.txt3, 3, 2)
        Me.tblCevaplar.Controls.Add(Me.chkC, 0, 2)
        Me.tblCevaplar.Controls.Add(Me.rbC, 1, 2)
        Me.tblCevaplar.Controls.Add(Me.rtbB1, 4, 1)
        Me.tblCevaplar.Controls.Add(Me.txt2, 3, 1)
        Me.tblCevaplar.Controls.Add(Me.chkB, 0, 1)
        Me.tblCevaplar.Controls.Add(Me.rbB, 1, 1)
        Me.tblCevaplar.Controls.Add(Me.chkA, 0, 0)
        Me.tblCevaplar.Controls.Add(Me.txt1, 3, 0)
        Me.tblCevaplar.Controls.Add(Me.rbA, 1, 0)
        Me.tblCevaplar.Controls.Add(Me.rtbA1, 4, 0)
        Me.tblCevaplar.Controls.Add(Me.lblCevapA, 2, 0)
        Me.tblCevaplar.Controls.Add(Me.lblCevapB, 2, 1)
        Me.tblCevaplar.Controls.Add(Me.lblCevapC, 2, 2)
        Me.tblCevaplar.Controls.Add(Me.lblCevapD, 2, 3)
        Me.tblCevaplar.Controls.Add(Me.lblCevapE, 2, 4)
        Me.tblCevaplar.Controls.Add(Me.lblCevapF, 2, 5)
        Me.tblCevaplar.Controls.Add(Me.lblCevapG, 2, 6)
        Me.tblCevaplar.Controls.Add(Me.lblCevapH, 2, 7)
        Me.tblCevaplar.Location = New System.Drawing.Point(0, 0)
        Me.tblCevaplar.Margin = New System.Windows.Forms.Padding(0)
        Me.tblCevaplar.Name = "tblCevaplar"
        Me.tblCevaplar.RowCount = 8
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCevaplar.Size = New System.Drawing.Size(847, 254)
        Me.tblCevaplar.TabIndex = 2
        '
        'rtbH1
        '
        Me.rtbH1.BackColor = System.Drawing.Color.White
        Me.rtbH1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbH1.Location = New System.Drawing.Point(847, 350)
        Me.rtbH1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbH1.Name = "rtbH1"
        Me.rtbH1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbH1.Size = New System.Drawing.Size(1, 50)
        Me.rtbH1.TabIndex = 22
        Me.rtbH1.TabStop = False
        Me.rtbH1.Text = ""
        '
        'txt8
        '
        Me.txt8.BackColor = System.Drawing.Color.White
        Me.txt8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt8.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt8.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt8.Location = New System.Drawing.Point(185, 355)
        Me.txt8.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt8.Name = "txt8"
        Me.txt8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt8.Size = New System.Drawing.Size(657, 45)
        Me.txt8.TabIndex = 9
        Me.txt8.Text = ""
        '
        'rbH
        '
        Me.rbH.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbH.ImageIndex = 0
        Me.rbH.ImageList = Me.imgList
        Me.rbH.Location = New System.Drawing.Point(60, 355)
        Me.rbH.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbH.Name = "rbH"
        Me.rbH.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbH.Size = New System.Drawing.Size(60, 45)
        Me.rbH.TabIndex = 16
        Me.rbH.Tag = "8"
        Me.rbH.UseVisualStyleBackColor = True
        '
        'rtbG1
        '
        Me.rtbG1.BackColor = System.Drawing.Color.White
        Me.rtbG1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbG1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbG1.Location = New System.Drawing.Point(847, 300)
        Me.rtbG1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbG1.Name = "rtbG1"
        Me.rtbG1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbG1.Size = New System.Drawing.Size(1, 50)
        Me.rtbG1.TabIndex = 21
        Me.rtbG1.TabStop = False
        Me.rtbG1.Text = ""
        '
        'txt7
        '
        Me.txt7.BackColor = System.Drawing.Color.White
        Me.txt7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt7.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt7.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt7.Location = New System.Drawing.Point(185, 305)
        Me.txt7.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt7.Name = "txt7"
        Me.txt7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt7.Size = New System.Drawing.Size(657, 45)
        Me.txt7.TabIndex = 8
        Me.txt7.Text = ""
        '
        'chkH
        '
        Me.chkH.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkH.ImageIndex = 0
        Me.chkH.ImageList = Me.imgList
        Me.chkH.Location = New System.Drawing.Point(0, 355)
        Me.chkH.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkH.Name = "chkH"
        Me.chkH.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkH.Size = New System.Drawing.Size(60, 45)
        Me.chkH.TabIndex = 10
        Me.chkH.TabStop = False
        Me.chkH.Tag = "128"
        Me.chkH.UseVisualStyleBackColor = True
        '
        'rtbF1
        '
        Me.rtbF1.BackColor = System.Drawing.Color.White
        Me.rtbF1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbF1.Location = New System.Drawing.Point(847, 250)
        Me.rtbF1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbF1.Name = "rtbF1"
        Me.rtbF1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbF1.Size = New System.Drawing.Size(1, 50)
        Me.rtbF1.TabIndex = 20
        Me.rtbF1.TabStop = False
        Me.rtbF1.Text = ""
        '
        'rbG
        '
        Me.rbG.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbG.ImageIndex = 0
        Me.rbG.ImageList = Me.imgList
        Me.rbG.Location = New System.Drawing.Point(60, 305)
        Me.rbG.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbG.Name = "rbG"
        Me.rbG.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbG.Size = New System.Drawing.Size(60, 45)
        Me.rbG.TabIndex = 15
        Me.rbG.Tag = "7"
        Me.rbG.UseVisualStyleBackColor = True
        '
        'txt6
        '
        Me.txt6.BackColor = System.Drawing.Color.White
        Me.txt6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt6.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt6.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt6.Location = New System.Drawing.Point(185, 255)
        Me.txt6.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt6.Name = "txt6"
        Me.txt6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt6.Size = New System.Drawing.Size(657, 45)
        Me.txt6.TabIndex = 7
        Me.txt6.Text = ""
        '
        'chkG
        '
        Me.chkG.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkG.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkG.ImageIndex = 0
        Me.chkG.ImageList = Me.imgList
        Me.chkG.Location = New System.Drawing.Point(0, 305)
        Me.chkG.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkG.Name = "chkG"
        Me.chkG.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkG.Size = New System.Drawing.Size(60, 45)
        Me.chkG.TabIndex = 10
        Me.chkG.TabStop = False
        Me.chkG.Tag = "64"
        Me.chkG.UseVisualStyleBackColor = True
        '
        'rbF
        '
        Me.rbF.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbF.ImageIndex = 0
        Me.rbF.ImageList = Me.imgList
        Me.rbF.Location = New System.Drawing.Point(60, 255)
        Me.rbF.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbF.Name = "rbF"
        Me.rbF.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbF.Size = New System.Drawing.Size(60, 45)
        Me.rbF.TabIndex = 14
        Me.rbF.Tag = "6"
        Me.rbF.UseVisualStyleBackColor = True
        '
        'rtbE1
        '
        Me.rtbE1.BackColor = System.Drawing.Color.White
        Me.rtbE1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbE1.Location = New System.Drawing.Point(847, 200)
        Me.rtbE1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbE1.Name = "rtbE1"
        Me.rtbE1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbE1.Size = New System.Drawing.Size(1, 50)
        Me.rtbE1.TabIndex = 19
        Me.rtbE1.TabStop = False
        Me.rtbE1.Text = ""
        '
        'txt5
        '
        Me.txt5.BackColor = System.Drawing.Color.White
        Me.txt5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt5.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt5.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt5.Location = New System.Drawing.Point(185, 205)
        Me.txt5.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt5.Name = "txt5"
        Me.txt5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt5.Size = New System.Drawing.Size(657, 45)
        Me.txt5.TabIndex = 6
        Me.txt5.Text = ""
        '
        'chkF
        '
        Me.chkF.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkF.ImageIndex = 0
        Me.chkF.ImageList = Me.imgList
        Me.chkF.Location = New System.Drawing.Point(0, 255)
        Me.chkF.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkF.Name = "chkF"
        Me.chkF.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkF.Size = New System.Drawing.Size(60, 45)
        Me.chkF.TabIndex = 10
        Me.chkF.TabStop = False
        Me.chkF.Tag = "32"
        Me.chkF.UseVisualStyleBackColor = True
        '
        'rbE
        '
        Me.rbE.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbE.ImageIndex = 0
        Me.rbE.ImageList = Me.imgList
        Me.rbE.Location = New System.Drawing.Point(60, 205)
        Me.rbE.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbE.Name = "rbE"
        Me.rbE.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbE.Size = New System.Drawing.Size(60, 45)
        Me.rbE.TabIndex = 13
        Me.rbE.Tag = "5"
        Me.rbE.UseVisualStyleBackColor = True
        '
        'rtbD1
        '
        Me.rtbD1.BackColor = System.Drawing.Color.White
        Me.rtbD1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbD1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbD1.Location = New System.Drawing.Point(847, 150)
        Me.rtbD1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbD1.Name = "rtbD1"
        Me.rtbD1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbD1.Size = New System.Drawing.Size(1, 50)
        Me.rtbD1.TabIndex = 18
        Me.rtbD1.TabStop = False
        Me.rtbD1.Text = ""
        '
        'chkE
        '
        Me.chkE.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkE.ImageIndex = 0
        Me.chkE.ImageList = Me.imgList
        Me.chkE.Location = New System.Drawing.Point(0, 205)
        Me.chkE.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkE.Name = "chkE"
        Me.chkE.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkE.Size = New System.Drawing.Size(60, 45)
        Me.chkE.TabIndex = 10
        Me.chkE.TabStop = False
        Me.chkE.Tag = "16"
        Me.chkE.UseVisualStyleBackColor = True
        '
        'txt4
        '
        Me.txt4.BackColor = System.Drawing.Color.White
        Me.txt4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt4.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt4.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt4.Location = New System.Drawing.Point(185, 155)
        Me.txt4.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt4.Name = "txt4"
        Me.txt4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt4.Size = New System.Drawing.Size(657, 45)
        Me.txt4.TabIndex = 5
        Me.txt4.Text = ""
        '
        'rbD
        '
        Me.rbD.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbD.ImageIndex = 0
        Me.rbD.ImageList = Me.imgList
        Me.rbD.Location = New System.Drawing.Point(60, 155)
        Me.rbD.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbD.Name = "rbD"
        Me.rbD.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbD.Size = New System.Drawing.Size(60, 45)
        Me.rbD.TabIndex = 12
        Me.rbD.Tag = "4"
        Me.rbD.UseVisualStyleBackColor = True
        '
        'chkD
        '
        Me.chkD.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkD.ImageIndex = 0
        Me.chkD.ImageList = Me.imgList
        Me.chkD.Location = New System.Drawing.Point(0, 155)
        Me.chkD.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkD.Name = "chkD"
        Me.chkD.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkD.Size = New System.Drawing.Size(60, 45)
        Me.chkD.TabIndex = 10
        Me.chkD.TabStop = False
        Me.chkD.Tag = "8"
        Me.chkD.UseVisualStyleBackColor = True
        '
        'rtbC1
        '
        Me.rtbC1.BackColor = System.Drawing.Color.White
        Me.rtbC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbC1.Location = New System.Drawing.Point(847, 100)
        Me.rtbC1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbC1.Name = "rtbC1"
        Me.rtbC1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbC1.Size = New System.Drawing.Size(1, 50)
        Me.rtbC1.TabIndex = 17
        Me.rtbC1.TabStop = False
        Me.rtbC1.Text = ""
        '
        'txt3
        '
        Me.txt3.BackColor = System.Drawing.Color.White
        Me.txt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt3.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt3.Location = New System.Drawing.Point(185, 105)
        Me.txt3.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt3.Name = "txt3"
        Me.txt3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt3.Size = New System.Drawing.Size(657, 45)
        Me.txt3.TabIndex = 4
        Me.txt3.Text = ""
        '
        'chkC
        '
        Me.chkC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkC.ImageIndex = 0
        Me.chkC.ImageList = Me.imgList
        Me.chkC.Location = New System.Drawing.Point(0, 105)
        Me.chkC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkC.Name = "chkC"
        Me.chkC.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkC.Size = New System.Drawing.Size(60, 45)
        Me.chkC.TabIndex = 10
        Me.chkC.TabStop = False
        Me.chkC.Tag = "4"
        Me.chkC.UseVisualStyleBackColor = True
        '
        'rbC
        '
        Me.rbC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbC.ImageIndex = 0
        Me.rbC.ImageList = Me.imgList
        Me.rbC.Location = New System.Drawing.Point(60, 105)
        Me.rbC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbC.Name = "rbC"
        Me.rbC.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbC.Size = New System.Drawing.Size(60, 45)
        Me.rbC.TabIndex = 11
        Me.rbC.Tag = "3"
        Me.rbC.UseVisualStyleBackColor = True
        '
        'rtbB1
        '
        Me.rtbB1.BackColor = System.Drawing.Color.White
        Me.rtbB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbB1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbB1.Location = New System.Drawing.Point(847, 50)
        Me.rtbB1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbB1.Name = "rtbB1"
        Me.rtbB1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbB1.Size = New System.Drawing.Size(1, 50)
        Me.rtbB1.TabIndex = 16
        Me.rtbB1.TabStop = False
        Me.rtbB1.Text = ""
        '
        'txt2
        '
        Me.txt2.BackColor = System.Drawing.Color.White
        Me.txt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt2.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txt2.Location = New System.Drawing.Point(185, 55)
        Me.txt2.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt2.Name = "txt2"
        Me.txt2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt2.Size = New System.Drawing.Size(657, 45)
        Me.txt2.TabIndex = 3
        Me.txt2.Text = ""
        '
        'chkB
        '
        Me.chkB.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkB.ImageIndex = 0
        Me.chkB.ImageList = Me.imgList
        Me.chkB.Location = New System.Drawing.Point(0, 55)
        Me.chkB.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkB.Name = "chkB"
        Me.chkB.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkB.Size = New System.Drawing.Size(60, 45)
        Me.chkB.TabIndex = 10
        Me.chkB.TabStop = False
        Me.chkB.Tag = "2"
        Me.chkB.UseVisualStyleBackColor = True
        '
        'rbB
        '
        Me.rbB.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbB.ImageIndex = 0
        Me.rbB.ImageList = Me.imgList
        Me.rbB.Location = New System.Drawing.Point(60, 55)
        Me.rbB.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbB.Name = "rbB"
        Me.rbB.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbB.Size = New System.Drawing.Size(60, 45)
        Me.rbB.TabIndex = 10
        Me.rbB.Tag = "2"
        Me.rbB.UseVisualStyleBackColor = True
        '
        'chkA
        '
        Me.chkA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkA.ImageIndex = 0
        Me.chkA.ImageList = Me.imgList
        Me.chkA.Location = New System.Drawing.Point(0, 5)
        Me.chkA.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkA.Name = "chkA"
        Me.chkA.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkA.Size = New System.Drawing.Size(60, 45)
        Me.chkA.TabIndex = 10
        Me.chkA.TabStop = False
        Me.chkA.Tag = "1"
        Me.chkA.UseVisualStyleBackColor = True
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.White
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.ContextMenuStrip = Me.cmSagTikMenu
        Me.txt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.txt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt1.Location = New System.Drawing.Point(185, 5)
        Me.txt1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.txt1.Name = "txt1"
        Me.txt1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txt1.Size = New System.Drawing.Size(657, 45)
        Me.txt1.TabIndex = 2
        Me.txt1.Text = ""
        '
        'rbA
        '
        Me.rbA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbA.ImageIndex = 0
        Me.rbA.ImageList = Me.imgList
        Me.rbA.Location = New System.Drawing.Point(60, 5)
        Me.rbA.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbA.Name = "rbA"
        Me.rbA.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbA.Size = New System.Drawing.Size(60, 45)
        Me.rbA.TabIndex = 9
        Me.rbA.Tag = "1"
        Me.rbA.UseVisualStyleBackColor = True
        '
        'rtbA1
        '
        Me.rtbA1.BackColor = System.Drawing.Color.White
        Me.rtbA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbA1.Location = New System.Drawing.Point(847, 0)
        Me.rtbA1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbA1.Name = "rtbA1"
        Me.rtbA1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbA1.Size = New System.Drawing.Size(1, 50)
        Me.rtbA1.TabIndex = 15
        Me.rtbA1.TabStop = False
        Me.rtbA1.Text = ""
        '
        'lblCevapA
        '
        Me.lblCevapA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapA.Location = New System.Drawing.Point(120, 0)
        Me.lblCevapA.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapA.Name = "lblCevapA"
        Me.lblCevapA.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapA.TabIndex = 11
        Me.lblCevapA.Text = "A"
        Me.lblCevapA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapB
        '
        Me.lblCevapB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapB.Location = New System.Drawing.Point(120, 50)
        Me.lblCevapB.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapB.Name = "lblCevapB"
        Me.lblCevapB.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapB.TabIndex = 11
        Me.lblCevapB.Text = "B"
        Me.lblCevapB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapC
        '
        Me.lblCevapC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapC.Location = New System.Drawing.Point(120, 100)
        Me.lblCevapC.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapC.Name = "lblCevapC"
        Me.lblCevapC.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapC.TabIndex = 11
        Me.lblCevapC.Text = "C"
        Me.lblCevapC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapD
        '
        Me.lblCevapD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapD.Location = New System.Drawing.Point(120, 150)
        Me.lblCevapD.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapD.Name = "lblCevapD"
        Me.lblCevapD.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapD.TabIndex = 11
        Me.lblCevapD.Text = "D"
        Me.lblCevapD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapE
        '
        Me.lblCevapE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapE.Location = New System.Drawing.Point(120, 200)
        Me.lblCevapE.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapE.Name = "lblCevapE"
        Me.lblCevapE.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapE.TabIndex = 11
        Me.lblCevapE.Text = "E"
        Me.lblCevapE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapF
        '
        Me.lblCevapF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapF.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapF.Location = New System.Drawing.Point(120, 250)
        Me.lblCevapF.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapF.Name = "lblCevapF"
        Me.lblCevapF.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapF.TabIndex = 11
        Me.lblCevapF.Text = "F"
        Me.lblCevapF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapG
        '
        Me.lblCevapG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapG.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapG.Location = New System.Drawing.Point(120, 300)
        Me.lblCevapG.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapG.Name = "lblCevapG"
        Me.lblCevapG.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapG.TabIndex = 11
        Me.lblCevapG.Text = "G"
        Me.lblCevapG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapH
        '
        Me.lblCevapH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapH.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapH.Location = New System.Drawing.Point(120, 350)
        Me.lblCevapH.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapH.Name = "lblCevapH"
        Me.lblCevapH.Size = New System.Drawing.Size(60, 50)
        Me.lblCevapH.TabIndex = 11
        Me.lblCevapH.Text = "H"
        Me.lblCevapH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'kaydirma
        '
        Me.kaydirma.Dock = System.Windows.Forms.DockStyle.Right
        Me.kaydirma.LargeChange = 50
        Me.kaydirma.Location = New System.Drawing.Point(869, 0)
        Me.kaydirma.Maximum = 200
        Me.kaydirma.Name = "kaydirma"
        Me.kaydirma.Size = New System.Drawing.Size(20, 254)
        Me.kaydirma.SmallChange = 45
        Me.kaydirma.TabIndex = 72
        Me.kaydirma.Value = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelUst)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(889, 34)
        Me.Panel1.TabIndex = 117
        '
        'LabelUst
        '
        Me.LabelUst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelUst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelUst.Location = New System.Drawing.Point(0, 0)
        Me.LabelUst.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelUst.Name = "LabelUst"
        Me.LabelUst.Size = New System.Drawing.Size(889, 34)
        Me.LabelUst.TabIndex = 2
        Me.LabelUst.Text = "Cevapları girin ve doğru seçeneği işaretleyin."
        Me.LabelUst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUstAciklama
        '
        Me.lblUstAciklama.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblUstAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblUstAciklama.Location = New System.Drawing.Point(51, 0)
        Me.lblUstAciklama.Name = "lblUstAciklama"
        Me.lblUstAciklama.Size = New System.Drawing.Size(199, 40)
        Me.lblUstAciklama.TabIndex = 0
        Me.lblUstAciklama.Text = "   Sorunuzu bu bölüme yazın..."
        Me.lblUstAciklama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVarsayilanPuan
        '
        Me.lblVarsayilanPuan.AutoSize = True
        Me.lblVarsayilanPuan.Location = New System.Drawing.Point(11, 180)
        Me.lblVarsayilanPuan.Name = "lblVarsayilanPuan"
        Me.lblVarsayilanPuan.Size = New System.Drawing.Size(35, 13)
        Me.lblVarsayilanPuan.TabIndex = 118
        Me.lblVarsayilanPuan.Text = " Puan"
        '
        'nmPuan
        '
        Me.nmPuan.Location = New System.Drawing.Point(11, 196)
        Me.nmPuan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmPuan.Name = "nmPuan"
        Me.nmPuan.Size = New System.Drawing.Size(127, 20)
        Me.nmPuan.TabIndex = 17
        Me.nmPuan.TabStop = False
        Me.nmPuan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nmPuan.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.Label29.Location = New System.Drawing.Point(23, 335)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 39)
        Me.Label29.TabIndex = 116
        Me.Label29.Text = "Geri Bildirim"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBildirim
        '
        Me.picBildirim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picBildirim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBildirim.Location = New System.Drawing.Point(22, 285)
        Me.picBildirim.Margin = New System.Windows.Forms.Padding(0)
        Me.picBildirim.Name = "picBildirim"
        Me.picBildirim.Size = New System.Drawing.Size(50, 50)
        Me.picBildirim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBildirim.TabIndex = 115
        Me.picBildirim.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(31, 445)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 114
        Me.Label30.Text = "İpucu"
        '
        'PicIpucu
        '
        Me.PicIpucu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicIpucu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicIpucu.Location = New System.Drawing.Point(23, 393)
        Me.PicIpucu.Margin = New System.Windows.Forms.Padding(0)
        Me.PicIpucu.Name = "PicIpucu"
        Me.PicIpucu.Size = New System.Drawing.Size(50, 50)
        Me.PicIpucu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicIpucu.TabIndex = 106
        Me.PicIpucu.TabStop = False
        '
        'imgList64
        '
        Me.imgList64.ImageStream = CType(resources.GetObject("imgList64.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList64.TransparentColor = System.Drawing.Color.Black
        Me.imgList64.Images.SetKeyName(0, "comment1.png")
        Me.imgList64.Images.SetKeyName(1, "comment.png")
        Me.imgList64.Images.SetKeyName(2, "geribildirim2.png")
        Me.imgList64.Images.SetKeyName(3, "geribildirim.png")
        Me.imgList64.Images.SetKeyName(4, "klasik.png")
        Me.imgList64.Images.SetKeyName(5, "DogruYanlis.png")
        Me.imgList64.Images.SetKeyName(6, "Coktan Seçmeli.png")
        '
        'GeçiciRtfKontrol
        '
        Me.GeçiciRtfKontrol.BackColor = System.Drawing.Color.White
        Me.GeçiciRtfKontrol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GeçiciRtfKontrol.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.GeçiciRtfKontrol.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GeçiciRtfKontrol.Location = New System.Drawing.Point(-100, -100)
        Me.GeçiciRtfKontrol.Margin = New System.Windows.Forms.Padding(0)
        Me.GeçiciRtfKontrol.Name = "GeçiciRtfKontrol"
        Me.GeçiciRtfKontrol.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.GeçiciRtfKontrol.Size = New System.Drawing.Size(51, 29)
        Me.GeçiciRtfKontrol.TabIndex = 148
        Me.GeçiciRtfKontrol.TabStop = False
        Me.GeçiciRtfKontrol.Text = ""
        '
        'TempRich
        '
        Me.TempRich.Location = New System.Drawing.Point(-100, -100)
        Me.TempRich.Name = "TempRich"
        Me.TempRich.Size = New System.Drawing.Size(51, 30)
        Me.TempRich.TabIndex = 149
        Me.TempRich.TabStop = False
        Me.TempRich.Text = ""
        '
        'panelSol
        '
        Me.panelSol.Controls.Add(Me.gosterPdf)
        Me.panelSol.Controls.Add(Me.Panel5)
        Me.panelSol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSol.Location = New System.Drawing.Point(3, 3)
        Me.panelSol.Name = "panelSol"
        Me.panelSol.Size = New System.Drawing.Size(105, 645)
        Me.panelSol.TabIndex = 155
        '
        'gosterPdf
        '
        Me.gosterPdf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gosterPdf.Location = New System.Drawing.Point(0, 0)
        Me.gosterPdf.MinimumSize = New System.Drawing.Size(20, 20)
        Me.gosterPdf.Name = "gosterPdf"
        Me.gosterPdf.Size = New System.Drawing.Size(105, 576)
        Me.gosterPdf.TabIndex = 1
        Me.gosterPdf.TabStop = False
        Me.gosterPdf.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnBelgeYukle)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 576)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(105, 69)
        Me.Panel5.TabIndex = 155
        '
        'btnBelgeYukle
        '
        Me.btnBelgeYukle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBelgeYukle.Location = New System.Drawing.Point(19, 25)
        Me.btnBelgeYukle.Name = "btnBelgeYukle"
        Me.btnBelgeYukle.Size = New System.Drawing.Size(103, 30)
        Me.btnBelgeYukle.TabIndex = 150
        Me.btnBelgeYukle.TabStop = False
        Me.btnBelgeYukle.Text = "Belge Yükle"
        Me.btnBelgeYukle.UseVisualStyleBackColor = True
        '
        'panTaban
        '
        Me.panTaban.ColumnCount = 2
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.panTaban.Controls.Add(Me.panInfo, 1, 0)
        Me.panTaban.Controls.Add(Me.panSoru, 0, 0)
        Me.panTaban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTaban.Location = New System.Drawing.Point(0, 0)
        Me.panTaban.Margin = New System.Windows.Forms.Padding(0)
        Me.panTaban.Name = "panTaban"
        Me.panTaban.RowCount = 1
        Me.panTaban.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panTaban.Size = New System.Drawing.Size(892, 581)
        Me.panTaban.TabIndex = 0
        '
        'panInfo
        '
        Me.panInfo.Controls.Add(Me.chkHepsiKalın)
        Me.panInfo.Controls.Add(Me.picBildirim)
        Me.panInfo.Controls.Add(Me.PicIpucu)
        Me.panInfo.Controls.Add(Me.ComboSinif)
        Me.panInfo.Controls.Add(Me.Label29)
        Me.panInfo.Controls.Add(Me.Label28)
        Me.panInfo.Controls.Add(Me.Label30)
        Me.panInfo.Controls.Add(Me.Label26)
        Me.panInfo.Controls.Add(Me.Label27)
        Me.panInfo.Controls.Add(Me.nmPuan)
        Me.panInfo.Controls.Add(Me.ComboZorluk)
        Me.panInfo.Controls.Add(Me.ComboAltKonu)
        Me.panInfo.Controls.Add(Me.AracCubugu)
        Me.panInfo.Controls.Add(Me.lblVarsayilanPuan)
        Me.panInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panInfo.Location = New System.Drawing.Point(892, 0)
        Me.panInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(1, 581)
        Me.panInfo.TabIndex = 157
        '
        'chkHepsiKalın
        '
        Me.chkHepsiKalın.Location = New System.Drawing.Point(14, 473)
        Me.chkHepsiKalın.Name = "chkHepsiKalın"
        Me.chkHepsiKalın.Size = New System.Drawing.Size(129, 47)
        Me.chkHepsiKalın.TabIndex = 119
        Me.chkHepsiKalın.TabStop = False
        Me.chkHepsiKalın.Text = "Hepsi kalın harf olsun"
        Me.chkHepsiKalın.UseVisualStyleBackColor = True
        '
        'panSoru
        '
        Me.panSoru.ColumnCount = 1
        Me.panSoru.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panSoru.Controls.Add(Me.Panel2, 0, 0)
        Me.panSoru.Controls.Add(Me.Panel3, 0, 1)
        Me.panSoru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSoru.Location = New System.Drawing.Point(0, 0)
        Me.panSoru.Margin = New System.Windows.Forms.Padding(0)
        Me.panSoru.Name = "panSoru"
        Me.panSoru.RowCount = 2
        Me.panSoru.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panSoru.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 288.0!))
        Me.panSoru.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.panSoru.Size = New System.Drawing.Size(892, 581)
        Me.panSoru.TabIndex = 158
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rtbTaban)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(882, 283)
        Me.Panel2.TabIndex = 1
        Me.Panel2.TabStop = True
        '
        'rtbTaban
        '
        Me.rtbTaban.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbTaban.ContextMenuStrip = Me.cmSagTikMenu
        Me.rtbTaban.DetectUrls = False
        Me.rtbTaban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTaban.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rtbTaban.Location = New System.Drawing.Point(0, 40)
        Me.rtbTaban.Name = "rtbTaban"
        Me.rtbTaban.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbTaban.Size = New System.Drawing.Size(882, 243)
        Me.rtbTaban.TabIndex = 1
        Me.rtbTaban.Text = ""
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.panSoruTipi)
        Me.Panel6.Controls.Add(Me.lblUstAciklama)
        Me.Panel6.Controls.Add(Me.lblTarananSoruNo)
        Me.Panel6.Controls.Add(Me.bBelgeGoster)
        Me.Panel6.Controls.Add(Me.bAyrintilar)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(882, 40)
        Me.Panel6.TabIndex = 121
        '
        'panSoruTipi
        '
        Me.panSoruTipi.Controls.Add(Me.cmbSoruTipi)
        Me.panSoruTipi.Controls.Add(Me.Label6)
        Me.panSoruTipi.Dock = System.Windows.Forms.DockStyle.Right
        Me.panSoruTipi.Location = New System.Drawing.Point(574, 0)
        Me.panSoruTipi.Name = "panSoruTipi"
        Me.panSoruTipi.Size = New System.Drawing.Size(228, 40)
        Me.panSoruTipi.TabIndex = 215
        Me.panSoruTipi.TabStop = True
        '
        'cmbSoruTipi
        '
        Me.cmbSoruTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoruTipi.FormattingEnabled = True
        Me.cmbSoruTipi.Items.AddRange(New Object() {"Klasik", "Doğru - Yanlış", "Çoktan Seçmeli - Tek doğru", "Çoktan Seçmeli - Çok doğru", "Kısa Cevap"})
        Me.cmbSoruTipi.Location = New System.Drawing.Point(60, 10)
        Me.cmbSoruTipi.Name = "cmbSoruTipi"
        Me.cmbSoruTipi.Size = New System.Drawing.Size(159, 21)
        Me.cmbSoruTipi.TabIndex = 2
        Me.cmbSoruTipi.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Soru Tipi"
        '
        'lblTarananSoruNo
        '
        Me.lblTarananSoruNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTarananSoruNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblTarananSoruNo.Location = New System.Drawing.Point(0, 0)
        Me.lblTarananSoruNo.Name = "lblTarananSoruNo"
        Me.lblTarananSoruNo.Size = New System.Drawing.Size(51, 40)
        Me.lblTarananSoruNo.TabIndex = 0
        Me.lblTarananSoruNo.Text = "999"
        Me.lblTarananSoruNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bBelgeGoster
        '
        Me.bBelgeGoster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bBelgeGoster.Dock = System.Windows.Forms.DockStyle.Right
        Me.bBelgeGoster.Image = CType(resources.GetObject("bBelgeGoster.Image"), System.Drawing.Image)
        Me.bBelgeGoster.Location = New System.Drawing.Point(802, 0)
        Me.bBelgeGoster.Margin = New System.Windows.Forms.Padding(0)
        Me.bBelgeGoster.Name = "bBelgeGoster"
        Me.bBelgeGoster.Size = New System.Drawing.Size(40, 40)
        Me.bBelgeGoster.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bBelgeGoster.TabIndex = 214
        Me.bBelgeGoster.TabStop = False
        '
        'bAyrintilar
        '
        Me.bAyrintilar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bAyrintilar.Dock = System.Windows.Forms.DockStyle.Right
        Me.bAyrintilar.Image = CType(resources.GetObject("bAyrintilar.Image"), System.Drawing.Image)
        Me.bAyrintilar.Location = New System.Drawing.Point(842, 0)
        Me.bAyrintilar.Margin = New System.Windows.Forms.Padding(0)
        Me.bAyrintilar.Name = "bAyrintilar"
        Me.bAyrintilar.Size = New System.Drawing.Size(40, 40)
        Me.bAyrintilar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bAyrintilar.TabIndex = 213
        Me.bAyrintilar.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PanelCoktanSecmeli)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 293)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(892, 288)
        Me.Panel3.TabIndex = 154
        '
        'panelAlt
        '
        Me.panelAlt.ColumnCount = 3
        Me.panelAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.997889!))
        Me.panelAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.019!))
        Me.panelAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.98311!))
        Me.panelAlt.Controls.Add(Me.panelSol, 0, 0)
        Me.panelAlt.Controls.Add(Me.panelSag, 2, 0)
        Me.panelAlt.Controls.Add(Me.TableLayoutPanel1, 1, 0)
        Me.panelAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelAlt.Location = New System.Drawing.Point(0, 0)
        Me.panelAlt.Margin = New System.Windows.Forms.Padding(0)
        Me.panelAlt.Name = "panelAlt"
        Me.panelAlt.RowCount = 1
        Me.panelAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panelAlt.Size = New System.Drawing.Size(1114, 651)
        Me.panelAlt.TabIndex = 159
        '
        'panelSag
        '
        Me.panelSag.ColumnCount = 1
        Me.panelSag.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panelSag.Controls.Add(Me.Panel9, 0, 1)
        Me.panelSag.Controls.Add(Me.panTaban, 0, 0)
        Me.panelSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSag.Location = New System.Drawing.Point(222, 0)
        Me.panelSag.Margin = New System.Windows.Forms.Padding(0)
        Me.panelSag.Name = "panelSag"
        Me.panelSag.RowCount = 2
        Me.panelSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panelSag.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.panelSag.Size = New System.Drawing.Size(892, 651)
        Me.panelSag.TabIndex = 158
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.panOtomatik)
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.panYonTuslari)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 582)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(892, 69)
        Me.Panel9.TabIndex = 160
        '
        'panOtomatik
        '
        Me.panOtomatik.Controls.Add(Me.btnOtomatik)
        Me.panOtomatik.Dock = System.Windows.Forms.DockStyle.Left
        Me.panOtomatik.Location = New System.Drawing.Point(230, 0)
        Me.panOtomatik.Name = "panOtomatik"
        Me.panOtomatik.Size = New System.Drawing.Size(115, 69)
        Me.panOtomatik.TabIndex = 164
        Me.panOtomatik.Visible = False
        '
        'btnOtomatik
        '
        Me.btnOtomatik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOtomatik.Location = New System.Drawing.Point(6, 18)
        Me.btnOtomatik.Name = "btnOtomatik"
        Me.btnOtomatik.Size = New System.Drawing.Size(103, 30)
        Me.btnOtomatik.TabIndex = 15
        Me.btnOtomatik.Text = "Otomatik/Elle"
        Me.btnOtomatik.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(691, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(201, 69)
        Me.Panel4.TabIndex = 155
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnGeç)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.btnTamam)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.btnIptal)
        Me.Panel8.Location = New System.Drawing.Point(0, 18)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(191, 30)
        Me.Panel8.TabIndex = 151
        '
        'btnGeç
        '
        Me.btnGeç.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGeç.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeç.Location = New System.Drawing.Point(4, 0)
        Me.btnGeç.Name = "btnGeç"
        Me.btnGeç.Size = New System.Drawing.Size(59, 30)
        Me.btnGeç.TabIndex = 16
        Me.btnGeç.Text = "Atla"
        Me.btnGeç.UseVisualStyleBackColor = True
        Me.btnGeç.Visible = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(63, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 30)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = " "
        '
        'btnTamam
        '
        Me.btnTamam.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(68, 0)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(59, 30)
        Me.btnTamam.TabIndex = 17
        Me.btnTamam.Text = "Değiştir"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(127, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(5, 30)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = " "
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(132, 0)
        Me.btnIptal.Margin = New System.Windows.Forms.Padding(0)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(59, 30)
        Me.btnIptal.TabIndex = 18
        Me.btnIptal.Text = "Çık"
        Me.btnIptal.UseVisualStyleBackColor = True
        '
        'panYonTuslari
        '
        Me.panYonTuslari.Controls.Add(Me.btnYeni)
        Me.panYonTuslari.Controls.Add(Me.btnSon)
        Me.panYonTuslari.Controls.Add(Me.btnBas)
        Me.panYonTuslari.Controls.Add(Me.btnİleri)
        Me.panYonTuslari.Controls.Add(Me.btnGeri)
        Me.panYonTuslari.Dock = System.Windows.Forms.DockStyle.Left
        Me.panYonTuslari.Location = New System.Drawing.Point(0, 0)
        Me.panYonTuslari.Name = "panYonTuslari"
        Me.panYonTuslari.Size = New System.Drawing.Size(230, 69)
        Me.panYonTuslari.TabIndex = 122
        Me.panYonTuslari.Visible = False
        '
        'btnYeni
        '
        Me.btnYeni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYeni.Location = New System.Drawing.Point(163, 18)
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.Size = New System.Drawing.Size(64, 30)
        Me.btnYeni.TabIndex = 14
        Me.btnYeni.Text = "Yeni"
        Me.btnYeni.UseVisualStyleBackColor = True
        '
        'btnSon
        '
        Me.btnSon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSon.Location = New System.Drawing.Point(124, 18)
        Me.btnSon.Name = "btnSon"
        Me.btnSon.Size = New System.Drawing.Size(33, 30)
        Me.btnSon.TabIndex = 13
        Me.btnSon.Text = ">>"
        Me.btnSon.UseVisualStyleBackColor = True
        '
        'btnBas
        '
        Me.btnBas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBas.Location = New System.Drawing.Point(7, 18)
        Me.btnBas.Name = "btnBas"
        Me.btnBas.Size = New System.Drawing.Size(33, 30)
        Me.btnBas.TabIndex = 10
        Me.btnBas.Text = "<<"
        Me.btnBas.UseVisualStyleBackColor = True
        '
        'btnİleri
        '
        Me.btnİleri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnİleri.Location = New System.Drawing.Point(85, 18)
        Me.btnİleri.Name = "btnİleri"
        Me.btnİleri.Size = New System.Drawing.Size(33, 30)
        Me.btnİleri.TabIndex = 12
        Me.btnİleri.Text = ">"
        Me.btnİleri.UseVisualStyleBackColor = True
        '
        'btnGeri
        '
        Me.btnGeri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeri.Location = New System.Drawing.Point(46, 18)
        Me.btnGeri.Name = "btnGeri"
        Me.btnGeri.Size = New System.Drawing.Size(33, 30)
        Me.btnGeri.TabIndex = 11
        Me.btnGeri.Text = "<"
        Me.btnGeri.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.panMat, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(111, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(111, 651)
        Me.TableLayoutPanel1.TabIndex = 159
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.cmbMatSoruBoyutu)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Controls.Add(Me.btnÇiz)
        Me.Panel10.Controls.Add(Me.btnTemizle)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 582)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(111, 69)
        Me.Panel10.TabIndex = 155
        Me.Panel10.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(299, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 154
        Me.Label5.Text = "Yazı Tipi Boyutu"
        '
        'cmbMatSoruBoyutu
        '
        Me.cmbMatSoruBoyutu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatSoruBoyutu.FormattingEnabled = True
        Me.cmbMatSoruBoyutu.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.cmbMatSoruBoyutu.Location = New System.Drawing.Point(388, 31)
        Me.cmbMatSoruBoyutu.Name = "cmbMatSoruBoyutu"
        Me.cmbMatSoruBoyutu.Size = New System.Drawing.Size(41, 21)
        Me.cmbMatSoruBoyutu.TabIndex = 153
        Me.cmbMatSoruBoyutu.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(419, 13)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "Önce yukarıdaki kısımda formülü yazın, daha sonra taşı butonu ile istediğiniz yer" & _
            "e taşıyın."
        '
        'btnÇiz
        '
        Me.btnÇiz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnÇiz.Location = New System.Drawing.Point(128, 29)
        Me.btnÇiz.Name = "btnÇiz"
        Me.btnÇiz.Size = New System.Drawing.Size(103, 30)
        Me.btnÇiz.TabIndex = 151
        Me.btnÇiz.TabStop = False
        Me.btnÇiz.Text = "Taşı"
        Me.btnÇiz.UseVisualStyleBackColor = True
        '
        'btnTemizle
        '
        Me.btnTemizle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTemizle.Location = New System.Drawing.Point(19, 29)
        Me.btnTemizle.Name = "btnTemizle"
        Me.btnTemizle.Size = New System.Drawing.Size(103, 30)
        Me.btnTemizle.TabIndex = 150
        Me.btnTemizle.TabStop = False
        Me.btnTemizle.Text = "Temizle"
        Me.btnTemizle.UseVisualStyleBackColor = True
        '
        'panMat
        '
        Me.panMat.Controls.Add(Me.lblYukleniyor)
        Me.panMat.Controls.Add(Me.picMat)
        Me.panMat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMat.Location = New System.Drawing.Point(0, 0)
        Me.panMat.Margin = New System.Windows.Forms.Padding(0)
        Me.panMat.Name = "panMat"
        Me.panMat.Size = New System.Drawing.Size(111, 582)
        Me.panMat.TabIndex = 159
        '
        'lblYukleniyor
        '
        Me.lblYukleniyor.AutoSize = True
        Me.lblYukleniyor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYukleniyor.Location = New System.Drawing.Point(102, 198)
        Me.lblYukleniyor.Name = "lblYukleniyor"
        Me.lblYukleniyor.Size = New System.Drawing.Size(78, 13)
        Me.lblYukleniyor.TabIndex = 157
        Me.lblYukleniyor.Text = "Yükleniyor..."
        '
        'picMat
        '
        Me.picMat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMat.Location = New System.Drawing.Point(0, 0)
        Me.picMat.Name = "picMat"
        Me.picMat.Size = New System.Drawing.Size(111, 582)
        Me.picMat.TabIndex = 156
        Me.picMat.TabStop = False
        '
        'imgArac
        '
        Me.imgArac.ImageStream = CType(resources.GetObject("imgArac.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgArac.TransparentColor = System.Drawing.Color.Transparent
        Me.imgArac.Images.SetKeyName(0, "kalın.png")
        Me.imgArac.Images.SetKeyName(1, "Eğik.png")
        Me.imgArac.Images.SetKeyName(2, "AltıÇizili.png")
        Me.imgArac.Images.SetKeyName(3, "Ustu Çizili.png")
        Me.imgArac.Images.SetKeyName(4, "Alt Simge.png")
        Me.imgArac.Images.SetKeyName(5, "Kes.png")
        Me.imgArac.Images.SetKeyName(6, "Kopyala.png")
        Me.imgArac.Images.SetKeyName(7, "MAdde.png")
        Me.imgArac.Images.SetKeyName(8, "Üst Simge.png")
        Me.imgArac.Images.SetKeyName(9, "Vurgu.png")
        Me.imgArac.Images.SetKeyName(10, "Yapıştır.png")
        Me.imgArac.Images.SetKeyName(11, "YaziRengi.png")
        '
        'frmEkleSoru
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1114, 651)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelAlt)
        Me.Controls.Add(Me.TempRich)
        Me.Controls.Add(Me.GeçiciRtfKontrol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEkleSoru"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Soru Ekleme/Değiştirme"
        Me.TopMost = True
        Me.AracCubugu.ResumeLayout(False)
        Me.AracCubugu.PerformLayout()
        Me.cmSagTikMenu.ResumeLayout(False)
        Me.PanelCoktanSecmeli.ResumeLayout(False)
        Me.TableKaydirma.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.tblCevaplar.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmPuan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBildirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicIpucu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelSol.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.panTaban.ResumeLayout(False)
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        Me.panSoru.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.panSoruTipi.ResumeLayout(False)
        Me.panSoruTipi.PerformLayout()
        CType(Me.bBelgeGoster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bAyrintilar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.panelAlt.ResumeLayout(False)
        Me.panelSag.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.panOtomatik.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.panYonTuslari.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.panMat.ResumeLayout(False)
        Me.panMat.PerformLayout()
        CType(Me.picMat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
