<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuncellemeKullanicidanAl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGuncellemeKullanicidanAl))
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PicSol = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.btnPan6_kur = New System.Windows.Forms.Button()
        Me.lblSon = New System.Windows.Forms.Label()
        Me.btnPan5_tamam = New System.Windows.Forms.Button()
        Me.btnIptal2 = New System.Windows.Forms.Button()
        Me.btnPan2_dene = New System.Windows.Forms.Button()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.picTamam = New System.Windows.Forms.PictureBox()
        Me.picSoru = New System.Windows.Forms.PictureBox()
        Me.pan4 = New System.Windows.Forms.Panel()
        Me.lblSayı = New System.Windows.Forms.Label()
        Me.lblDosyaBoyutu = New System.Windows.Forms.Label()
        Me.btnIptal4 = New System.Windows.Forms.Button()
        Me.pan2 = New System.Windows.Forms.Panel()
        Me.pan5 = New System.Windows.Forms.Panel()
        Me.picBasarili = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pan6 = New System.Windows.Forms.Panel()
        Me.rbHemen = New System.Windows.Forms.RadioButton()
        Me.rbKlasor = New System.Windows.Forms.RadioButton()
        Me.btnIptal5 = New System.Windows.Forms.Button()
        Me.btnPan6_ileri = New System.Windows.Forms.Button()
        Me.btnPan6_geri = New System.Windows.Forms.Button()
        Me.pan7 = New System.Windows.Forms.Panel()
        Me.rbMasaustu = New System.Windows.Forms.RadioButton()
        Me.rbOzel = New System.Windows.Forms.RadioButton()
        Me.btnIptal6 = New System.Windows.Forms.Button()
        Me.btnPan7_ileri = New System.Windows.Forms.Button()
        Me.btnPan7_geri = New System.Windows.Forms.Button()
        Me.pan8 = New System.Windows.Forms.Panel()
        Me.lblSil = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lblSay = New System.Windows.Forms.Label()
        Me.picBasarili2 = New System.Windows.Forms.PictureBox()
        Me.btnIptal8 = New System.Windows.Forms.Button()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.btnPan8_tamam = New System.Windows.Forms.Button()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan4.SuspendLayout()
        Me.pan2.SuspendLayout()
        Me.pan5.SuspendLayout()
        CType(Me.picBasarili, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan6.SuspendLayout()
        Me.pan7.SuspendLayout()
        Me.pan8.SuspendLayout()
        CType(Me.picBasarili2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(272, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 234)
        Me.PictureBox6.TabIndex = 123
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 5)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(5, 234)
        Me.PicSol.TabIndex = 124
        Me.PicSol.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 239)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(277, 5)
        Me.PictureBox2.TabIndex = 125
        Me.PictureBox2.TabStop = False
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(5, 5)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(267, 43)
        Me.lblBaslik.TabIndex = 133
        Me.lblBaslik.Text = "Kullanıcıların Eklediği Soruları Al"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lbl5.Location = New System.Drawing.Point(12, 65)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(224, 30)
        Me.lbl5.TabIndex = 127
        Me.lbl5.Text = "Kullanıcılardan gelen soru paketleri depodan indiriliyor..."
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'lblSon
        '
        Me.lblSon.Location = New System.Drawing.Point(10, 117)
        Me.lblSon.Name = "lblSon"
        Me.lblSon.Size = New System.Drawing.Size(226, 80)
        Me.lblSon.TabIndex = 142
        Me.lblSon.Text = "Güncelleme dosyaları kuruldu."
        Me.lblSon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPan5_tamam
        '
        Me.btnPan5_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btnPan5_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan5_tamam.Location = New System.Drawing.Point(184, 314)
        Me.btnPan5_tamam.Name = "btnPan5_tamam"
        Me.btnPan5_tamam.Size = New System.Drawing.Size(52, 28)
        Me.btnPan5_tamam.TabIndex = 141
        Me.btnPan5_tamam.Text = "Tamam"
        Me.btnPan5_tamam.UseVisualStyleBackColor = False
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
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Location = New System.Drawing.Point(22, 64)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(133, 13)
        Me.lbl6.TabIndex = 117
        Me.lbl6.Text = "Güncelleme Bilgileri alınıyor"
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
        'picTamam
        '
        Me.picTamam.Image = CType(resources.GetObject("picTamam.Image"), System.Drawing.Image)
        Me.picTamam.Location = New System.Drawing.Point(305, 471)
        Me.picTamam.Name = "picTamam"
        Me.picTamam.Size = New System.Drawing.Size(25, 25)
        Me.picTamam.TabIndex = 153
        Me.picTamam.TabStop = False
        '
        'picSoru
        '
        Me.picSoru.Image = CType(resources.GetObject("picSoru.Image"), System.Drawing.Image)
        Me.picSoru.Location = New System.Drawing.Point(274, 471)
        Me.picSoru.Name = "picSoru"
        Me.picSoru.Size = New System.Drawing.Size(25, 25)
        Me.picSoru.TabIndex = 154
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
        Me.pan4.TabIndex = 155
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
        'lblDosyaBoyutu
        '
        Me.lblDosyaBoyutu.Location = New System.Drawing.Point(15, 115)
        Me.lblDosyaBoyutu.Name = "lblDosyaBoyutu"
        Me.lblDosyaBoyutu.Size = New System.Drawing.Size(214, 20)
        Me.lblDosyaBoyutu.TabIndex = 153
        Me.lblDosyaBoyutu.Text = "---"
        Me.lblDosyaBoyutu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'pan2
        '
        Me.pan2.Controls.Add(Me.btnIptal2)
        Me.pan2.Controls.Add(Me.lbl6)
        Me.pan2.Controls.Add(Me.btnPan2_dene)
        Me.pan2.Controls.Add(Me.pic6)
        Me.pan2.Location = New System.Drawing.Point(560, 52)
        Me.pan2.Name = "pan2"
        Me.pan2.Size = New System.Drawing.Size(244, 349)
        Me.pan2.TabIndex = 156
        '
        'pan5
        '
        Me.pan5.Controls.Add(Me.picBasarili)
        Me.pan5.Controls.Add(Me.lblSon)
        Me.pan5.Controls.Add(Me.btnPan5_tamam)
        Me.pan5.Location = New System.Drawing.Point(1088, 51)
        Me.pan5.Name = "pan5"
        Me.pan5.Size = New System.Drawing.Size(244, 349)
        Me.pan5.TabIndex = 159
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
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(277, 5)
        Me.PictureBox7.TabIndex = 128
        Me.PictureBox7.TabStop = False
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
        Me.pan6.TabIndex = 162
        '
        'rbHemen
        '
        Me.rbHemen.AutoSize = True
        Me.rbHemen.Checked = True
        Me.rbHemen.Location = New System.Drawing.Point(22, 64)
        Me.rbHemen.Name = "rbHemen"
        Me.rbHemen.Size = New System.Drawing.Size(120, 17)
        Me.rbHemen.TabIndex = 144
        Me.rbHemen.TabStop = True
        Me.rbHemen.Text = "Hemen Sepete Ekle"
        Me.rbHemen.UseVisualStyleBackColor = True
        '
        'rbKlasor
        '
        Me.rbKlasor.AutoSize = True
        Me.rbKlasor.Location = New System.Drawing.Point(22, 92)
        Me.rbKlasor.Name = "rbKlasor"
        Me.rbKlasor.Size = New System.Drawing.Size(168, 17)
        Me.rbKlasor.TabIndex = 145
        Me.rbKlasor.Text = "Klasörde topla ve Sepete Ekle"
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
        Me.pan7.TabIndex = 163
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
        'pan8
        '
        Me.pan8.Controls.Add(Me.lblSil)
        Me.pan8.Controls.Add(Me.ProgressBar2)
        Me.pan8.Controls.Add(Me.lblSay)
        Me.pan8.Controls.Add(Me.picBasarili2)
        Me.pan8.Controls.Add(Me.btnIptal8)
        Me.pan8.Controls.Add(Me.lblMesaj)
        Me.pan8.Controls.Add(Me.btnPan8_tamam)
        Me.pan8.Location = New System.Drawing.Point(1088, 406)
        Me.pan8.Name = "pan8"
        Me.pan8.Size = New System.Drawing.Size(244, 349)
        Me.pan8.TabIndex = 164
        '
        'lblSil
        '
        Me.lblSil.Location = New System.Drawing.Point(16, 230)
        Me.lblSil.Name = "lblSil"
        Me.lblSil.Size = New System.Drawing.Size(214, 20)
        Me.lblSil.TabIndex = 158
        Me.lblSil.Text = "---"
        Me.lblSil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(13, 203)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(215, 18)
        Me.ProgressBar2.TabIndex = 157
        Me.ProgressBar2.Visible = False
        '
        'lblSay
        '
        Me.lblSay.Location = New System.Drawing.Point(12, 59)
        Me.lblSay.Name = "lblSay"
        Me.lblSay.Size = New System.Drawing.Size(222, 20)
        Me.lblSay.TabIndex = 156
        Me.lblSay.Text = "1/5"
        Me.lblSay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBasarili2
        '
        Me.picBasarili2.Image = CType(resources.GetObject("picBasarili2.Image"), System.Drawing.Image)
        Me.picBasarili2.Location = New System.Drawing.Point(99, 131)
        Me.picBasarili2.Name = "picBasarili2"
        Me.picBasarili2.Size = New System.Drawing.Size(39, 37)
        Me.picBasarili2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBasarili2.TabIndex = 155
        Me.picBasarili2.TabStop = False
        Me.picBasarili2.Visible = False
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
        'lblMesaj
        '
        Me.lblMesaj.Location = New System.Drawing.Point(16, 79)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(211, 49)
        Me.lblMesaj.TabIndex = 142
        Me.lblMesaj.Text = "Kullanıcılardan gelen sorular " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Soru Sepetine gönderiliyor"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'frmGuncellemeKullanicidanAl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 244)
        Me.Controls.Add(Me.pan8)
        Me.Controls.Add(Me.pan7)
        Me.Controls.Add(Me.pan6)
        Me.Controls.Add(Me.pan5)
        Me.Controls.Add(Me.pan2)
        Me.Controls.Add(Me.pan4)
        Me.Controls.Add(Me.picSoru)
        Me.Controls.Add(Me.picTamam)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGuncellemeKullanicidanAl"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "RSE"
        Me.Text = "frmGuncellemePaketiOLustur"
        Me.TopMost = True
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan4.ResumeLayout(False)
        Me.pan2.ResumeLayout(False)
        Me.pan2.PerformLayout()
        Me.pan5.ResumeLayout(False)
        CType(Me.picBasarili, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan6.ResumeLayout(False)
        Me.pan6.PerformLayout()
        Me.pan7.ResumeLayout(False)
        Me.pan7.PerformLayout()
        Me.pan8.ResumeLayout(False)
        CType(Me.picBasarili2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents btnPan6_kur As System.Windows.Forms.Button
    Friend WithEvents btnPan5_tamam As System.Windows.Forms.Button
    Friend WithEvents lblSon As System.Windows.Forms.Label
    Friend WithEvents btnIptal2 As System.Windows.Forms.Button
    Friend WithEvents btnPan2_dene As System.Windows.Forms.Button
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents picTamam As System.Windows.Forms.PictureBox
    Friend WithEvents picSoru As System.Windows.Forms.PictureBox
    Friend WithEvents pan4 As System.Windows.Forms.Panel
    Friend WithEvents pan2 As System.Windows.Forms.Panel
    Friend WithEvents pan5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal4 As System.Windows.Forms.Button
    Friend WithEvents pan6 As System.Windows.Forms.Panel
    Friend WithEvents rbHemen As System.Windows.Forms.RadioButton
    Friend WithEvents rbKlasor As System.Windows.Forms.RadioButton
    Friend WithEvents btnIptal5 As System.Windows.Forms.Button
    Friend WithEvents btnPan6_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan6_geri As System.Windows.Forms.Button
    Friend WithEvents pan7 As System.Windows.Forms.Panel
    Friend WithEvents rbMasaustu As System.Windows.Forms.RadioButton
    Friend WithEvents rbOzel As System.Windows.Forms.RadioButton
    Friend WithEvents btnIptal6 As System.Windows.Forms.Button
    Friend WithEvents btnPan7_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan7_geri As System.Windows.Forms.Button
    Friend WithEvents lblDosyaBoyutu As System.Windows.Forms.Label
    Friend WithEvents lblSayı As System.Windows.Forms.Label
    Friend WithEvents picBasarili As System.Windows.Forms.PictureBox
    Friend WithEvents pan8 As System.Windows.Forms.Panel
    Friend WithEvents lblSay As System.Windows.Forms.Label
    Friend WithEvents picBasarili2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal8 As System.Windows.Forms.Button
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnPan8_tamam As System.Windows.Forms.Button
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSil As System.Windows.Forms.Label
End Class
