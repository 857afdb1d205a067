Partial Class UC_SoruTaslak
    Inherits System.Windows.Forms.UserControl

     'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC_SoruTaslak))
        Me.PanelUst = New System.Windows.Forms.Panel
        Me.lblGuncelleme = New System.Windows.Forms.Label
        Me.lblSınıf = New System.Windows.Forms.Label
        Me.PanDY = New System.Windows.Forms.Panel
        Me.picDY = New System.Windows.Forms.PictureBox
        Me.lblVarsayilanPuan = New System.Windows.Forms.Label
        Me.Link = New System.Windows.Forms.Label
        Me.KlasorumIsaretlePan = New System.Windows.Forms.Panel
        Me.KlasorumIsaretlePic = New System.Windows.Forms.PictureBox
        Me.YazdirIsaretlePan = New System.Windows.Forms.Panel
        Me.YazdirIsaretlePic = New System.Windows.Forms.PictureBox
        Me.CozulduIsaretlePan = New System.Windows.Forms.Panel
        Me.CozulduIsaretlePic = New System.Windows.Forms.PictureBox
        Me.OnemliIsaretlePan = New System.Windows.Forms.Panel
        Me.OnemliIsaretlePic = New System.Windows.Forms.PictureBox
        Me.lblZorluk = New System.Windows.Forms.Label
        Me.PanIpucu = New System.Windows.Forms.Panel
        Me.PicIpucu = New System.Windows.Forms.PictureBox
        Me.PanBayrak = New System.Windows.Forms.Panel
        Me.BayrakIsaretlePic = New System.Windows.Forms.PictureBox
        Me.lblVerilenCevap = New System.Windows.Forms.Label
        Me.LblSiraNo = New System.Windows.Forms.Label
        Me.PicTutacak = New System.Windows.Forms.PictureBox
        Me.cmsEtiket = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuEkle = New System.Windows.Forms.ToolStripMenuItem
        Me.EtiketGenel = New System.Windows.Forms.ToolStripMenuItem
        Me.EtiketOzel = New System.Windows.Forms.ToolStripMenuItem
        Me.menuKaldir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.EtiketlerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuEtiketler = New System.Windows.Forms.ToolStripMenuItem
        Me.CMenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuGonder = New System.Windows.Forms.ToolStripMenuItem
        Me.AltSoruSepeti = New System.Windows.Forms.ToolStripMenuItem
        Me.AltSuruklemeHedefi = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ışaretleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menuIconKlasorum = New System.Windows.Forms.ToolStripMenuItem
        Me.menuIconCozuldu = New System.Windows.Forms.ToolStripMenuItem
        Me.menuIconOnemli = New System.Windows.Forms.ToolStripMenuItem
        Me.menuIconYazdir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMenuKes = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMenuKopyala = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMenuYapistir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMenuSil = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMenuDuzenle = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMenuCogalt = New System.Windows.Forms.ToolStripMenuItem
        Me.rtbTaban = New System.Windows.Forms.RichTextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.IconListesi = New System.Windows.Forms.ImageList(Me.components)
        Me.PicUstluk = New System.Windows.Forms.PictureBox
        Me.GönderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMenuSoruSepeti = New System.Windows.Forms.ToolStripMenuItem
        Me.mGonderKitap = New System.Windows.Forms.ToolStripMenuItem
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eskiRichTextBox = New AxRichTextLib.AxRichTextBox
        Me.rtbgec = New System.Windows.Forms.RichTextBox
        Me.tblTaban = New System.Windows.Forms.TableLayoutPanel
        Me.tblAlt = New System.Windows.Forms.TableLayoutPanel
        Me.Pic8 = New System.Windows.Forms.PictureBox
        Me.Pic7 = New System.Windows.Forms.PictureBox
        Me.Pic6 = New System.Windows.Forms.PictureBox
        Me.Pic5 = New System.Windows.Forms.PictureBox
        Me.Pic4 = New System.Windows.Forms.PictureBox
        Me.Pic3 = New System.Windows.Forms.PictureBox
        Me.Pic2 = New System.Windows.Forms.PictureBox
        Me.rtbH1 = New System.Windows.Forms.RichTextBox
        Me.rtbH = New System.Windows.Forms.RichTextBox
        Me.rbH = New System.Windows.Forms.RadioButton
        Me.rtbG1 = New System.Windows.Forms.RichTextBox
        Me.rtbG = New System.Windows.Forms.RichTextBox
        Me.chkH = New System.Windows.Forms.CheckBox
        Me.lblCevapH = New System.Windows.Forms.Label
        Me.rtbF1 = New System.Windows.Forms.RichTextBox
        Me.rbG = New System.Windows.Forms.RadioButton
        Me.rtbF = New System.Windows.Forms.RichTextBox
        Me.chkG = New System.Windows.Forms.CheckBox
        Me.lblCevapG = New System.Windows.Forms.Label
        Me.rbF = New System.Windows.Forms.RadioButton
        Me.rtbE1 = New System.Windows.Forms.RichTextBox
        Me.rtbE = New System.Windows.Forms.RichTextBox
        Me.chkF = New System.Windows.Forms.CheckBox
        Me.lblCevapF = New System.Windows.Forms.Label
        Me.rbE = New System.Windows.Forms.RadioButton
        Me.lblCevapE = New System.Windows.Forms.Label
        Me.rtbD1 = New System.Windows.Forms.RichTextBox
        Me.chkE = New System.Windows.Forms.CheckBox
        Me.rtbD = New System.Windows.Forms.RichTextBox
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.chkD = New System.Windows.Forms.CheckBox
        Me.lblCevapD = New System.Windows.Forms.Label
        Me.rtbC1 = New System.Windows.Forms.RichTextBox
        Me.rtbC = New System.Windows.Forms.RichTextBox
        Me.chkC = New System.Windows.Forms.CheckBox
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.lblCevapC = New System.Windows.Forms.Label
        Me.rtbB1 = New System.Windows.Forms.RichTextBox
        Me.rtbB = New System.Windows.Forms.RichTextBox
        Me.chkB = New System.Windows.Forms.CheckBox
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.lblCevapB = New System.Windows.Forms.Label
        Me.lblCevapA = New System.Windows.Forms.Label
        Me.chkA = New System.Windows.Forms.CheckBox
        Me.rtbA = New System.Windows.Forms.RichTextBox
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.rtbA1 = New System.Windows.Forms.RichTextBox
        Me.Pic1 = New System.Windows.Forms.PictureBox
        Me.PanelUst.SuspendLayout()
        Me.PanDY.SuspendLayout()
        CType(Me.picDY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KlasorumIsaretlePan.SuspendLayout()
        CType(Me.KlasorumIsaretlePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YazdirIsaretlePan.SuspendLayout()
        CType(Me.YazdirIsaretlePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CozulduIsaretlePan.SuspendLayout()
        CType(Me.CozulduIsaretlePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OnemliIsaretlePan.SuspendLayout()
        CType(Me.OnemliIsaretlePic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanIpucu.SuspendLayout()
        CType(Me.PicIpucu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBayrak.SuspendLayout()
        CType(Me.BayrakIsaretlePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTutacak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsEtiket.SuspendLayout()
        Me.CMenu1.SuspendLayout()
        CType(Me.PicUstluk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eskiRichTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblTaban.SuspendLayout()
        Me.tblAlt.SuspendLayout()
        CType(Me.Pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelUst
        '
        Me.PanelUst.BackColor = System.Drawing.Color.Transparent
        Me.PanelUst.Controls.Add(Me.lblGuncelleme)
        Me.PanelUst.Controls.Add(Me.lblSınıf)
        Me.PanelUst.Controls.Add(Me.PanDY)
        Me.PanelUst.Controls.Add(Me.lblVarsayilanPuan)
        Me.PanelUst.Controls.Add(Me.Link)
        Me.PanelUst.Controls.Add(Me.KlasorumIsaretlePan)
        Me.PanelUst.Controls.Add(Me.YazdirIsaretlePan)
        Me.PanelUst.Controls.Add(Me.CozulduIsaretlePan)
        Me.PanelUst.Controls.Add(Me.OnemliIsaretlePan)
        Me.PanelUst.Controls.Add(Me.lblZorluk)
        Me.PanelUst.Controls.Add(Me.PanIpucu)
        Me.PanelUst.Controls.Add(Me.PanBayrak)
        Me.PanelUst.Controls.Add(Me.lblVerilenCevap)
        Me.PanelUst.Controls.Add(Me.LblSiraNo)
        Me.PanelUst.Controls.Add(Me.PicTutacak)
        Me.PanelUst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelUst.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUst.Location = New System.Drawing.Point(5, 10)
        Me.PanelUst.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelUst.Name = "PanelUst"
        Me.PanelUst.Size = New System.Drawing.Size(709, 32)
        Me.PanelUst.TabIndex = 0
        Me.PanelUst.TabStop = True
        '
        'lblGuncelleme
        '
        Me.lblGuncelleme.AutoSize = True
        Me.lblGuncelleme.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGuncelleme.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblGuncelleme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGuncelleme.Location = New System.Drawing.Point(147, 0)
        Me.lblGuncelleme.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGuncelleme.Name = "lblGuncelleme"
        Me.lblGuncelleme.Size = New System.Drawing.Size(17, 20)
        Me.lblGuncelleme.TabIndex = 39
        Me.lblGuncelleme.Text = "  "
        Me.ToolTip1.SetToolTip(Me.lblGuncelleme, "Güncelleme No")
        '
        'lblSınıf
        '
        Me.lblSınıf.AutoSize = True
        Me.lblSınıf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSınıf.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSınıf.Location = New System.Drawing.Point(133, 0)
        Me.lblSınıf.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSınıf.Name = "lblSınıf"
        Me.lblSınıf.Size = New System.Drawing.Size(14, 16)
        Me.lblSınıf.TabIndex = 38
        Me.lblSınıf.Text = "  "
        Me.ToolTip1.SetToolTip(Me.lblSınıf, "Sınıf Tipi")
        '
        'PanDY
        '
        Me.PanDY.Controls.Add(Me.picDY)
        Me.PanDY.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanDY.Location = New System.Drawing.Point(100, 0)
        Me.PanDY.Name = "PanDY"
        Me.PanDY.Size = New System.Drawing.Size(33, 32)
        Me.PanDY.TabIndex = 24
        Me.PanDY.Visible = False
        '
        'picDY
        '
        Me.picDY.BackColor = System.Drawing.Color.Transparent
        Me.picDY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picDY.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.picDY.Dock = System.Windows.Forms.DockStyle.Left
        Me.picDY.Location = New System.Drawing.Point(0, 0)
        Me.picDY.Name = "picDY"
        Me.picDY.Size = New System.Drawing.Size(32, 32)
        Me.picDY.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDY.TabIndex = 0
        Me.picDY.TabStop = False
        '
        'lblVarsayilanPuan
        '
        Me.lblVarsayilanPuan.AutoSize = True
        Me.lblVarsayilanPuan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVarsayilanPuan.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVarsayilanPuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblVarsayilanPuan.Location = New System.Drawing.Point(83, 0)
        Me.lblVarsayilanPuan.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVarsayilanPuan.Name = "lblVarsayilanPuan"
        Me.lblVarsayilanPuan.Size = New System.Drawing.Size(17, 20)
        Me.lblVarsayilanPuan.TabIndex = 35
        Me.lblVarsayilanPuan.Text = "  "
        Me.ToolTip1.SetToolTip(Me.lblVarsayilanPuan, "Puan")
        '
        'Link
        '
        Me.Link.AutoSize = True
        Me.Link.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Link.Dock = System.Windows.Forms.DockStyle.Right
        Me.Link.Location = New System.Drawing.Point(490, 0)
        Me.Link.Name = "Link"
        Me.Link.Size = New System.Drawing.Size(27, 13)
        Me.Link.TabIndex = 30
        Me.Link.Text = "Link"
        Me.ToolTip1.SetToolTip(Me.Link, "Soruyu Ekleyen Site/Kişi")
        '
        'KlasorumIsaretlePan
        '
        Me.KlasorumIsaretlePan.Controls.Add(Me.KlasorumIsaretlePic)
        Me.KlasorumIsaretlePan.Dock = System.Windows.Forms.DockStyle.Right
        Me.KlasorumIsaretlePan.Location = New System.Drawing.Point(517, 0)
        Me.KlasorumIsaretlePan.Margin = New System.Windows.Forms.Padding(0)
        Me.KlasorumIsaretlePan.Name = "KlasorumIsaretlePan"
        Me.KlasorumIsaretlePan.Size = New System.Drawing.Size(32, 32)
        Me.KlasorumIsaretlePan.TabIndex = 29
        '
        'KlasorumIsaretlePic
        '
        Me.KlasorumIsaretlePic.BackColor = System.Drawing.Color.Transparent
        Me.KlasorumIsaretlePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KlasorumIsaretlePic.Dock = System.Windows.Forms.DockStyle.Left
        Me.KlasorumIsaretlePic.Location = New System.Drawing.Point(0, 0)
        Me.KlasorumIsaretlePic.Margin = New System.Windows.Forms.Padding(0)
        Me.KlasorumIsaretlePic.Name = "KlasorumIsaretlePic"
        Me.KlasorumIsaretlePic.Size = New System.Drawing.Size(32, 32)
        Me.KlasorumIsaretlePic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.KlasorumIsaretlePic.TabIndex = 26
        Me.KlasorumIsaretlePic.TabStop = False
        '
        'YazdirIsaretlePan
        '
        Me.YazdirIsaretlePan.Controls.Add(Me.YazdirIsaretlePic)
        Me.YazdirIsaretlePan.Dock = System.Windows.Forms.DockStyle.Right
        Me.YazdirIsaretlePan.Location = New System.Drawing.Point(549, 0)
        Me.YazdirIsaretlePan.Name = "YazdirIsaretlePan"
        Me.YazdirIsaretlePan.Size = New System.Drawing.Size(32, 32)
        Me.YazdirIsaretlePan.TabIndex = 28
        '
        'YazdirIsaretlePic
        '
        Me.YazdirIsaretlePic.BackColor = System.Drawing.Color.Transparent
        Me.YazdirIsaretlePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.YazdirIsaretlePic.Dock = System.Windows.Forms.DockStyle.Left
        Me.YazdirIsaretlePic.Location = New System.Drawing.Point(0, 0)
        Me.YazdirIsaretlePic.Name = "YazdirIsaretlePic"
        Me.YazdirIsaretlePic.Size = New System.Drawing.Size(32, 32)
        Me.YazdirIsaretlePic.TabIndex = 26
        Me.YazdirIsaretlePic.TabStop = False
        '
        'CozulduIsaretlePan
        '
        Me.CozulduIsaretlePan.Controls.Add(Me.CozulduIsaretlePic)
        Me.CozulduIsaretlePan.Dock = System.Windows.Forms.DockStyle.Right
        Me.CozulduIsaretlePan.Location = New System.Drawing.Point(581, 0)
        Me.CozulduIsaretlePan.Name = "CozulduIsaretlePan"
        Me.CozulduIsaretlePan.Size = New System.Drawing.Size(32, 32)
        Me.CozulduIsaretlePan.TabIndex = 27
        '
        'CozulduIsaretlePic
        '
        Me.CozulduIsaretlePic.BackColor = System.Drawing.Color.Transparent
        Me.CozulduIsaretlePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CozulduIsaretlePic.Dock = System.Windows.Forms.DockStyle.Left
        Me.CozulduIsaretlePic.Location = New System.Drawing.Point(0, 0)
        Me.CozulduIsaretlePic.Name = "CozulduIsaretlePic"
        Me.CozulduIsaretlePic.Size = New System.Drawing.Size(32, 32)
        Me.CozulduIsaretlePic.TabIndex = 26
        Me.CozulduIsaretlePic.TabStop = False
        '
        'OnemliIsaretlePan
        '
        Me.OnemliIsaretlePan.Controls.Add(Me.OnemliIsaretlePic)
        Me.OnemliIsaretlePan.Dock = System.Windows.Forms.DockStyle.Right
        Me.OnemliIsaretlePan.Location = New System.Drawing.Point(613, 0)
        Me.OnemliIsaretlePan.Name = "OnemliIsaretlePan"
        Me.OnemliIsaretlePan.Size = New System.Drawing.Size(32, 32)
        Me.OnemliIsaretlePan.TabIndex = 26
        '
        'OnemliIsaretlePic
        '
        Me.OnemliIsaretlePic.BackColor = System.Drawing.Color.Transparent
        Me.OnemliIsaretlePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OnemliIsaretlePic.Dock = System.Windows.Forms.DockStyle.Left
        Me.OnemliIsaretlePic.Location = New System.Drawing.Point(0, 0)
        Me.OnemliIsaretlePic.Name = "OnemliIsaretlePic"
        Me.OnemliIsaretlePic.Size = New System.Drawing.Size(32, 32)
        Me.OnemliIsaretlePic.TabIndex = 26
        Me.OnemliIsaretlePic.TabStop = False
        '
        'lblZorluk
        '
        Me.lblZorluk.AutoSize = True
        Me.lblZorluk.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZorluk.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblZorluk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblZorluk.Location = New System.Drawing.Point(69, 0)
        Me.lblZorluk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblZorluk.Name = "lblZorluk"
        Me.lblZorluk.Size = New System.Drawing.Size(14, 16)
        Me.lblZorluk.TabIndex = 19
        Me.lblZorluk.Text = "  "
        Me.ToolTip1.SetToolTip(Me.lblZorluk, "Zorluk Tipi")
        '
        'PanIpucu
        '
        Me.PanIpucu.Controls.Add(Me.PicIpucu)
        Me.PanIpucu.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanIpucu.Location = New System.Drawing.Point(645, 0)
        Me.PanIpucu.Name = "PanIpucu"
        Me.PanIpucu.Size = New System.Drawing.Size(32, 32)
        Me.PanIpucu.TabIndex = 31
        '
        'PicIpucu
        '
        Me.PicIpucu.BackColor = System.Drawing.Color.Transparent
        Me.PicIpucu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicIpucu.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicIpucu.Location = New System.Drawing.Point(0, 0)
        Me.PicIpucu.Name = "PicIpucu"
        Me.PicIpucu.Size = New System.Drawing.Size(32, 32)
        Me.PicIpucu.TabIndex = 26
        Me.PicIpucu.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicIpucu, "ıpucu Ekle/Sil")
        '
        'PanBayrak
        '
        Me.PanBayrak.Controls.Add(Me.BayrakIsaretlePic)
        Me.PanBayrak.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanBayrak.Location = New System.Drawing.Point(677, 0)
        Me.PanBayrak.Name = "PanBayrak"
        Me.PanBayrak.Size = New System.Drawing.Size(32, 32)
        Me.PanBayrak.TabIndex = 32
        Me.PanBayrak.Visible = False
        '
        'BayrakIsaretlePic
        '
        Me.BayrakIsaretlePic.BackColor = System.Drawing.Color.Transparent
        Me.BayrakIsaretlePic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BayrakIsaretlePic.Dock = System.Windows.Forms.DockStyle.Left
        Me.BayrakIsaretlePic.Location = New System.Drawing.Point(0, 0)
        Me.BayrakIsaretlePic.Name = "BayrakIsaretlePic"
        Me.BayrakIsaretlePic.Size = New System.Drawing.Size(32, 32)
        Me.BayrakIsaretlePic.TabIndex = 26
        Me.BayrakIsaretlePic.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BayrakIsaretlePic, "Bayrak Ekle/Çıkar")
        '
        'lblVerilenCevap
        '
        Me.lblVerilenCevap.AutoSize = True
        Me.lblVerilenCevap.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerilenCevap.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVerilenCevap.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblVerilenCevap.Location = New System.Drawing.Point(42, 0)
        Me.lblVerilenCevap.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVerilenCevap.Name = "lblVerilenCevap"
        Me.lblVerilenCevap.Size = New System.Drawing.Size(27, 29)
        Me.lblVerilenCevap.TabIndex = 36
        Me.lblVerilenCevap.Text = "  "
        Me.ToolTip1.SetToolTip(Me.lblVerilenCevap, "Verilen Cevap")
        Me.lblVerilenCevap.Visible = False
        '
        'LblSiraNo
        '
        Me.LblSiraNo.AutoSize = True
        Me.LblSiraNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSiraNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSiraNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblSiraNo.Location = New System.Drawing.Point(15, 0)
        Me.LblSiraNo.Margin = New System.Windows.Forms.Padding(0)
        Me.LblSiraNo.Name = "LblSiraNo"
        Me.LblSiraNo.Size = New System.Drawing.Size(27, 29)
        Me.LblSiraNo.TabIndex = 15
        Me.LblSiraNo.Text = "  "
        '
        'PicTutacak
        '
        Me.PicTutacak.BackgroundImage = CType(resources.GetObject("PicTutacak.BackgroundImage"), System.Drawing.Image)
        Me.PicTutacak.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicTutacak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicTutacak.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicTutacak.Location = New System.Drawing.Point(0, 0)
        Me.PicTutacak.Margin = New System.Windows.Forms.Padding(0)
        Me.PicTutacak.Name = "PicTutacak"
        Me.PicTutacak.Size = New System.Drawing.Size(15, 32)
        Me.PicTutacak.TabIndex = 34
        Me.PicTutacak.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicTutacak, "Soruyu sepete göndermek için buradan tutup araç çubuğuna sürükleyin")
        '
        'cmsEtiket
        '
        Me.cmsEtiket.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuEkle, Me.menuKaldir, Me.ToolStripSeparator3, Me.EtiketlerToolStripMenuItem, Me.ToolStripSeparator4})
        Me.cmsEtiket.Name = "cmsEtiket"
        Me.cmsEtiket.OwnerItem = Me.MenuEtiketler
        Me.cmsEtiket.Size = New System.Drawing.Size(125, 82)
        '
        'menuEkle
        '
        Me.menuEkle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EtiketGenel, Me.EtiketOzel})
        Me.menuEkle.Name = "menuEkle"
        Me.menuEkle.Size = New System.Drawing.Size(124, 22)
        Me.menuEkle.Text = "Ekle"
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
        Me.menuKaldir.Size = New System.Drawing.Size(124, 22)
        Me.menuKaldir.Text = "Kaldır"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'EtiketlerToolStripMenuItem
        '
        Me.EtiketlerToolStripMenuItem.Enabled = False
        Me.EtiketlerToolStripMenuItem.Name = "EtiketlerToolStripMenuItem"
        Me.EtiketlerToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.EtiketlerToolStripMenuItem.Text = "Etiketler"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(121, 6)
        '
        'MenuEtiketler
        '
        Me.MenuEtiketler.DropDown = Me.cmsEtiket
        Me.MenuEtiketler.Name = "MenuEtiketler"
        Me.MenuEtiketler.Size = New System.Drawing.Size(123, 22)
        Me.MenuEtiketler.Text = "Etiketle"
        '
        'CMenu1
        '
        Me.CMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuGonder, Me.ToolStripSeparator1, Me.ışaretleToolStripMenuItem, Me.MenuEtiketler, Me.ToolStripSeparator6, Me.tsMenuKes, Me.tsMenuKopyala, Me.tsMenuYapistir, Me.ToolStripSeparator7, Me.tsMenuSil, Me.tsMenuDuzenle, Me.tsMenuCogalt})
        Me.CMenu1.Name = "CMenu1"
        Me.CMenu1.Size = New System.Drawing.Size(124, 220)
        '
        'menuGonder
        '
        Me.menuGonder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltSoruSepeti, Me.AltSuruklemeHedefi})
        Me.menuGonder.Name = "menuGonder"
        Me.menuGonder.Size = New System.Drawing.Size(123, 22)
        Me.menuGonder.Text = "Gönder"
        '
        'AltSoruSepeti
        '
        Me.AltSoruSepeti.Name = "AltSoruSepeti"
        Me.AltSoruSepeti.Size = New System.Drawing.Size(180, 22)
        Me.AltSoruSepeti.Text = "Soru Sepeti"
        '
        'AltSuruklemeHedefi
        '
        Me.AltSuruklemeHedefi.Name = "AltSuruklemeHedefi"
        Me.AltSuruklemeHedefi.Size = New System.Drawing.Size(180, 22)
        Me.AltSuruklemeHedefi.Text = "Sürükleme Hedefine"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(120, 6)
        '
        'ışaretleToolStripMenuItem
        '
        Me.ışaretleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuIconKlasorum, Me.menuIconCozuldu, Me.menuIconOnemli, Me.menuIconYazdir})
        Me.ışaretleToolStripMenuItem.Name = "ışaretleToolStripMenuItem"
        Me.ışaretleToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.ışaretleToolStripMenuItem.Text = "ışaretle"
        '
        'menuIconKlasorum
        '
        Me.menuIconKlasorum.Name = "menuIconKlasorum"
        Me.menuIconKlasorum.Size = New System.Drawing.Size(123, 22)
        Me.menuIconKlasorum.Text = "Klasör"
        '
        'menuIconCozuldu
        '
        Me.menuIconCozuldu.Name = "menuIconCozuldu"
        Me.menuIconCozuldu.Size = New System.Drawing.Size(123, 22)
        Me.menuIconCozuldu.Text = "Ünlem"
        '
        'menuIconOnemli
        '
        Me.menuIconOnemli.Name = "menuIconOnemli"
        Me.menuIconOnemli.Size = New System.Drawing.Size(123, 22)
        Me.menuIconOnemli.Text = "Soru"
        '
        'menuIconYazdir
        '
        Me.menuIconYazdir.Name = "menuIconYazdir"
        Me.menuIconYazdir.Size = New System.Drawing.Size(123, 22)
        Me.menuIconYazdir.Text = "Çözüldü"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(120, 6)
        '
        'tsMenuKes
        '
        Me.tsMenuKes.Name = "tsMenuKes"
        Me.tsMenuKes.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuKes.Text = "Kes"
        '
        'tsMenuKopyala
        '
        Me.tsMenuKopyala.Name = "tsMenuKopyala"
        Me.tsMenuKopyala.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuKopyala.Text = "Kopyala"
        '
        'tsMenuYapistir
        '
        Me.tsMenuYapistir.Enabled = False
        Me.tsMenuYapistir.Name = "tsMenuYapistir"
        Me.tsMenuYapistir.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuYapistir.Text = "Yapıştır"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(120, 6)
        '
        'tsMenuSil
        '
        Me.tsMenuSil.Name = "tsMenuSil"
        Me.tsMenuSil.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuSil.Text = "Sil"
        '
        'tsMenuDuzenle
        '
        Me.tsMenuDuzenle.Name = "tsMenuDuzenle"
        Me.tsMenuDuzenle.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuDuzenle.Text = "Düzenle"
        '
        'tsMenuCogalt
        '
        Me.tsMenuCogalt.Name = "tsMenuCogalt"
        Me.tsMenuCogalt.Size = New System.Drawing.Size(123, 22)
        Me.tsMenuCogalt.Text = "Çoğalt"
        '
        'rtbTaban
        '
        Me.rtbTaban.BackColor = System.Drawing.Color.White
        Me.rtbTaban.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbTaban.ContextMenuStrip = Me.CMenu1
        Me.rtbTaban.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbTaban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTaban.Location = New System.Drawing.Point(3, 3)
        Me.rtbTaban.Name = "rtbTaban"
        Me.rtbTaban.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTaban.Size = New System.Drawing.Size(703, 122)
        Me.rtbTaban.TabIndex = 2
        Me.rtbTaban.TabStop = False
        Me.rtbTaban.Text = ""
        '
        'ToolTip1
        '
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'IconListesi
        '
        Me.IconListesi.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IconListesi.ImageSize = New System.Drawing.Size(16, 16)
        Me.IconListesi.TransparentColor = System.Drawing.Color.Transparent
        '
        'PicUstluk
        '
        Me.PicUstluk.Dock = System.Windows.Forms.DockStyle.Top
        Me.PicUstluk.Location = New System.Drawing.Point(5, 5)
        Me.PicUstluk.Name = "PicUstluk"
        Me.PicUstluk.Size = New System.Drawing.Size(709, 5)
        Me.PicUstluk.TabIndex = 4
        Me.PicUstluk.TabStop = False
        '
        'GönderToolStripMenuItem
        '
        Me.GönderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMenuSoruSepeti, Me.mGonderKitap})
        Me.GönderToolStripMenuItem.Name = "GönderToolStripMenuItem"
        Me.GönderToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GönderToolStripMenuItem.Text = "Gönder"
        '
        'tsMenuSoruSepeti
        '
        Me.tsMenuSoruSepeti.Name = "tsMenuSoruSepeti"
        Me.tsMenuSoruSepeti.Size = New System.Drawing.Size(140, 22)
        Me.tsMenuSoruSepeti.Text = "Soru Sepeti"
        '
        'mGonderKitap
        '
        Me.mGonderKitap.Name = "mGonderKitap"
        Me.mGonderKitap.Size = New System.Drawing.Size(140, 22)
        Me.mGonderKitap.Text = "Kitap"
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Empty
        Me.imgList.Images.SetKeyName(0, "help1.png")
        Me.imgList.Images.SetKeyName(1, "help.png")
        Me.imgList.Images.SetKeyName(2, "warning1.png")
        Me.imgList.Images.SetKeyName(3, "warning.png")
        Me.imgList.Images.SetKeyName(4, "accept1.png")
        Me.imgList.Images.SetKeyName(5, "accept.png")
        Me.imgList.Images.SetKeyName(6, "folder1.png")
        Me.imgList.Images.SetKeyName(7, "folder.png")
        Me.imgList.Images.SetKeyName(8, "Dogru.png")
        Me.imgList.Images.SetKeyName(9, "yanlis.png")
        Me.imgList.Images.SetKeyName(10, "bos.bmp")
        Me.imgList.Images.SetKeyName(11, "comment.png")
        Me.imgList.Images.SetKeyName(12, "comment1.png")
        Me.imgList.Images.SetKeyName(13, "bayrak2.png")
        Me.imgList.Images.SetKeyName(14, "bayrak.png")
        Me.imgList.Images.SetKeyName(15, "11.png")
        Me.imgList.Images.SetKeyName(16, "22.png")
        '
        'eskiRichTextBox
        '
        Me.eskiRichTextBox.AllowDrop = True
        Me.eskiRichTextBox.Location = New System.Drawing.Point(-50, -50)
        Me.eskiRichTextBox.Name = "eskiRichTextBox"
        Me.eskiRichTextBox.OcxState = CType(resources.GetObject("eskiRichTextBox.OcxState"), System.Windows.Forms.AxHost.State)
        Me.eskiRichTextBox.Size = New System.Drawing.Size(1, 1)
        Me.eskiRichTextBox.TabIndex = 5
        Me.eskiRichTextBox.Visible = False
        '
        'rtbgec
        '
        Me.rtbgec.BackColor = System.Drawing.Color.White
        Me.rtbgec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbgec.ContextMenuStrip = Me.CMenu1
        Me.rtbgec.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbgec.Location = New System.Drawing.Point(-100, -100)
        Me.rtbgec.Name = "rtbgec"
        Me.rtbgec.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbgec.Size = New System.Drawing.Size(39, 17)
        Me.rtbgec.TabIndex = 6
        Me.rtbgec.TabStop = False
        Me.rtbgec.Text = ""
        Me.rtbgec.Visible = False
        '
        'tblTaban
        '
        Me.tblTaban.ColumnCount = 1
        Me.tblTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblTaban.Controls.Add(Me.rtbTaban, 0, 0)
        Me.tblTaban.Controls.Add(Me.tblAlt, 0, 1)
        Me.tblTaban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblTaban.Location = New System.Drawing.Point(5, 42)
        Me.tblTaban.Name = "tblTaban"
        Me.tblTaban.RowCount = 2
        Me.tblTaban.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblTaban.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tblTaban.Size = New System.Drawing.Size(709, 562)
        Me.tblTaban.TabIndex = 26
        '
        'tblAlt
        '
        Me.tblAlt.ColumnCount = 6
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblAlt.Controls.Add(Me.Pic8, 1, 7)
        Me.tblAlt.Controls.Add(Me.Pic7, 1, 6)
        Me.tblAlt.Controls.Add(Me.Pic6, 1, 5)
        Me.tblAlt.Controls.Add(Me.Pic5, 1, 4)
        Me.tblAlt.Controls.Add(Me.Pic4, 1, 3)
        Me.tblAlt.Controls.Add(Me.Pic3, 1, 2)
        Me.tblAlt.Controls.Add(Me.Pic2, 1, 1)
        Me.tblAlt.Controls.Add(Me.rtbH1, 5, 7)
        Me.tblAlt.Controls.Add(Me.rtbH, 4, 7)
        Me.tblAlt.Controls.Add(Me.rbH, 3, 7)
        Me.tblAlt.Controls.Add(Me.rtbG1, 5, 6)
        Me.tblAlt.Controls.Add(Me.rtbG, 4, 6)
        Me.tblAlt.Controls.Add(Me.chkH, 2, 7)
        Me.tblAlt.Controls.Add(Me.lblCevapH, 0, 7)
        Me.tblAlt.Controls.Add(Me.rtbF1, 5, 5)
        Me.tblAlt.Controls.Add(Me.rbG, 3, 6)
        Me.tblAlt.Controls.Add(Me.rtbF, 4, 5)
        Me.tblAlt.Controls.Add(Me.chkG, 2, 6)
        Me.tblAlt.Controls.Add(Me.lblCevapG, 0, 6)
        Me.tblAlt.Controls.Add(Me.rbF, 3, 5)
        Me.tblAlt.Controls.Add(Me.rtbE1, 5, 4)
        Me.tblAlt.Controls.Add(Me.rtbE, 4, 4)
        Me.tblAlt.Controls.Add(Me.chkF, 2, 5)
        Me.tblAlt.Controls.Add(Me.lblCevapF, 0, 5)
        Me.tblAlt.Controls.Add(Me.rbE, 3, 4)
        Me.tblAlt.Controls.Add(Me.lblCevapE, 0, 4)
        Me.tblAlt.Controls.Add(Me.rtbD1, 5, 3)
        Me.tblAlt.Controls.Add(Me.chkE, 2, 4)
        Me.tblAlt.Controls.Add(Me.rtbD, 4, 3)
        Me.tblAlt.Controls.Add(Me.rbD, 3, 3)
        Me.tblAlt.Controls.Add(Me.chkD, 2, 3)
        Me.tblAlt.Controls.Add(Me.lblCevapD, 0, 3)
        Me.tblAlt.Controls.Add(Me.rtbC1, 5, 2)
        Me.tblAlt.Controls.Add(Me.rtbC, 4, 2)
        Me.tblAlt.Controls.Add(Me.chkC, 2, 2)
        Me.tblAlt.Controls.Add(Me.rbC, 3, 2)
        Me.tblAlt.Controls.Add(Me.lblCevapC, 0, 2)
        Me.tblAlt.Controls.Add(Me.rtbB1, 5, 1)
        Me.tblAlt.Controls.Add(Me.rtbB, 4, 1)
        Me.tblAlt.Controls.Add(Me.chkB, 2, 1)
        Me.tblAlt.Controls.Add(Me.rbB, 3, 1)
        Me.tblAlt.Controls.Add(Me.lblCevapB, 0, 1)
        Me.tblAlt.Controls.Add(Me.lblCevapA, 0, 0)
        Me.tblAlt.Controls.Add(Me.chkA, 2, 0)
        Me.tblAlt.Controls.Add(Me.rtbA, 4, 0)
        Me.tblAlt.Controls.Add(Me.rbA, 3, 0)
        Me.tblAlt.Controls.Add(Me.rtbA1, 5, 0)
        Me.tblAlt.Controls.Add(Me.Pic1, 1, 0)
        Me.tblAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAlt.Location = New System.Drawing.Point(0, 128)
        Me.tblAlt.Margin = New System.Windows.Forms.Padding(0)
        Me.tblAlt.Name = "tblAlt"
        Me.tblAlt.RowCount = 8
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblAlt.Size = New System.Drawing.Size(709, 434)
        Me.tblAlt.TabIndex = 23
        '
        'Pic8
        '
        Me.Pic8.Location = New System.Drawing.Point(20, 210)
        Me.Pic8.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic8.Name = "Pic8"
        Me.Pic8.Size = New System.Drawing.Size(30, 30)
        Me.Pic8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic8.TabIndex = 30
        Me.Pic8.TabStop = False
        '
        'Pic7
        '
        Me.Pic7.Location = New System.Drawing.Point(20, 180)
        Me.Pic7.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic7.Name = "Pic7"
        Me.Pic7.Size = New System.Drawing.Size(30, 30)
        Me.Pic7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic7.TabIndex = 29
        Me.Pic7.TabStop = False
        '
        'Pic6
        '
        Me.Pic6.Location = New System.Drawing.Point(20, 150)
        Me.Pic6.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic6.Name = "Pic6"
        Me.Pic6.Size = New System.Drawing.Size(30, 30)
        Me.Pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic6.TabIndex = 28
        Me.Pic6.TabStop = False
        '
        'Pic5
        '
        Me.Pic5.Location = New System.Drawing.Point(20, 120)
        Me.Pic5.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic5.Name = "Pic5"
        Me.Pic5.Size = New System.Drawing.Size(30, 30)
        Me.Pic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic5.TabIndex = 27
        Me.Pic5.TabStop = False
        '
        'Pic4
        '
        Me.Pic4.Location = New System.Drawing.Point(20, 90)
        Me.Pic4.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic4.Name = "Pic4"
        Me.Pic4.Size = New System.Drawing.Size(30, 30)
        Me.Pic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic4.TabIndex = 26
        Me.Pic4.TabStop = False
        '
        'Pic3
        '
        Me.Pic3.Location = New System.Drawing.Point(20, 60)
        Me.Pic3.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic3.Name = "Pic3"
        Me.Pic3.Size = New System.Drawing.Size(30, 30)
        Me.Pic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic3.TabIndex = 25
        Me.Pic3.TabStop = False
        '
        'Pic2
        '
        Me.Pic2.Location = New System.Drawing.Point(20, 30)
        Me.Pic2.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(30, 30)
        Me.Pic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic2.TabIndex = 24
        Me.Pic2.TabStop = False
        '
        'rtbH1
        '
        Me.rtbH1.BackColor = System.Drawing.Color.White
        Me.rtbH1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbH1.ContextMenuStrip = Me.CMenu1
        Me.rtbH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbH1.Location = New System.Drawing.Point(709, 210)
        Me.rtbH1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbH1.Name = "rtbH1"
        Me.rtbH1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbH1.Size = New System.Drawing.Size(1, 224)
        Me.rtbH1.TabIndex = 22
        Me.rtbH1.TabStop = False
        Me.rtbH1.Text = ""
        '
        'rtbH
        '
        Me.rtbH.BackColor = System.Drawing.Color.White
        Me.rtbH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbH.ContextMenuStrip = Me.CMenu1
        Me.rtbH.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbH.Location = New System.Drawing.Point(110, 215)
        Me.rtbH.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbH.Name = "rtbH"
        Me.rtbH.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbH.Size = New System.Drawing.Size(599, 219)
        Me.rtbH.TabIndex = 16
        Me.rtbH.TabStop = False
        Me.rtbH.Text = ""
        '
        'rbH
        '
        Me.rbH.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbH.Location = New System.Drawing.Point(80, 215)
        Me.rbH.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbH.Name = "rbH"
        Me.rbH.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbH.Size = New System.Drawing.Size(30, 219)
        Me.rbH.TabIndex = 16
        Me.rbH.TabStop = True
        Me.rbH.UseVisualStyleBackColor = True
        '
        'rtbG1
        '
        Me.rtbG1.BackColor = System.Drawing.Color.White
        Me.rtbG1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbG1.ContextMenuStrip = Me.CMenu1
        Me.rtbG1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbG1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbG1.Location = New System.Drawing.Point(709, 180)
        Me.rtbG1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbG1.Name = "rtbG1"
        Me.rtbG1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbG1.Size = New System.Drawing.Size(1, 30)
        Me.rtbG1.TabIndex = 21
        Me.rtbG1.TabStop = False
        Me.rtbG1.Text = ""
        '
        'rtbG
        '
        Me.rtbG.BackColor = System.Drawing.Color.White
        Me.rtbG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbG.ContextMenuStrip = Me.CMenu1
        Me.rtbG.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbG.Location = New System.Drawing.Point(110, 185)
        Me.rtbG.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbG.Name = "rtbG"
        Me.rtbG.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbG.Size = New System.Drawing.Size(599, 25)
        Me.rtbG.TabIndex = 15
        Me.rtbG.TabStop = False
        Me.rtbG.Text = ""
        '
        'chkH
        '
        Me.chkH.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkH.Location = New System.Drawing.Point(50, 215)
        Me.chkH.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkH.Name = "chkH"
        Me.chkH.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkH.Size = New System.Drawing.Size(30, 219)
        Me.chkH.TabIndex = 10
        Me.chkH.UseVisualStyleBackColor = True
        '
        'lblCevapH
        '
        Me.lblCevapH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapH.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapH.Location = New System.Drawing.Point(0, 210)
        Me.lblCevapH.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapH.Name = "lblCevapH"
        Me.lblCevapH.Size = New System.Drawing.Size(20, 224)
        Me.lblCevapH.TabIndex = 11
        Me.lblCevapH.Text = "H"
        '
        'rtbF1
        '
        Me.rtbF1.BackColor = System.Drawing.Color.White
        Me.rtbF1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbF1.ContextMenuStrip = Me.CMenu1
        Me.rtbF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbF1.Location = New System.Drawing.Point(709, 150)
        Me.rtbF1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbF1.Name = "rtbF1"
        Me.rtbF1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbF1.Size = New System.Drawing.Size(1, 30)
        Me.rtbF1.TabIndex = 20
        Me.rtbF1.TabStop = False
        Me.rtbF1.Text = ""
        '
        'rbG
        '
        Me.rbG.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbG.Location = New System.Drawing.Point(80, 185)
        Me.rbG.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbG.Name = "rbG"
        Me.rbG.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbG.Size = New System.Drawing.Size(30, 25)
        Me.rbG.TabIndex = 15
        Me.rbG.TabStop = True
        Me.rbG.UseVisualStyleBackColor = True
        '
        'rtbF
        '
        Me.rtbF.BackColor = System.Drawing.Color.White
        Me.rtbF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbF.ContextMenuStrip = Me.CMenu1
        Me.rtbF.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbF.Location = New System.Drawing.Point(110, 155)
        Me.rtbF.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbF.Name = "rtbF"
        Me.rtbF.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbF.Size = New System.Drawing.Size(599, 25)
        Me.rtbF.TabIndex = 14
        Me.rtbF.TabStop = False
        Me.rtbF.Text = ""
        '
        'chkG
        '
        Me.chkG.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkG.Location = New System.Drawing.Point(50, 185)
        Me.chkG.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkG.Name = "chkG"
        Me.chkG.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkG.Size = New System.Drawing.Size(30, 25)
        Me.chkG.TabIndex = 10
        Me.chkG.UseVisualStyleBackColor = True
        '
        'lblCevapG
        '
        Me.lblCevapG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapG.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapG.Location = New System.Drawing.Point(0, 180)
        Me.lblCevapG.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapG.Name = "lblCevapG"
        Me.lblCevapG.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapG.TabIndex = 11
        Me.lblCevapG.Text = "G"
        '
        'rbF
        '
        Me.rbF.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbF.Location = New System.Drawing.Point(80, 155)
        Me.rbF.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbF.Name = "rbF"
        Me.rbF.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbF.Size = New System.Drawing.Size(30, 25)
        Me.rbF.TabIndex = 14
        Me.rbF.TabStop = True
        Me.rbF.UseVisualStyleBackColor = True
        '
        'rtbE1
        '
        Me.rtbE1.BackColor = System.Drawing.Color.White
        Me.rtbE1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbE1.ContextMenuStrip = Me.CMenu1
        Me.rtbE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbE1.Location = New System.Drawing.Point(709, 120)
        Me.rtbE1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbE1.Name = "rtbE1"
        Me.rtbE1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbE1.Size = New System.Drawing.Size(1, 30)
        Me.rtbE1.TabIndex = 19
        Me.rtbE1.TabStop = False
        Me.rtbE1.Text = ""
        '
        'rtbE
        '
        Me.rtbE.BackColor = System.Drawing.Color.White
        Me.rtbE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbE.ContextMenuStrip = Me.CMenu1
        Me.rtbE.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbE.Location = New System.Drawing.Point(110, 125)
        Me.rtbE.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbE.Name = "rtbE"
        Me.rtbE.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbE.Size = New System.Drawing.Size(599, 25)
        Me.rtbE.TabIndex = 13
        Me.rtbE.TabStop = False
        Me.rtbE.Text = ""
        '
        'chkF
        '
        Me.chkF.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkF.Location = New System.Drawing.Point(50, 155)
        Me.chkF.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkF.Name = "chkF"
        Me.chkF.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkF.Size = New System.Drawing.Size(30, 25)
        Me.chkF.TabIndex = 10
        Me.chkF.UseVisualStyleBackColor = True
        '
        'lblCevapF
        '
        Me.lblCevapF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapF.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapF.Location = New System.Drawing.Point(0, 150)
        Me.lblCevapF.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapF.Name = "lblCevapF"
        Me.lblCevapF.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapF.TabIndex = 11
        Me.lblCevapF.Text = "F"
        '
        'rbE
        '
        Me.rbE.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbE.Location = New System.Drawing.Point(80, 125)
        Me.rbE.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbE.Name = "rbE"
        Me.rbE.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbE.Size = New System.Drawing.Size(30, 25)
        Me.rbE.TabIndex = 13
        Me.rbE.TabStop = True
        Me.rbE.UseVisualStyleBackColor = True
        '
        'lblCevapE
        '
        Me.lblCevapE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapE.Location = New System.Drawing.Point(0, 120)
        Me.lblCevapE.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapE.Name = "lblCevapE"
        Me.lblCevapE.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapE.TabIndex = 11
        Me.lblCevapE.Text = "E"
        '
        'rtbD1
        '
        Me.rtbD1.BackColor = System.Drawing.Color.White
        Me.rtbD1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbD1.ContextMenuStrip = Me.CMenu1
        Me.rtbD1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbD1.Location = New System.Drawing.Point(709, 90)
        Me.rtbD1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbD1.Name = "rtbD1"
        Me.rtbD1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbD1.Size = New System.Drawing.Size(1, 30)
        Me.rtbD1.TabIndex = 18
        Me.rtbD1.TabStop = False
        Me.rtbD1.Text = ""
        '
        'chkE
        '
        Me.chkE.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkE.Location = New System.Drawing.Point(50, 125)
        Me.chkE.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkE.Name = "chkE"
        Me.chkE.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkE.Size = New System.Drawing.Size(30, 25)
        Me.chkE.TabIndex = 10
        Me.chkE.UseVisualStyleBackColor = True
        '
        'rtbD
        '
        Me.rtbD.BackColor = System.Drawing.Color.White
        Me.rtbD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbD.ContextMenuStrip = Me.CMenu1
        Me.rtbD.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbD.Location = New System.Drawing.Point(110, 95)
        Me.rtbD.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbD.Name = "rtbD"
        Me.rtbD.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbD.Size = New System.Drawing.Size(599, 25)
        Me.rtbD.TabIndex = 12
        Me.rtbD.TabStop = False
        Me.rtbD.Text = ""
        '
        'rbD
        '
        Me.rbD.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbD.Location = New System.Drawing.Point(80, 95)
        Me.rbD.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbD.Name = "rbD"
        Me.rbD.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbD.Size = New System.Drawing.Size(30, 25)
        Me.rbD.TabIndex = 12
        Me.rbD.TabStop = True
        Me.rbD.UseVisualStyleBackColor = True
        '
        'chkD
        '
        Me.chkD.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkD.Location = New System.Drawing.Point(50, 95)
        Me.chkD.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkD.Name = "chkD"
        Me.chkD.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkD.Size = New System.Drawing.Size(30, 25)
        Me.chkD.TabIndex = 10
        Me.chkD.UseVisualStyleBackColor = True
        '
        'lblCevapD
        '
        Me.lblCevapD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapD.Location = New System.Drawing.Point(0, 90)
        Me.lblCevapD.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapD.Name = "lblCevapD"
        Me.lblCevapD.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapD.TabIndex = 11
        Me.lblCevapD.Text = "D"
        '
        'rtbC1
        '
        Me.rtbC1.BackColor = System.Drawing.Color.White
        Me.rtbC1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbC1.ContextMenuStrip = Me.CMenu1
        Me.rtbC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbC1.Location = New System.Drawing.Point(709, 60)
        Me.rtbC1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbC1.Name = "rtbC1"
        Me.rtbC1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbC1.Size = New System.Drawing.Size(1, 30)
        Me.rtbC1.TabIndex = 17
        Me.rtbC1.TabStop = False
        Me.rtbC1.Text = ""
        '
        'rtbC
        '
        Me.rtbC.BackColor = System.Drawing.Color.White
        Me.rtbC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbC.ContextMenuStrip = Me.CMenu1
        Me.rtbC.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbC.Location = New System.Drawing.Point(110, 65)
        Me.rtbC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbC.Name = "rtbC"
        Me.rtbC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbC.Size = New System.Drawing.Size(599, 25)
        Me.rtbC.TabIndex = 11
        Me.rtbC.TabStop = False
        Me.rtbC.Text = ""
        '
        'chkC
        '
        Me.chkC.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkC.Location = New System.Drawing.Point(50, 65)
        Me.chkC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkC.Name = "chkC"
        Me.chkC.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkC.Size = New System.Drawing.Size(30, 25)
        Me.chkC.TabIndex = 10
        Me.chkC.UseVisualStyleBackColor = True
        '
        'rbC
        '
        Me.rbC.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbC.Location = New System.Drawing.Point(80, 65)
        Me.rbC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbC.Name = "rbC"
        Me.rbC.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbC.Size = New System.Drawing.Size(30, 25)
        Me.rbC.TabIndex = 11
        Me.rbC.TabStop = True
        Me.rbC.UseVisualStyleBackColor = True
        '
        'lblCevapC
        '
        Me.lblCevapC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapC.Location = New System.Drawing.Point(0, 60)
        Me.lblCevapC.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapC.Name = "lblCevapC"
        Me.lblCevapC.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapC.TabIndex = 11
        Me.lblCevapC.Text = "C"
        '
        'rtbB1
        '
        Me.rtbB1.BackColor = System.Drawing.Color.White
        Me.rtbB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbB1.ContextMenuStrip = Me.CMenu1
        Me.rtbB1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbB1.Location = New System.Drawing.Point(709, 30)
        Me.rtbB1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbB1.Name = "rtbB1"
        Me.rtbB1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbB1.Size = New System.Drawing.Size(1, 30)
        Me.rtbB1.TabIndex = 16
        Me.rtbB1.TabStop = False
        Me.rtbB1.Text = ""
        '
        'rtbB
        '
        Me.rtbB.BackColor = System.Drawing.Color.White
        Me.rtbB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbB.ContextMenuStrip = Me.CMenu1
        Me.rtbB.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbB.Location = New System.Drawing.Point(110, 35)
        Me.rtbB.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbB.Name = "rtbB"
        Me.rtbB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbB.Size = New System.Drawing.Size(599, 25)
        Me.rtbB.TabIndex = 10
        Me.rtbB.TabStop = False
        Me.rtbB.Text = ""
        '
        'chkB
        '
        Me.chkB.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkB.Location = New System.Drawing.Point(50, 35)
        Me.chkB.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkB.Name = "chkB"
        Me.chkB.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkB.Size = New System.Drawing.Size(30, 25)
        Me.chkB.TabIndex = 10
        Me.chkB.UseVisualStyleBackColor = True
        '
        'rbB
        '
        Me.rbB.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbB.Location = New System.Drawing.Point(80, 35)
        Me.rbB.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbB.Name = "rbB"
        Me.rbB.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbB.Size = New System.Drawing.Size(30, 25)
        Me.rbB.TabIndex = 10
        Me.rbB.TabStop = True
        Me.rbB.UseVisualStyleBackColor = True
        '
        'lblCevapB
        '
        Me.lblCevapB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapB.Location = New System.Drawing.Point(0, 30)
        Me.lblCevapB.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapB.Name = "lblCevapB"
        Me.lblCevapB.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapB.TabIndex = 11
        Me.lblCevapB.Text = "B"
        '
        'lblCevapA
        '
        Me.lblCevapA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCevapA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCevapA.Location = New System.Drawing.Point(0, 0)
        Me.lblCevapA.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCevapA.Name = "lblCevapA"
        Me.lblCevapA.Size = New System.Drawing.Size(20, 30)
        Me.lblCevapA.TabIndex = 11
        Me.lblCevapA.Text = "A"
        '
        'chkA
        '
        Me.chkA.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkA.Location = New System.Drawing.Point(50, 5)
        Me.chkA.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.chkA.Name = "chkA"
        Me.chkA.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkA.Size = New System.Drawing.Size(30, 25)
        Me.chkA.TabIndex = 10
        Me.chkA.UseVisualStyleBackColor = True
        '
        'rtbA
        '
        Me.rtbA.BackColor = System.Drawing.Color.White
        Me.rtbA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbA.ContextMenuStrip = Me.CMenu1
        Me.rtbA.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbA.Location = New System.Drawing.Point(110, 5)
        Me.rtbA.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rtbA.Name = "rtbA"
        Me.rtbA.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbA.Size = New System.Drawing.Size(599, 25)
        Me.rtbA.TabIndex = 9
        Me.rtbA.TabStop = False
        Me.rtbA.Text = ""
        '
        'rbA
        '
        Me.rbA.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbA.Location = New System.Drawing.Point(80, 5)
        Me.rbA.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.rbA.Name = "rbA"
        Me.rbA.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbA.Size = New System.Drawing.Size(30, 25)
        Me.rbA.TabIndex = 9
        Me.rbA.TabStop = True
        Me.rbA.UseVisualStyleBackColor = True
        '
        'rtbA1
        '
        Me.rtbA1.BackColor = System.Drawing.Color.White
        Me.rtbA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbA1.ContextMenuStrip = Me.CMenu1
        Me.rtbA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.rtbA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbA1.Location = New System.Drawing.Point(709, 0)
        Me.rtbA1.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbA1.Name = "rtbA1"
        Me.rtbA1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbA1.Size = New System.Drawing.Size(1, 30)
        Me.rtbA1.TabIndex = 15
        Me.rtbA1.TabStop = False
        Me.rtbA1.Text = ""
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(20, 0)
        Me.Pic1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(30, 30)
        Me.Pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic1.TabIndex = 23
        Me.Pic1.TabStop = False
        '
        'UC_SoruTaslak
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tblTaban)
        Me.Controls.Add(Me.eskiRichTextBox)
        Me.Controls.Add(Me.PanelUst)
        Me.Controls.Add(Me.PicUstluk)
        Me.Controls.Add(Me.rtbgec)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UC_SoruTaslak"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(719, 609)
        Me.PanelUst.ResumeLayout(False)
        Me.PanelUst.PerformLayout()
        Me.PanDY.ResumeLayout(False)
        CType(Me.picDY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KlasorumIsaretlePan.ResumeLayout(False)
        CType(Me.KlasorumIsaretlePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YazdirIsaretlePan.ResumeLayout(False)
        CType(Me.YazdirIsaretlePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CozulduIsaretlePan.ResumeLayout(False)
        CType(Me.CozulduIsaretlePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OnemliIsaretlePan.ResumeLayout(False)
        CType(Me.OnemliIsaretlePic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanIpucu.ResumeLayout(False)
        CType(Me.PicIpucu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBayrak.ResumeLayout(False)
        CType(Me.BayrakIsaretlePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTutacak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsEtiket.ResumeLayout(False)
        Me.CMenu1.ResumeLayout(False)
        CType(Me.PicUstluk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eskiRichTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblTaban.ResumeLayout(False)
        Me.tblAlt.ResumeLayout(False)
        CType(Me.Pic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
