<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuncellemePaketiEkle
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGuncellemePaketiEkle))
        Me.pan6 = New System.Windows.Forms.Panel()
        Me.rbHemen = New System.Windows.Forms.RadioButton()
        Me.rbKlasor = New System.Windows.Forms.RadioButton()
        Me.btnIptal5 = New System.Windows.Forms.Button()
        Me.btnPan6_ileri = New System.Windows.Forms.Button()
        Me.btnPan6_geri = New System.Windows.Forms.Button()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pan3 = New System.Windows.Forms.Panel()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.nmPaket = New System.Windows.Forms.NumericUpDown()
        Me.btnIptal3 = New System.Windows.Forms.Button()
        Me.btnPan4_ileri = New System.Windows.Forms.Button()
        Me.pan5 = New System.Windows.Forms.Panel()
        Me.picBasarili = New System.Windows.Forms.PictureBox()
        Me.btnIptal7 = New System.Windows.Forms.Button()
        Me.lblSon = New System.Windows.Forms.Label()
        Me.btnPan5_tamam = New System.Windows.Forms.Button()
        Me.lblSayı = New System.Windows.Forms.Label()
        Me.picBasarili2 = New System.Windows.Forms.PictureBox()
        Me.rbMasaustu = New System.Windows.Forms.RadioButton()
        Me.btnIptal8 = New System.Windows.Forms.Button()
        Me.rbOzel = New System.Windows.Forms.RadioButton()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.lblSay = New System.Windows.Forms.Label()
        Me.btnIptal6 = New System.Windows.Forms.Button()
        Me.pan8 = New System.Windows.Forms.Panel()
        Me.btnPan8_tamam = New System.Windows.Forms.Button()
        Me.pan7 = New System.Windows.Forms.Panel()
        Me.btnPan7_ileri = New System.Windows.Forms.Button()
        Me.btnPan7_geri = New System.Windows.Forms.Button()
        Me.pan2 = New System.Windows.Forms.Panel()
        Me.lblHata = New System.Windows.Forms.Label()
        Me.btnIptal2 = New System.Windows.Forms.Button()
        Me.pic7 = New System.Windows.Forms.PictureBox()
        Me.btnPan2_dene = New System.Windows.Forms.Button()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.btnIptal4 = New System.Windows.Forms.Button()
        Me.btnPan6_kur = New System.Windows.Forms.Button()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.PicSol = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picSoru = New System.Windows.Forms.PictureBox()
        Me.pan4 = New System.Windows.Forms.Panel()
        Me.lblDosyaBoyutu = New System.Windows.Forms.Label()
        Me.picTamam = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.pan9 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnPan9_tamam = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPan9_ileri = New System.Windows.Forms.Button()
        Me.pan6.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan3.SuspendLayout()
        CType(Me.nmPaket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan5.SuspendLayout()
        CType(Me.picBasarili, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBasarili2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan8.SuspendLayout()
        Me.pan7.SuspendLayout()
        Me.pan2.SuspendLayout()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan4.SuspendLayout()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pan6
        '
        Me.pan6.Controls.Add(Me.rbHemen)
        Me.pan6.Controls.Add(Me.rbKlasor)
        Me.pan6.Controls.Add(Me.btnIptal5)
        Me.pan6.Controls.Add(Me.btnPan6_ileri)
        Me.pan6.Controls.Add(Me.btnPan6_geri)
        Me.pan6.Location = New System.Drawing.Point(588, 406)
        Me.pan6.Name = "pan6"
        Me.pan6.Size = New System.Drawing.Size(244, 349)
        Me.pan6.TabIndex = 177
        '
        'rbHemen
        '
        Me.rbHemen.AutoSize = True
        Me.rbHemen.Checked = True
        Me.rbHemen.Location = New System.Drawing.Point(22, 64)
        Me.rbHemen.Name = "rbHemen"
        Me.rbHemen.Size = New System.Drawing.Size(77, 17)
        Me.rbHemen.TabIndex = 144
        Me.rbHemen.TabStop = True
        Me.rbHemen.Text = "Hemen kur"
        Me.rbHemen.UseVisualStyleBackColor = True
        '
        'rbKlasor
        '
        Me.rbKlasor.AutoSize = True
        Me.rbKlasor.Location = New System.Drawing.Point(22, 92)
        Me.rbKlasor.Name = "rbKlasor"
        Me.rbKlasor.Size = New System.Drawing.Size(125, 17)
        Me.rbKlasor.TabIndex = 145
        Me.rbKlasor.Text = "Klasörde topla ve kur"
        Me.rbKlasor.UseVisualStyleBackColor = True
        '
        'btnIptal5
        '
        Me.btnIptal5.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal5.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal5.Name = "btnIptal5"
        Me.btnIptal5.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal5.TabIndex = 143
        Me.btnIptal5.Text = "İptal"
        Me.btnIptal5.UseVisualStyleBackColor = False
        '
        'btnPan6_ileri
        '
        Me.btnPan6_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan6_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan6_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan6_ileri.Name = "btnPan6_ileri"
        Me.btnPan6_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan6_ileri.TabIndex = 141
        Me.btnPan6_ileri.Text = "İleri"
        Me.btnPan6_ileri.UseVisualStyleBackColor = False
        '
        'btnPan6_geri
        '
        Me.btnPan6_geri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan6_geri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan6_geri.Location = New System.Drawing.Point(126, 314)
        Me.btnPan6_geri.Name = "btnPan6_geri"
        Me.btnPan6_geri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan6_geri.TabIndex = 142
        Me.btnPan6_geri.Text = "Geri"
        Me.btnPan6_geri.UseVisualStyleBackColor = False
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Location = New System.Drawing.Point(22, 64)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(133, 13)
        Me.lbl6.TabIndex = 117
        Me.lbl6.Text = "Güncelleme Bilgileri alınıyor"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(22, 122)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(142, 17)
        Me.rb3.TabIndex = 146
        Me.rb3.Text = "Sadece seçili paketi indir"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(1378, 5)
        Me.PictureBox7.TabIndex = 168
        Me.PictureBox7.TabStop = False
        '
        'pan3
        '
        Me.pan3.Controls.Add(Me.rb3)
        Me.pan3.Controls.Add(Me.rb2)
        Me.pan3.Controls.Add(Me.nmPaket)
        Me.pan3.Controls.Add(Me.btnIptal3)
        Me.pan3.Controls.Add(Me.btnPan4_ileri)
        Me.pan3.Location = New System.Drawing.Point(588, 51)
        Me.pan3.Name = "pan3"
        Me.pan3.Size = New System.Drawing.Size(244, 349)
        Me.pan3.TabIndex = 175
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Checked = True
        Me.rb2.Location = New System.Drawing.Point(22, 92)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(112, 17)
        Me.rb2.TabIndex = 145
        Me.rb2.TabStop = True
        Me.rb2.Text = "Hepsini tekrar indir"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'nmPaket
        '
        Me.nmPaket.Enabled = False
        Me.nmPaket.Location = New System.Drawing.Point(168, 119)
        Me.nmPaket.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmPaket.Name = "nmPaket"
        Me.nmPaket.Size = New System.Drawing.Size(50, 20)
        Me.nmPaket.TabIndex = 133
        Me.nmPaket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nmPaket.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnIptal3
        '
        Me.btnIptal3.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal3.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal3.Name = "btnIptal3"
        Me.btnIptal3.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal3.TabIndex = 143
        Me.btnIptal3.Text = "İptal"
        Me.btnIptal3.UseVisualStyleBackColor = False
        '
        'btnPan4_ileri
        '
        Me.btnPan4_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan4_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan4_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan4_ileri.Name = "btnPan4_ileri"
        Me.btnPan4_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan4_ileri.TabIndex = 141
        Me.btnPan4_ileri.Text = "İleri"
        Me.btnPan4_ileri.UseVisualStyleBackColor = False
        '
        'pan5
        '
        Me.pan5.Controls.Add(Me.picBasarili)
        Me.pan5.Controls.Add(Me.btnIptal7)
        Me.pan5.Controls.Add(Me.lblSon)
        Me.pan5.Controls.Add(Me.btnPan5_tamam)
        Me.pan5.Location = New System.Drawing.Point(1088, 51)
        Me.pan5.Name = "pan5"
        Me.pan5.Size = New System.Drawing.Size(244, 349)
        Me.pan5.TabIndex = 174
        '
        'picBasarili
        '
        Me.picBasarili.Image = CType(resources.GetObject("picBasarili.Image"), System.Drawing.Image)
        Me.picBasarili.Location = New System.Drawing.Point(107, 200)
        Me.picBasarili.Name = "picBasarili"
        Me.picBasarili.Size = New System.Drawing.Size(39, 37)
        Me.picBasarili.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBasarili.TabIndex = 155
        Me.picBasarili.TabStop = False
        Me.picBasarili.Visible = False
        '
        'btnIptal7
        '
        Me.btnIptal7.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal7.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal7.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal7.Name = "btnIptal7"
        Me.btnIptal7.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal7.TabIndex = 144
        Me.btnIptal7.Text = "İptal"
        Me.btnIptal7.UseVisualStyleBackColor = False
        '
        'lblSon
        '
        Me.lblSon.AutoSize = True
        Me.lblSon.Location = New System.Drawing.Point(51, 139)
        Me.lblSon.Name = "lblSon"
        Me.lblSon.Size = New System.Drawing.Size(148, 13)
        Me.lblSon.TabIndex = 142
        Me.lblSon.Text = "Güncelleme dosyaları kuruldu."
        '
        'btnPan5_tamam
        '
        Me.btnPan5_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btnPan5_tamam.Enabled = False
        Me.btnPan5_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan5_tamam.Location = New System.Drawing.Point(184, 314)
        Me.btnPan5_tamam.Name = "btnPan5_tamam"
        Me.btnPan5_tamam.Size = New System.Drawing.Size(52, 28)
        Me.btnPan5_tamam.TabIndex = 141
        Me.btnPan5_tamam.Text = "Tamam"
        Me.btnPan5_tamam.UseVisualStyleBackColor = False
        '
        'lblSayı
        '
        Me.lblSayı.Location = New System.Drawing.Point(16, 163)
        Me.lblSayı.Name = "lblSayı"
        Me.lblSayı.Size = New System.Drawing.Size(214, 20)
        Me.lblSayı.TabIndex = 154
        Me.lblSayı.Text = "---"
        Me.lblSayı.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBasarili2
        '
        Me.picBasarili2.Image = CType(resources.GetObject("picBasarili2.Image"), System.Drawing.Image)
        Me.picBasarili2.Location = New System.Drawing.Point(99, 212)
        Me.picBasarili2.Name = "picBasarili2"
        Me.picBasarili2.Size = New System.Drawing.Size(39, 37)
        Me.picBasarili2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBasarili2.TabIndex = 155
        Me.picBasarili2.TabStop = False
        Me.picBasarili2.Visible = False
        '
        'rbMasaustu
        '
        Me.rbMasaustu.AutoSize = True
        Me.rbMasaustu.Checked = True
        Me.rbMasaustu.Location = New System.Drawing.Point(22, 64)
        Me.rbMasaustu.Name = "rbMasaustu"
        Me.rbMasaustu.Size = New System.Drawing.Size(71, 17)
        Me.rbMasaustu.TabIndex = 144
        Me.rbMasaustu.TabStop = True
        Me.rbMasaustu.Text = "Masaüstü"
        Me.rbMasaustu.UseVisualStyleBackColor = True
        '
        'btnIptal8
        '
        Me.btnIptal8.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal8.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal8.Name = "btnIptal8"
        Me.btnIptal8.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal8.TabIndex = 144
        Me.btnIptal8.Text = "İptal"
        Me.btnIptal8.UseVisualStyleBackColor = False
        '
        'rbOzel
        '
        Me.rbOzel.AutoSize = True
        Me.rbOzel.Location = New System.Drawing.Point(22, 92)
        Me.rbOzel.Name = "rbOzel"
        Me.rbOzel.Size = New System.Drawing.Size(107, 17)
        Me.rbOzel.TabIndex = 145
        Me.rbOzel.Text = "Özel Klasör seç..."
        Me.rbOzel.UseVisualStyleBackColor = True
        '
        'lblMesaj
        '
        Me.lblMesaj.AutoSize = True
        Me.lblMesaj.Location = New System.Drawing.Point(43, 160)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(153, 13)
        Me.lblMesaj.TabIndex = 142
        Me.lblMesaj.Text = "Güncelleme dosyaları kuruluyor"
        '
        'lblSay
        '
        Me.lblSay.Location = New System.Drawing.Point(16, 139)
        Me.lblSay.Name = "lblSay"
        Me.lblSay.Size = New System.Drawing.Size(214, 20)
        Me.lblSay.TabIndex = 156
        Me.lblSay.Text = "1/5"
        Me.lblSay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIptal6
        '
        Me.btnIptal6.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal6.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal6.Name = "btnIptal6"
        Me.btnIptal6.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal6.TabIndex = 143
        Me.btnIptal6.Text = "İptal"
        Me.btnIptal6.UseVisualStyleBackColor = False
        '
        'pan8
        '
        Me.pan8.Controls.Add(Me.lblSay)
        Me.pan8.Controls.Add(Me.picBasarili2)
        Me.pan8.Controls.Add(Me.btnIptal8)
        Me.pan8.Controls.Add(Me.lblMesaj)
        Me.pan8.Controls.Add(Me.btnPan8_tamam)
        Me.pan8.Location = New System.Drawing.Point(1088, 406)
        Me.pan8.Name = "pan8"
        Me.pan8.Size = New System.Drawing.Size(244, 349)
        Me.pan8.TabIndex = 179
        '
        'btnPan8_tamam
        '
        Me.btnPan8_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btnPan8_tamam.Enabled = False
        Me.btnPan8_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan8_tamam.Location = New System.Drawing.Point(184, 314)
        Me.btnPan8_tamam.Name = "btnPan8_tamam"
        Me.btnPan8_tamam.Size = New System.Drawing.Size(52, 28)
        Me.btnPan8_tamam.TabIndex = 141
        Me.btnPan8_tamam.Text = "Tamam"
        Me.btnPan8_tamam.UseVisualStyleBackColor = False
        '
        'pan7
        '
        Me.pan7.Controls.Add(Me.rbMasaustu)
        Me.pan7.Controls.Add(Me.rbOzel)
        Me.pan7.Controls.Add(Me.btnIptal6)
        Me.pan7.Controls.Add(Me.btnPan7_ileri)
        Me.pan7.Controls.Add(Me.btnPan7_geri)
        Me.pan7.Location = New System.Drawing.Point(838, 406)
        Me.pan7.Name = "pan7"
        Me.pan7.Size = New System.Drawing.Size(244, 349)
        Me.pan7.TabIndex = 178
        '
        'btnPan7_ileri
        '
        Me.btnPan7_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan7_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan7_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan7_ileri.Name = "btnPan7_ileri"
        Me.btnPan7_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan7_ileri.TabIndex = 141
        Me.btnPan7_ileri.Text = "İleri"
        Me.btnPan7_ileri.UseVisualStyleBackColor = False
        '
        'btnPan7_geri
        '
        Me.btnPan7_geri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan7_geri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan7_geri.Location = New System.Drawing.Point(126, 314)
        Me.btnPan7_geri.Name = "btnPan7_geri"
        Me.btnPan7_geri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan7_geri.TabIndex = 142
        Me.btnPan7_geri.Text = "Geri"
        Me.btnPan7_geri.UseVisualStyleBackColor = False
        '
        'pan2
        '
        Me.pan2.Controls.Add(Me.lblHata)
        Me.pan2.Controls.Add(Me.btnIptal2)
        Me.pan2.Controls.Add(Me.lbl6)
        Me.pan2.Controls.Add(Me.pic7)
        Me.pan2.Controls.Add(Me.btnPan2_dene)
        Me.pan2.Controls.Add(Me.pic6)
        Me.pan2.Controls.Add(Me.lbl7)
        Me.pan2.Location = New System.Drawing.Point(338, 51)
        Me.pan2.Name = "pan2"
        Me.pan2.Size = New System.Drawing.Size(244, 349)
        Me.pan2.TabIndex = 173
        '
        'lblHata
        '
        Me.lblHata.Location = New System.Drawing.Point(22, 187)
        Me.lblHata.Name = "lblHata"
        Me.lblHata.Size = New System.Drawing.Size(197, 93)
        Me.lblHata.TabIndex = 147
        Me.lblHata.Text = "---"
        Me.lblHata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHata.Visible = False
        '
        'btnIptal2
        '
        Me.btnIptal2.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal2.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal2.Name = "btnIptal2"
        Me.btnIptal2.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal2.TabIndex = 146
        Me.btnIptal2.Text = "İptal"
        Me.btnIptal2.UseVisualStyleBackColor = False
        '
        'pic7
        '
        Me.pic7.Image = CType(resources.GetObject("pic7.Image"), System.Drawing.Image)
        Me.pic7.Location = New System.Drawing.Point(194, 90)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(25, 25)
        Me.pic7.TabIndex = 135
        Me.pic7.TabStop = False
        Me.pic7.Visible = False
        '
        'btnPan2_dene
        '
        Me.btnPan2_dene.BackColor = System.Drawing.Color.Transparent
        Me.btnPan2_dene.Enabled = False
        Me.btnPan2_dene.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan2_dene.Location = New System.Drawing.Point(140, 314)
        Me.btnPan2_dene.Name = "btnPan2_dene"
        Me.btnPan2_dene.Size = New System.Drawing.Size(96, 28)
        Me.btnPan2_dene.TabIndex = 144
        Me.btnPan2_dene.Text = "Yeniden Dene"
        Me.btnPan2_dene.UseVisualStyleBackColor = False
        '
        'pic6
        '
        Me.pic6.Image = CType(resources.GetObject("pic6.Image"), System.Drawing.Image)
        Me.pic6.Location = New System.Drawing.Point(194, 56)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(25, 25)
        Me.pic6.TabIndex = 134
        Me.pic6.TabStop = False
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Location = New System.Drawing.Point(22, 92)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(145, 13)
        Me.lbl7.TabIndex = 121
        Me.lbl7.Text = "Güncelleme Bilgileri okunuyor"
        Me.lbl7.Visible = False
        '
        'btnIptal4
        '
        Me.btnIptal4.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal4.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal4.Name = "btnIptal4"
        Me.btnIptal4.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal4.TabIndex = 151
        Me.btnIptal4.Text = "İptal"
        Me.btnIptal4.UseVisualStyleBackColor = False
        '
        'btnPan6_kur
        '
        Me.btnPan6_kur.BackColor = System.Drawing.Color.Transparent
        Me.btnPan6_kur.Enabled = False
        Me.btnPan6_kur.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan6_kur.Location = New System.Drawing.Point(184, 314)
        Me.btnPan6_kur.Name = "btnPan6_kur"
        Me.btnPan6_kur.Size = New System.Drawing.Size(52, 28)
        Me.btnPan6_kur.TabIndex = 149
        Me.btnPan6_kur.Text = "Kur"
        Me.btnPan6_kur.UseVisualStyleBackColor = False
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(5, 5)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(1368, 43)
        Me.lblBaslik.TabIndex = 169
        Me.lblBaslik.Text = "GÜNCELLEME PAKETİ EKLE"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 5)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(5, 770)
        Me.PicSol.TabIndex = 166
        Me.PicSol.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 775)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1373, 5)
        Me.PictureBox2.TabIndex = 167
        Me.PictureBox2.TabStop = False
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(15, 139)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(215, 18)
        Me.progressBar1.TabIndex = 146
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Location = New System.Drawing.Point(22, 64)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(158, 13)
        Me.lbl5.TabIndex = 127
        Me.lbl5.Text = "Güncelleme Paketleri indiriliyor..."
        '
        'picSoru
        '
        Me.picSoru.Image = CType(resources.GetObject("picSoru.Image"), System.Drawing.Image)
        Me.picSoru.Location = New System.Drawing.Point(274, 471)
        Me.picSoru.Name = "picSoru"
        Me.picSoru.Size = New System.Drawing.Size(25, 25)
        Me.picSoru.TabIndex = 171
        Me.picSoru.TabStop = False
        '
        'pan4
        '
        Me.pan4.Controls.Add(Me.lblSayı)
        Me.pan4.Controls.Add(Me.lblDosyaBoyutu)
        Me.pan4.Controls.Add(Me.btnIptal4)
        Me.pan4.Controls.Add(Me.btnPan6_kur)
        Me.pan4.Controls.Add(Me.progressBar1)
        Me.pan4.Controls.Add(Me.lbl5)
        Me.pan4.Location = New System.Drawing.Point(838, 51)
        Me.pan4.Name = "pan4"
        Me.pan4.Size = New System.Drawing.Size(244, 349)
        Me.pan4.TabIndex = 172
        '
        'lblDosyaBoyutu
        '
        Me.lblDosyaBoyutu.Location = New System.Drawing.Point(15, 115)
        Me.lblDosyaBoyutu.Name = "lblDosyaBoyutu"
        Me.lblDosyaBoyutu.Size = New System.Drawing.Size(214, 20)
        Me.lblDosyaBoyutu.TabIndex = 153
        Me.lblDosyaBoyutu.Text = "---"
        Me.lblDosyaBoyutu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picTamam
        '
        Me.picTamam.Image = CType(resources.GetObject("picTamam.Image"), System.Drawing.Image)
        Me.picTamam.Location = New System.Drawing.Point(305, 471)
        Me.picTamam.Name = "picTamam"
        Me.picTamam.Size = New System.Drawing.Size(25, 25)
        Me.picTamam.TabIndex = 170
        Me.picTamam.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(1373, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 775)
        Me.PictureBox6.TabIndex = 165
        Me.PictureBox6.TabStop = False
        '
        'pan9
        '
        Me.pan9.Controls.Add(Me.PictureBox1)
        Me.pan9.Controls.Add(Me.btnPan9_tamam)
        Me.pan9.Controls.Add(Me.Label1)
        Me.pan9.Controls.Add(Me.btnPan9_ileri)
        Me.pan9.Location = New System.Drawing.Point(334, 406)
        Me.pan9.Name = "pan9"
        Me.pan9.Size = New System.Drawing.Size(244, 349)
        Me.pan9.TabIndex = 180
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(103, 156)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(39, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 156
        Me.PictureBox1.TabStop = False
        '
        'btnPan9_tamam
        '
        Me.btnPan9_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btnPan9_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan9_tamam.Location = New System.Drawing.Point(8, 314)
        Me.btnPan9_tamam.Name = "btnPan9_tamam"
        Me.btnPan9_tamam.Size = New System.Drawing.Size(73, 28)
        Me.btnPan9_tamam.TabIndex = 147
        Me.btnPan9_tamam.Text = "Tekrar indir"
        Me.btnPan9_tamam.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 77)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Tüm güncellemeler zaten kurulmuş"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPan9_ileri
        '
        Me.btnPan9_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan9_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan9_ileri.Location = New System.Drawing.Point(162, 314)
        Me.btnPan9_ileri.Name = "btnPan9_ileri"
        Me.btnPan9_ileri.Size = New System.Drawing.Size(74, 28)
        Me.btnPan9_ileri.TabIndex = 141
        Me.btnPan9_ileri.Text = "Tamam"
        Me.btnPan9_ileri.UseVisualStyleBackColor = False
        '
        'frmGuncellemePaketiEkle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1378, 780)
        Me.Controls.Add(Me.pan9)
        Me.Controls.Add(Me.pan6)
        Me.Controls.Add(Me.pan3)
        Me.Controls.Add(Me.pan5)
        Me.Controls.Add(Me.pan8)
        Me.Controls.Add(Me.pan7)
        Me.Controls.Add(Me.pan2)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.picSoru)
        Me.Controls.Add(Me.pan4)
        Me.Controls.Add(Me.picTamam)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGuncellemePaketiEkle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGuncellemeKullanicidanAl"
        Me.TopMost = True
        Me.pan6.ResumeLayout(False)
        Me.pan6.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan3.ResumeLayout(False)
        Me.pan3.PerformLayout()
        CType(Me.nmPaket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan5.ResumeLayout(False)
        Me.pan5.PerformLayout()
        CType(Me.picBasarili, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBasarili2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan8.ResumeLayout(False)
        Me.pan8.PerformLayout()
        Me.pan7.ResumeLayout(False)
        Me.pan7.PerformLayout()
        Me.pan2.ResumeLayout(False)
        Me.pan2.PerformLayout()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan4.ResumeLayout(False)
        Me.pan4.PerformLayout()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan9.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pan6 As System.Windows.Forms.Panel
    Friend WithEvents rbHemen As System.Windows.Forms.RadioButton
    Friend WithEvents rbKlasor As System.Windows.Forms.RadioButton
    Friend WithEvents btnIptal5 As System.Windows.Forms.Button
    Friend WithEvents btnPan6_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan6_geri As System.Windows.Forms.Button
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents pan3 As System.Windows.Forms.Panel
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents nmPaket As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnIptal3 As System.Windows.Forms.Button
    Friend WithEvents btnPan4_ileri As System.Windows.Forms.Button
    Friend WithEvents pan5 As System.Windows.Forms.Panel
    Friend WithEvents picBasarili As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal7 As System.Windows.Forms.Button
    Friend WithEvents lblSon As System.Windows.Forms.Label
    Friend WithEvents btnPan5_tamam As System.Windows.Forms.Button
    Friend WithEvents lblSayı As System.Windows.Forms.Label
    Friend WithEvents picBasarili2 As System.Windows.Forms.PictureBox
    Friend WithEvents rbMasaustu As System.Windows.Forms.RadioButton
    Friend WithEvents btnIptal8 As System.Windows.Forms.Button
    Friend WithEvents rbOzel As System.Windows.Forms.RadioButton
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents lblSay As System.Windows.Forms.Label
    Friend WithEvents btnIptal6 As System.Windows.Forms.Button
    Friend WithEvents pan8 As System.Windows.Forms.Panel
    Friend WithEvents btnPan8_tamam As System.Windows.Forms.Button
    Friend WithEvents pan7 As System.Windows.Forms.Panel
    Friend WithEvents btnPan7_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan7_geri As System.Windows.Forms.Button
    Friend WithEvents pan2 As System.Windows.Forms.Panel
    Friend WithEvents btnIptal2 As System.Windows.Forms.Button
    Friend WithEvents pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPan2_dene As System.Windows.Forms.Button
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents btnIptal4 As System.Windows.Forms.Button
    Friend WithEvents btnPan6_kur As System.Windows.Forms.Button
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents picSoru As System.Windows.Forms.PictureBox
    Friend WithEvents pan4 As System.Windows.Forms.Panel
    Friend WithEvents lblDosyaBoyutu As System.Windows.Forms.Label
    Friend WithEvents picTamam As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblHata As System.Windows.Forms.Label
    Friend WithEvents pan9 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPan9_ileri As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnPan9_tamam As System.Windows.Forms.Button
End Class
