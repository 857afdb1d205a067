<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuncellemePaketiOLustur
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

    'DİKKAT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicide değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGuncellemePaketiOLustur))
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PicSol = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSoruSayısı = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.lblBaslik = New System.Windows.Forms.Label
        Me.nmPaket = New System.Windows.Forms.NumericUpDown
        Me.progressBar1 = New System.Windows.Forms.ProgressBar
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.pic5 = New System.Windows.Forms.PictureBox
        Me.lbl3 = New System.Windows.Forms.Label
        Me.pic4 = New System.Windows.Forms.PictureBox
        Me.lbl4 = New System.Windows.Forms.Label
        Me.pic3 = New System.Windows.Forms.PictureBox
        Me.lbl5 = New System.Windows.Forms.Label
        Me.pic2 = New System.Windows.Forms.PictureBox
        Me.pic1 = New System.Windows.Forms.PictureBox
        Me.btnPan6_tamam = New System.Windows.Forms.Button
        Me.lbl0 = New System.Windows.Forms.Label
        Me.pic0 = New System.Windows.Forms.PictureBox
        Me.pan4_ust = New System.Windows.Forms.Panel
        Me.btnIptal2 = New System.Windows.Forms.Button
        Me.btnPan4_Geri = New System.Windows.Forms.Button
        Me.btnPan4_ileri = New System.Windows.Forms.Button
        Me.btnIptal1 = New System.Windows.Forms.Button
        Me.btnPan3_ileri = New System.Windows.Forms.Button
        Me.rbPan3_paket = New System.Windows.Forms.RadioButton
        Me.rbPan3_simdi = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnPan5_tamam = New System.Windows.Forms.Button
        Me.btnIptal4 = New System.Windows.Forms.Button
        Me.btnPan7_dene = New System.Windows.Forms.Button
        Me.lbl6 = New System.Windows.Forms.Label
        Me.lbl7 = New System.Windows.Forms.Label
        Me.pic6 = New System.Windows.Forms.PictureBox
        Me.pic7 = New System.Windows.Forms.PictureBox
        Me.btnIptal5 = New System.Windows.Forms.Button
        Me.btnPan8_ileri = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSifre = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.picTamam = New System.Windows.Forms.PictureBox
        Me.picSoru = New System.Windows.Forms.PictureBox
        Me.lblBasarili = New System.Windows.Forms.Label
        Me.pan6 = New System.Windows.Forms.Panel
        Me.btnIptal6 = New System.Windows.Forms.Button
        Me.pan7 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pan8 = New System.Windows.Forms.Panel
        Me.pan5 = New System.Windows.Forms.Panel
        Me.pan4 = New System.Windows.Forms.Panel
        Me.pan3 = New System.Windows.Forms.Panel
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPaket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan4_ust.SuspendLayout()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan6.SuspendLayout()
        Me.pan7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan8.SuspendLayout()
        Me.pan5.SuspendLayout()
        Me.pan4.SuspendLayout()
        Me.pan3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(1373, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 770)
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
        Me.PicSol.Size = New System.Drawing.Size(5, 770)
        Me.PicSol.TabIndex = 124
        Me.PicSol.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 775)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1378, 5)
        Me.PictureBox2.TabIndex = 125
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "Güncelleme Paket No"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 13)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Paketlenecek Soru Sayısı"
        '
        'lblSoruSayısı
        '
        Me.lblSoruSayısı.AutoSize = True
        Me.lblSoruSayısı.Location = New System.Drawing.Point(156, 10)
        Me.lblSoruSayısı.Name = "lblSoruSayısı"
        Me.lblSoruSayısı.Size = New System.Drawing.Size(10, 13)
        Me.lblSoruSayısı.TabIndex = 132
        Me.lblSoruSayısı.Text = "-"
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(5, 5)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(1368, 43)
        Me.lblBaslik.TabIndex = 133
        Me.lblBaslik.Text = "GÜNCELLEME PAKETİ OLUŞTUR"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nmPaket
        '
        Me.nmPaket.Location = New System.Drawing.Point(176, 93)
        Me.nmPaket.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmPaket.Name = "nmPaket"
        Me.nmPaket.Size = New System.Drawing.Size(50, 20)
        Me.nmPaket.TabIndex = 133
        Me.nmPaket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nmPaket.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(23, 231)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(199, 18)
        Me.progressBar1.TabIndex = 146
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(22, 61)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(133, 13)
        Me.lbl1.TabIndex = 117
        Me.lbl1.Text = "Güncelleme Bilgileri alınıyor"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(22, 94)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(145, 13)
        Me.lbl2.TabIndex = 121
        Me.lbl2.Text = "Güncelleme Bilgileri okunuyor"
        '
        'pic5
        '
        Me.pic5.Image = CType(resources.GetObject("pic5.Image"), System.Drawing.Image)
        Me.pic5.Location = New System.Drawing.Point(195, 187)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(25, 25)
        Me.pic5.TabIndex = 138
        Me.pic5.TabStop = False
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Location = New System.Drawing.Point(22, 127)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(121, 13)
        Me.lbl3.TabIndex = 123
        Me.lbl3.Text = "Yeni Paket oluşturuluyor"
        '
        'pic4
        '
        Me.pic4.Image = CType(resources.GetObject("pic4.Image"), System.Drawing.Image)
        Me.pic4.Location = New System.Drawing.Point(195, 153)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(25, 25)
        Me.pic4.TabIndex = 137
        Me.pic4.TabStop = False
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Location = New System.Drawing.Point(22, 160)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(135, 13)
        Me.lbl4.TabIndex = 125
        Me.lbl4.Text = "Yeni Paket ftpye yükleniyor"
        '
        'pic3
        '
        Me.pic3.Image = CType(resources.GetObject("pic3.Image"), System.Drawing.Image)
        Me.pic3.Location = New System.Drawing.Point(195, 119)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(25, 25)
        Me.pic3.TabIndex = 136
        Me.pic3.TabStop = False
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Location = New System.Drawing.Point(22, 193)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(150, 13)
        Me.lbl5.TabIndex = 127
        Me.lbl5.Text = "Güncelleme Bilgileri yenileniyor"
        '
        'pic2
        '
        Me.pic2.Image = CType(resources.GetObject("pic2.Image"), System.Drawing.Image)
        Me.pic2.Location = New System.Drawing.Point(195, 85)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(25, 25)
        Me.pic2.TabIndex = 135
        Me.pic2.TabStop = False
        '
        'pic1
        '
        Me.pic1.Image = CType(resources.GetObject("pic1.Image"), System.Drawing.Image)
        Me.pic1.Location = New System.Drawing.Point(195, 51)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(25, 25)
        Me.pic1.TabIndex = 134
        Me.pic1.TabStop = False
        '
        'btnPan6_tamam
        '
        Me.btnPan6_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btnPan6_tamam.Enabled = False
        Me.btnPan6_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan6_tamam.Location = New System.Drawing.Point(184, 314)
        Me.btnPan6_tamam.Name = "btnPan6_tamam"
        Me.btnPan6_tamam.Size = New System.Drawing.Size(52, 28)
        Me.btnPan6_tamam.TabIndex = 149
        Me.btnPan6_tamam.Text = "Tamam"
        Me.btnPan6_tamam.UseVisualStyleBackColor = False
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Location = New System.Drawing.Point(22, 28)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(99, 13)
        Me.lbl0.TabIndex = 147
        Me.lbl0.Text = "Dosya oluşturuluyor"
        '
        'pic0
        '
        Me.pic0.Image = CType(resources.GetObject("pic0.Image"), System.Drawing.Image)
        Me.pic0.Location = New System.Drawing.Point(195, 17)
        Me.pic0.Name = "pic0"
        Me.pic0.Size = New System.Drawing.Size(25, 25)
        Me.pic0.TabIndex = 148
        Me.pic0.TabStop = False
        '
        'pan4_ust
        '
        Me.pan4_ust.Controls.Add(Me.Label2)
        Me.pan4_ust.Controls.Add(Me.lblSoruSayısı)
        Me.pan4_ust.Location = New System.Drawing.Point(21, 116)
        Me.pan4_ust.Name = "pan4_ust"
        Me.pan4_ust.Size = New System.Drawing.Size(206, 30)
        Me.pan4_ust.TabIndex = 144
        '
        'btnIptal2
        '
        Me.btnIptal2.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal2.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal2.Name = "btnIptal2"
        Me.btnIptal2.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal2.TabIndex = 143
        Me.btnIptal2.Text = "İptal"
        Me.btnIptal2.UseVisualStyleBackColor = False
        '
        'btnPan4_Geri
        '
        Me.btnPan4_Geri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan4_Geri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan4_Geri.Location = New System.Drawing.Point(126, 314)
        Me.btnPan4_Geri.Name = "btnPan4_Geri"
        Me.btnPan4_Geri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan4_Geri.TabIndex = 142
        Me.btnPan4_Geri.Text = "Geri"
        Me.btnPan4_Geri.UseVisualStyleBackColor = False
        Me.btnPan4_Geri.Visible = False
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
        'btnIptal1
        '
        Me.btnIptal1.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal1.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal1.Name = "btnIptal1"
        Me.btnIptal1.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal1.TabIndex = 143
        Me.btnIptal1.Text = "İptal"
        Me.btnIptal1.UseVisualStyleBackColor = False
        '
        'btnPan3_ileri
        '
        Me.btnPan3_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan3_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan3_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan3_ileri.Name = "btnPan3_ileri"
        Me.btnPan3_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan3_ileri.TabIndex = 141
        Me.btnPan3_ileri.Text = "İleri"
        Me.btnPan3_ileri.UseVisualStyleBackColor = False
        '
        'rbPan3_paket
        '
        Me.rbPan3_paket.AutoSize = True
        Me.rbPan3_paket.Location = New System.Drawing.Point(22, 92)
        Me.rbPan3_paket.Name = "rbPan3_paket"
        Me.rbPan3_paket.Size = New System.Drawing.Size(107, 17)
        Me.rbPan3_paket.TabIndex = 1
        Me.rbPan3_paket.Text = "Eski paketi yenile"
        Me.rbPan3_paket.UseVisualStyleBackColor = True
        '
        'rbPan3_simdi
        '
        Me.rbPan3_simdi.AutoSize = True
        Me.rbPan3_simdi.Checked = True
        Me.rbPan3_simdi.Location = New System.Drawing.Point(22, 64)
        Me.rbPan3_simdi.Name = "rbPan3_simdi"
        Me.rbPan3_simdi.Size = New System.Drawing.Size(110, 17)
        Me.rbPan3_simdi.TabIndex = 0
        Me.rbPan3_simdi.TabStop = True
        Me.rbPan3_simdi.Text = "Yeni paket oluştur"
        Me.rbPan3_simdi.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 13)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "Güncelleme dosyası kaydedildi."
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
        'btnIptal4
        '
        Me.btnIptal4.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal4.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal4.Name = "btnIptal4"
        Me.btnIptal4.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal4.TabIndex = 146
        Me.btnIptal4.Text = "İptal"
        Me.btnIptal4.UseVisualStyleBackColor = False
        '
        'btnPan7_dene
        '
        Me.btnPan7_dene.BackColor = System.Drawing.Color.Transparent
        Me.btnPan7_dene.Enabled = False
        Me.btnPan7_dene.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan7_dene.Location = New System.Drawing.Point(140, 314)
        Me.btnPan7_dene.Name = "btnPan7_dene"
        Me.btnPan7_dene.Size = New System.Drawing.Size(96, 28)
        Me.btnPan7_dene.TabIndex = 144
        Me.btnPan7_dene.Text = "Yeniden Dene"
        Me.btnPan7_dene.UseVisualStyleBackColor = False
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Location = New System.Drawing.Point(33, 52)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(133, 13)
        Me.lbl6.TabIndex = 117
        Me.lbl6.Text = "Güncelleme Bilgileri alınıyor"
        Me.lbl6.Visible = False
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Location = New System.Drawing.Point(33, 85)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(145, 13)
        Me.lbl7.TabIndex = 121
        Me.lbl7.Text = "Güncelleme Bilgileri okunuyor"
        Me.lbl7.Visible = False
        '
        'pic6
        '
        Me.pic6.Image = CType(resources.GetObject("pic6.Image"), System.Drawing.Image)
        Me.pic6.Location = New System.Drawing.Point(184, 46)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(25, 25)
        Me.pic6.TabIndex = 134
        Me.pic6.TabStop = False
        Me.pic6.Visible = False
        '
        'pic7
        '
        Me.pic7.Image = CType(resources.GetObject("pic7.Image"), System.Drawing.Image)
        Me.pic7.Location = New System.Drawing.Point(184, 80)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(25, 25)
        Me.pic7.TabIndex = 135
        Me.pic7.TabStop = False
        Me.pic7.Visible = False
        '
        'btnIptal5
        '
        Me.btnIptal5.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal5.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal5.Name = "btnIptal5"
        Me.btnIptal5.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal5.TabIndex = 140
        Me.btnIptal5.Text = "İptal"
        Me.btnIptal5.UseVisualStyleBackColor = False
        '
        'btnPan8_ileri
        '
        Me.btnPan8_ileri.AccessibleDescription = ""
        Me.btnPan8_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan8_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan8_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan8_ileri.Name = "btnPan8_ileri"
        Me.btnPan8_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan8_ileri.TabIndex = 139
        Me.btnPan8_ileri.Text = "İleri"
        Me.btnPan8_ileri.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "Yükleme Şifresi"
        '
        'txtSifre
        '
        Me.txtSifre.Location = New System.Drawing.Point(9, 130)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre.Size = New System.Drawing.Size(201, 20)
        Me.txtSifre.TabIndex = 136
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(231, 43)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Kitabınızı ilk yüklediğiniz sırada kullandığınız şifreyi girin."
        '
        'picTamam
        '
        Me.picTamam.Image = CType(resources.GetObject("picTamam.Image"), System.Drawing.Image)
        Me.picTamam.Location = New System.Drawing.Point(120, 524)
        Me.picTamam.Name = "picTamam"
        Me.picTamam.Size = New System.Drawing.Size(25, 25)
        Me.picTamam.TabIndex = 153
        Me.picTamam.TabStop = False
        '
        'picSoru
        '
        Me.picSoru.Image = CType(resources.GetObject("picSoru.Image"), System.Drawing.Image)
        Me.picSoru.Location = New System.Drawing.Point(120, 566)
        Me.picSoru.Name = "picSoru"
        Me.picSoru.Size = New System.Drawing.Size(25, 25)
        Me.picSoru.TabIndex = 154
        Me.picSoru.TabStop = False
        '
        'lblBasarili
        '
        Me.lblBasarili.AutoSize = True
        Me.lblBasarili.Location = New System.Drawing.Point(24, 266)
        Me.lblBasarili.Name = "lblBasarili"
        Me.lblBasarili.Size = New System.Drawing.Size(184, 13)
        Me.lblBasarili.TabIndex = 150
        Me.lblBasarili.Text = "Güncelleme paketi başarıyla yüklendi."
        '
        'pan6
        '
        Me.pan6.Controls.Add(Me.btnIptal6)
        Me.pan6.Controls.Add(Me.btnPan6_tamam)
        Me.pan6.Controls.Add(Me.lblBasarili)
        Me.pan6.Controls.Add(Me.lbl0)
        Me.pan6.Controls.Add(Me.pic4)
        Me.pan6.Controls.Add(Me.lbl4)
        Me.pan6.Controls.Add(Me.pic0)
        Me.pan6.Controls.Add(Me.lbl3)
        Me.pan6.Controls.Add(Me.lbl1)
        Me.pan6.Controls.Add(Me.pic3)
        Me.pan6.Controls.Add(Me.progressBar1)
        Me.pan6.Controls.Add(Me.lbl5)
        Me.pan6.Controls.Add(Me.pic5)
        Me.pan6.Controls.Add(Me.pic2)
        Me.pan6.Controls.Add(Me.lbl2)
        Me.pan6.Controls.Add(Me.pic1)
        Me.pan6.Location = New System.Drawing.Point(352, 413)
        Me.pan6.Name = "pan6"
        Me.pan6.Size = New System.Drawing.Size(244, 349)
        Me.pan6.TabIndex = 155
        '
        'btnIptal6
        '
        Me.btnIptal6.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal6.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal6.Name = "btnIptal6"
        Me.btnIptal6.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal6.TabIndex = 151
        Me.btnIptal6.Text = "İptal"
        Me.btnIptal6.UseVisualStyleBackColor = False
        '
        'pan7
        '
        Me.pan7.Controls.Add(Me.PictureBox1)
        Me.pan7.Controls.Add(Me.btnIptal4)
        Me.pan7.Controls.Add(Me.lbl6)
        Me.pan7.Controls.Add(Me.pic7)
        Me.pan7.Controls.Add(Me.btnPan7_dene)
        Me.pan7.Controls.Add(Me.pic6)
        Me.pan7.Controls.Add(Me.lbl7)
        Me.pan7.Location = New System.Drawing.Point(602, 413)
        Me.pan7.Name = "pan7"
        Me.pan7.Size = New System.Drawing.Size(244, 349)
        Me.pan7.TabIndex = 156
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(83, 137)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(69, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 147
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'pan8
        '
        Me.pan8.Controls.Add(Me.Label5)
        Me.pan8.Controls.Add(Me.txtSifre)
        Me.pan8.Controls.Add(Me.btnIptal5)
        Me.pan8.Controls.Add(Me.Label4)
        Me.pan8.Controls.Add(Me.btnPan8_ileri)
        Me.pan8.Location = New System.Drawing.Point(852, 413)
        Me.pan8.Name = "pan8"
        Me.pan8.Size = New System.Drawing.Size(244, 349)
        Me.pan8.TabIndex = 157
        '
        'pan5
        '
        Me.pan5.Controls.Add(Me.Label3)
        Me.pan5.Controls.Add(Me.btnPan5_tamam)
        Me.pan5.Location = New System.Drawing.Point(1102, 413)
        Me.pan5.Name = "pan5"
        Me.pan5.Size = New System.Drawing.Size(244, 349)
        Me.pan5.TabIndex = 159
        '
        'pan4
        '
        Me.pan4.Controls.Add(Me.Label1)
        Me.pan4.Controls.Add(Me.pan4_ust)
        Me.pan4.Controls.Add(Me.nmPaket)
        Me.pan4.Controls.Add(Me.btnIptal2)
        Me.pan4.Controls.Add(Me.btnPan4_ileri)
        Me.pan4.Controls.Add(Me.btnPan4_Geri)
        Me.pan4.Location = New System.Drawing.Point(1102, 58)
        Me.pan4.Name = "pan4"
        Me.pan4.Size = New System.Drawing.Size(244, 349)
        Me.pan4.TabIndex = 160
        '
        'pan3
        '
        Me.pan3.Controls.Add(Me.btnIptal1)
        Me.pan3.Controls.Add(Me.rbPan3_simdi)
        Me.pan3.Controls.Add(Me.rbPan3_paket)
        Me.pan3.Controls.Add(Me.btnPan3_ileri)
        Me.pan3.Location = New System.Drawing.Point(852, 58)
        Me.pan3.Name = "pan3"
        Me.pan3.Size = New System.Drawing.Size(244, 349)
        Me.pan3.TabIndex = 159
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
        Me.PictureBox7.TabIndex = 128
        Me.PictureBox7.TabStop = False
        '
        'frmGuncellemePaketiOLustur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1378, 780)
        Me.Controls.Add(Me.pan3)
        Me.Controls.Add(Me.pan4)
        Me.Controls.Add(Me.pan5)
        Me.Controls.Add(Me.pan8)
        Me.Controls.Add(Me.pan7)
        Me.Controls.Add(Me.pan6)
        Me.Controls.Add(Me.picSoru)
        Me.Controls.Add(Me.picTamam)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGuncellemePaketiOLustur"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.Text = "frmGuncellemePaketiOLustur"
        Me.TopMost = True
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPaket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan4_ust.ResumeLayout(False)
        Me.pan4_ust.PerformLayout()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan6.ResumeLayout(False)
        Me.pan6.PerformLayout()
        Me.pan7.ResumeLayout(False)
        Me.pan7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan8.ResumeLayout(False)
        Me.pan8.PerformLayout()
        Me.pan5.ResumeLayout(False)
        Me.pan5.PerformLayout()
        Me.pan4.ResumeLayout(False)
        Me.pan4.PerformLayout()
        Me.pan3.ResumeLayout(False)
        Me.pan3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSoruSayısı As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents nmPaket As System.Windows.Forms.NumericUpDown
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents pic0 As System.Windows.Forms.PictureBox
    Friend WithEvents rbPan3_paket As System.Windows.Forms.RadioButton
    Friend WithEvents rbPan3_simdi As System.Windows.Forms.RadioButton
    Friend WithEvents btnPan6_tamam As System.Windows.Forms.Button
    Friend WithEvents btnPan4_Geri As System.Windows.Forms.Button
    Friend WithEvents btnPan4_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan3_ileri As System.Windows.Forms.Button
    Friend WithEvents btnPan5_tamam As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnIptal2 As System.Windows.Forms.Button
    Friend WithEvents btnIptal1 As System.Windows.Forms.Button
    Friend WithEvents pan4_ust As System.Windows.Forms.Panel
    Friend WithEvents btnIptal4 As System.Windows.Forms.Button
    Friend WithEvents btnPan7_dene As System.Windows.Forms.Button
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents pic6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal5 As System.Windows.Forms.Button
    Friend WithEvents btnPan8_ileri As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSifre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picTamam As System.Windows.Forms.PictureBox
    Friend WithEvents picSoru As System.Windows.Forms.PictureBox
    Friend WithEvents lblBasarili As System.Windows.Forms.Label
    Friend WithEvents pan6 As System.Windows.Forms.Panel
    Friend WithEvents pan7 As System.Windows.Forms.Panel
    Friend WithEvents pan8 As System.Windows.Forms.Panel
    Friend WithEvents pan5 As System.Windows.Forms.Panel
    Friend WithEvents pan4 As System.Windows.Forms.Panel
    Friend WithEvents pan3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
