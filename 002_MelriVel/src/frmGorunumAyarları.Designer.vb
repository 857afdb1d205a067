<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGorunumAyarları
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGorunumAyarları))
        Me.btnTamam = New System.Windows.Forms.Button
        Me.TabTaban = New System.Windows.Forms.TabControl
        Me.TabFont = New System.Windows.Forms.TabPage
        Me.chkKitapSifre = New System.Windows.Forms.CheckBox
        Me.ComboFontBuyuklugu = New System.Windows.Forms.ComboBox
        Me.ComboFontTipi = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.picArkaPlan = New System.Windows.Forms.PictureBox
        Me.picYazı = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabIsaretler = New System.Windows.Forms.TabPage
        Me.chkKalınHarf = New System.Windows.Forms.CheckBox
        Me.chkVarsayılanPuan = New System.Windows.Forms.CheckBox
        Me.chkGüncellemeNo = New System.Windows.Forms.CheckBox
        Me.chkTaşımaAracı = New System.Windows.Forms.CheckBox
        Me.chkDoğruCevaplar = New System.Windows.Forms.CheckBox
        Me.chkZorlukTipi = New System.Windows.Forms.CheckBox
        Me.ckkSınıfTipi = New System.Windows.Forms.CheckBox
        Me.chkIpucu = New System.Windows.Forms.CheckBox
        Me.chkKlasor = New System.Windows.Forms.CheckBox
        Me.chkCozuldu = New System.Windows.Forms.CheckBox
        Me.chkUnlem = New System.Windows.Forms.CheckBox
        Me.chkSoru = New System.Windows.Forms.CheckBox
        Me.TabSifre = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSifre2 = New System.Windows.Forms.TextBox
        Me.txtSifre1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabGuncelleme = New System.Windows.Forms.TabPage
        Me.btnGüncelleme = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbGuncelle = New System.Windows.Forms.ComboBox
        Me.TabSifirla = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnSıfırla = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBaslik = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PicSol = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.TabTaban.SuspendLayout()
        Me.TabFont.SuspendLayout()
        CType(Me.picArkaPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYazı, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabIsaretler.SuspendLayout()
        Me.TabSifre.SuspendLayout()
        Me.TabGuncelleme.SuspendLayout()
        Me.TabSifirla.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(300, 9)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(112, 28)
        Me.btnTamam.TabIndex = 136
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'TabTaban
        '
        Me.TabTaban.Controls.Add(Me.TabFont)
        Me.TabTaban.Controls.Add(Me.TabIsaretler)
        Me.TabTaban.Controls.Add(Me.TabSifre)
        Me.TabTaban.Controls.Add(Me.TabGuncelleme)
        Me.TabTaban.Controls.Add(Me.TabSifirla)
        Me.TabTaban.Location = New System.Drawing.Point(-1, 38)
        Me.TabTaban.Margin = New System.Windows.Forms.Padding(0)
        Me.TabTaban.Name = "TabTaban"
        Me.TabTaban.Padding = New System.Drawing.Point(0, 0)
        Me.TabTaban.SelectedIndex = 0
        Me.TabTaban.Size = New System.Drawing.Size(634, 260)
        Me.TabTaban.TabIndex = 152
        '
        'TabFont
        '
        Me.TabFont.Controls.Add(Me.chkKalınHarf)
        Me.TabFont.Controls.Add(Me.chkKitapSifre)
        Me.TabFont.Controls.Add(Me.ComboFontBuyuklugu)
        Me.TabFont.Controls.Add(Me.ComboFontTipi)
        Me.TabFont.Controls.Add(Me.Label6)
        Me.TabFont.Controls.Add(Me.picArkaPlan)
        Me.TabFont.Controls.Add(Me.picYazı)
        Me.TabFont.Controls.Add(Me.Label3)
        Me.TabFont.Controls.Add(Me.Label2)
        Me.TabFont.Controls.Add(Me.Label1)
        Me.TabFont.Location = New System.Drawing.Point(4, 22)
        Me.TabFont.Margin = New System.Windows.Forms.Padding(0)
        Me.TabFont.Name = "TabFont"
        Me.TabFont.Size = New System.Drawing.Size(626, 234)
        Me.TabFont.TabIndex = 0
        Me.TabFont.Text = "Font"
        Me.TabFont.UseVisualStyleBackColor = True
        '
        'chkKitapSifre
        '
        Me.chkKitapSifre.AutoSize = True
        Me.chkKitapSifre.Location = New System.Drawing.Point(23, 188)
        Me.chkKitapSifre.Name = "chkKitapSifre"
        Me.chkKitapSifre.Size = New System.Drawing.Size(129, 17)
        Me.chkKitapSifre.TabIndex = 147
        Me.chkKitapSifre.Text = "Kitap şifrelerini anımsa"
        Me.chkKitapSifre.UseVisualStyleBackColor = True
        '
        'ComboFontBuyuklugu
        '
        Me.ComboFontBuyuklugu.FormattingEnabled = True
        Me.ComboFontBuyuklugu.Location = New System.Drawing.Point(120, 21)
        Me.ComboFontBuyuklugu.Name = "ComboFontBuyuklugu"
        Me.ComboFontBuyuklugu.Size = New System.Drawing.Size(62, 21)
        Me.ComboFontBuyuklugu.TabIndex = 146
        '
        'ComboFontTipi
        '
        Me.ComboFontTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFontTipi.FormattingEnabled = True
        Me.ComboFontTipi.Location = New System.Drawing.Point(120, 54)
        Me.ComboFontTipi.Name = "ComboFontTipi"
        Me.ComboFontTipi.Size = New System.Drawing.Size(125, 21)
        Me.ComboFontTipi.TabIndex = 145
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 144
        Me.Label6.Text = "Yazı Boyutu"
        '
        'picArkaPlan
        '
        Me.picArkaPlan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picArkaPlan.Location = New System.Drawing.Point(120, 118)
        Me.picArkaPlan.Name = "picArkaPlan"
        Me.picArkaPlan.Size = New System.Drawing.Size(27, 26)
        Me.picArkaPlan.TabIndex = 141
        Me.picArkaPlan.TabStop = False
        '
        'picYazı
        '
        Me.picYazı.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picYazı.Location = New System.Drawing.Point(120, 86)
        Me.picYazı.Name = "picYazı"
        Me.picYazı.Size = New System.Drawing.Size(27, 26)
        Me.picYazı.TabIndex = 140
        Me.picYazı.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Yazı Tipi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Yazı Rengi"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ArkaPlan Rengi"
        '
        'TabIsaretler
        '
        Me.TabIsaretler.Controls.Add(Me.chkVarsayılanPuan)
        Me.TabIsaretler.Controls.Add(Me.chkGüncellemeNo)
        Me.TabIsaretler.Controls.Add(Me.chkTaşımaAracı)
        Me.TabIsaretler.Controls.Add(Me.chkDoğruCevaplar)
        Me.TabIsaretler.Controls.Add(Me.chkZorlukTipi)
        Me.TabIsaretler.Controls.Add(Me.ckkSınıfTipi)
        Me.TabIsaretler.Controls.Add(Me.chkIpucu)
        Me.TabIsaretler.Controls.Add(Me.chkKlasor)
        Me.TabIsaretler.Controls.Add(Me.chkCozuldu)
        Me.TabIsaretler.Controls.Add(Me.chkUnlem)
        Me.TabIsaretler.Controls.Add(Me.chkSoru)
        Me.TabIsaretler.Location = New System.Drawing.Point(4, 22)
        Me.TabIsaretler.Margin = New System.Windows.Forms.Padding(0)
        Me.TabIsaretler.Name = "TabIsaretler"
        Me.TabIsaretler.Size = New System.Drawing.Size(626, 234)
        Me.TabIsaretler.TabIndex = 1
        Me.TabIsaretler.Text = "İşaretler"
        Me.TabIsaretler.UseVisualStyleBackColor = True
        '
        'chkKalınHarf
        '
        Me.chkKalınHarf.AutoSize = True
        Me.chkKalınHarf.Location = New System.Drawing.Point(23, 161)
        Me.chkKalınHarf.Name = "chkKalınHarf"
        Me.chkKalınHarf.Size = New System.Drawing.Size(225, 17)
        Me.chkKalınHarf.TabIndex = 12
        Me.chkKalınHarf.Text = "Sorular her zaman kalın harflerle gösterilsin"
        Me.chkKalınHarf.UseVisualStyleBackColor = True
        '
        'chkVarsayılanPuan
        '
        Me.chkVarsayılanPuan.AutoSize = True
        Me.chkVarsayılanPuan.Location = New System.Drawing.Point(27, 120)
        Me.chkVarsayılanPuan.Name = "chkVarsayılanPuan"
        Me.chkVarsayılanPuan.Size = New System.Drawing.Size(102, 17)
        Me.chkVarsayılanPuan.TabIndex = 10
        Me.chkVarsayılanPuan.Text = "Varsayılan Puan"
        Me.chkVarsayılanPuan.UseVisualStyleBackColor = True
        '
        'chkGüncellemeNo
        '
        Me.chkGüncellemeNo.AutoSize = True
        Me.chkGüncellemeNo.Location = New System.Drawing.Point(27, 143)
        Me.chkGüncellemeNo.Name = "chkGüncellemeNo"
        Me.chkGüncellemeNo.Size = New System.Drawing.Size(97, 17)
        Me.chkGüncellemeNo.TabIndex = 9
        Me.chkGüncellemeNo.Text = "Günceleme No"
        Me.chkGüncellemeNo.UseVisualStyleBackColor = True
        '
        'chkTaşımaAracı
        '
        Me.chkTaşımaAracı.AutoSize = True
        Me.chkTaşımaAracı.Location = New System.Drawing.Point(27, 97)
        Me.chkTaşımaAracı.Name = "chkTaşımaAracı"
        Me.chkTaşımaAracı.Size = New System.Drawing.Size(87, 17)
        Me.chkTaşımaAracı.TabIndex = 8
        Me.chkTaşımaAracı.Text = "Taşıma Aracı"
        Me.chkTaşımaAracı.UseVisualStyleBackColor = True
        '
        'chkDoğruCevaplar
        '
        Me.chkDoğruCevaplar.AutoSize = True
        Me.chkDoğruCevaplar.Location = New System.Drawing.Point(27, 74)
        Me.chkDoğruCevaplar.Name = "chkDoğruCevaplar"
        Me.chkDoğruCevaplar.Size = New System.Drawing.Size(100, 17)
        Me.chkDoğruCevaplar.TabIndex = 7
        Me.chkDoğruCevaplar.Text = "Doğru Cevaplar"
        Me.chkDoğruCevaplar.UseVisualStyleBackColor = True
        '
        'chkZorlukTipi
        '
        Me.chkZorlukTipi.AutoSize = True
        Me.chkZorlukTipi.Location = New System.Drawing.Point(27, 51)
        Me.chkZorlukTipi.Name = "chkZorlukTipi"
        Me.chkZorlukTipi.Size = New System.Drawing.Size(76, 17)
        Me.chkZorlukTipi.TabIndex = 6
        Me.chkZorlukTipi.Text = "Zorluk Tipi"
        Me.chkZorlukTipi.UseVisualStyleBackColor = True
        '
        'ckkSınıfTipi
        '
        Me.ckkSınıfTipi.AutoSize = True
        Me.ckkSınıfTipi.Location = New System.Drawing.Point(27, 28)
        Me.ckkSınıfTipi.Name = "ckkSınıfTipi"
        Me.ckkSınıfTipi.Size = New System.Drawing.Size(66, 17)
        Me.ckkSınıfTipi.TabIndex = 5
        Me.ckkSınıfTipi.Text = "Sınıf Tipi"
        Me.ckkSınıfTipi.UseVisualStyleBackColor = True
        '
        'chkIpucu
        '
        Me.chkIpucu.AutoSize = True
        Me.chkIpucu.Location = New System.Drawing.Point(205, 120)
        Me.chkIpucu.Name = "chkIpucu"
        Me.chkIpucu.Size = New System.Drawing.Size(84, 17)
        Me.chkIpucu.TabIndex = 4
        Me.chkIpucu.Text = "İpucu İşareti"
        Me.chkIpucu.UseVisualStyleBackColor = True
        '
        'chkKlasor
        '
        Me.chkKlasor.AutoSize = True
        Me.chkKlasor.Location = New System.Drawing.Point(205, 97)
        Me.chkKlasor.Name = "chkKlasor"
        Me.chkKlasor.Size = New System.Drawing.Size(86, 17)
        Me.chkKlasor.TabIndex = 3
        Me.chkKlasor.Text = "Klasör İşareti"
        Me.chkKlasor.UseVisualStyleBackColor = True
        '
        'chkCozuldu
        '
        Me.chkCozuldu.AutoSize = True
        Me.chkCozuldu.Location = New System.Drawing.Point(205, 74)
        Me.chkCozuldu.Name = "chkCozuldu"
        Me.chkCozuldu.Size = New System.Drawing.Size(95, 17)
        Me.chkCozuldu.TabIndex = 2
        Me.chkCozuldu.Text = "Çözüldü İşareti"
        Me.chkCozuldu.UseVisualStyleBackColor = True
        '
        'chkUnlem
        '
        Me.chkUnlem.AutoSize = True
        Me.chkUnlem.Location = New System.Drawing.Point(205, 51)
        Me.chkUnlem.Name = "chkUnlem"
        Me.chkUnlem.Size = New System.Drawing.Size(87, 17)
        Me.chkUnlem.TabIndex = 1
        Me.chkUnlem.Text = "Ünlem İşareti"
        Me.chkUnlem.UseVisualStyleBackColor = True
        '
        'chkSoru
        '
        Me.chkSoru.AutoSize = True
        Me.chkSoru.Location = New System.Drawing.Point(205, 28)
        Me.chkSoru.Name = "chkSoru"
        Me.chkSoru.Size = New System.Drawing.Size(79, 17)
        Me.chkSoru.TabIndex = 0
        Me.chkSoru.Text = "Soru İşareti"
        Me.chkSoru.UseVisualStyleBackColor = True
        '
        'TabSifre
        '
        Me.TabSifre.Controls.Add(Me.Label10)
        Me.TabSifre.Controls.Add(Me.txtSifre2)
        Me.TabSifre.Controls.Add(Me.txtSifre1)
        Me.TabSifre.Controls.Add(Me.Label9)
        Me.TabSifre.Controls.Add(Me.Label8)
        Me.TabSifre.Location = New System.Drawing.Point(4, 22)
        Me.TabSifre.Name = "TabSifre"
        Me.TabSifre.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSifre.Size = New System.Drawing.Size(626, 234)
        Me.TabSifre.TabIndex = 3
        Me.TabSifre.Text = "Şifre"
        Me.TabSifre.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(26, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(335, 27)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "Programın açılış şifresini ayarlayarak istemediğiniz kişilerin kullanmasını engel" & _
            "leyin"
        '
        'txtSifre2
        '
        Me.txtSifre2.Location = New System.Drawing.Point(137, 109)
        Me.txtSifre2.Name = "txtSifre2"
        Me.txtSifre2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre2.Size = New System.Drawing.Size(177, 20)
        Me.txtSifre2.TabIndex = 148
        '
        'txtSifre1
        '
        Me.txtSifre1.Location = New System.Drawing.Point(137, 77)
        Me.txtSifre1.Name = "txtSifre1"
        Me.txtSifre1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre1.Size = New System.Drawing.Size(177, 20)
        Me.txtSifre1.TabIndex = 147
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(26, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 146
        Me.Label9.Text = "Şifrenizi tekrar girin: "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 145
        Me.Label8.Text = "Bir şifre seçin:"
        '
        'TabGuncelleme
        '
        Me.TabGuncelleme.Controls.Add(Me.btnGüncelleme)
        Me.TabGuncelleme.Controls.Add(Me.Label7)
        Me.TabGuncelleme.Controls.Add(Me.cmbGuncelle)
        Me.TabGuncelleme.Location = New System.Drawing.Point(4, 22)
        Me.TabGuncelleme.Name = "TabGuncelleme"
        Me.TabGuncelleme.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGuncelleme.Size = New System.Drawing.Size(626, 234)
        Me.TabGuncelleme.TabIndex = 4
        Me.TabGuncelleme.Text = "Güncelleme"
        Me.TabGuncelleme.UseVisualStyleBackColor = True
        '
        'btnGüncelleme
        '
        Me.btnGüncelleme.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGüncelleme.Location = New System.Drawing.Point(132, 129)
        Me.btnGüncelleme.Name = "btnGüncelleme"
        Me.btnGüncelleme.Size = New System.Drawing.Size(138, 28)
        Me.btnGüncelleme.TabIndex = 138
        Me.btnGüncelleme.Text = "Şimdi Kontrol Et"
        Me.btnGüncelleme.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(118, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Güncellemeleri otomatik kontrol et"
        '
        'cmbGuncelle
        '
        Me.cmbGuncelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGuncelle.FormattingEnabled = True
        Me.cmbGuncelle.Items.AddRange(New Object() {"Hiçbir zaman", "Haftada bir", "Ayda bir"})
        Me.cmbGuncelle.Location = New System.Drawing.Point(132, 69)
        Me.cmbGuncelle.Name = "cmbGuncelle"
        Me.cmbGuncelle.Size = New System.Drawing.Size(138, 21)
        Me.cmbGuncelle.TabIndex = 15
        '
        'TabSifirla
        '
        Me.TabSifirla.Controls.Add(Me.Label5)
        Me.TabSifirla.Controls.Add(Me.btnSıfırla)
        Me.TabSifirla.Location = New System.Drawing.Point(4, 22)
        Me.TabSifirla.Name = "TabSifirla"
        Me.TabSifirla.Size = New System.Drawing.Size(626, 234)
        Me.TabSifirla.TabIndex = 2
        Me.TabSifirla.Text = "Tüm Ayarları Sıfırla"
        Me.TabSifirla.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(63, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 65)
        Me.Label5.TabIndex = 138
        Me.Label5.Text = "Tüm görünüm ayarlarını sıfırlar"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSıfırla
        '
        Me.btnSıfırla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSıfırla.Location = New System.Drawing.Point(132, 119)
        Me.btnSıfırla.Name = "btnSıfırla"
        Me.btnSıfırla.Size = New System.Drawing.Size(129, 28)
        Me.btnSıfırla.TabIndex = 137
        Me.btnSıfırla.Text = "Tüm Ayarlar Geri Yükle"
        Me.btnSıfırla.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnTamam)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 271)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(419, 44)
        Me.Panel1.TabIndex = 153
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(5, 5)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(419, 33)
        Me.lblBaslik.TabIndex = 158
        Me.lblBaslik.Text = "Seçenekler"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(424, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 310)
        Me.PictureBox6.TabIndex = 154
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 5)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(5, 310)
        Me.PicSol.TabIndex = 155
        Me.PicSol.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 315)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(429, 5)
        Me.PictureBox2.TabIndex = 156
        Me.PictureBox2.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(429, 5)
        Me.PictureBox7.TabIndex = 157
        Me.PictureBox7.TabStop = False
        '
        'frmGorunumAyarları
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.TabTaban)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGorunumAyarları"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGorunumAyarları"
        Me.TabTaban.ResumeLayout(False)
        Me.TabFont.ResumeLayout(False)
        Me.TabFont.PerformLayout()
        CType(Me.picArkaPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYazı, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabIsaretler.ResumeLayout(False)
        Me.TabIsaretler.PerformLayout()
        Me.TabSifre.ResumeLayout(False)
        Me.TabSifre.PerformLayout()
        Me.TabGuncelleme.ResumeLayout(False)
        Me.TabGuncelleme.PerformLayout()
        Me.TabSifirla.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents TabTaban As System.Windows.Forms.TabControl
    Friend WithEvents TabFont As System.Windows.Forms.TabPage
    Friend WithEvents TabIsaretler As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkDoğruCevaplar As System.Windows.Forms.CheckBox
    Friend WithEvents chkZorlukTipi As System.Windows.Forms.CheckBox
    Friend WithEvents ckkSınıfTipi As System.Windows.Forms.CheckBox
    Friend WithEvents chkIpucu As System.Windows.Forms.CheckBox
    Friend WithEvents chkKlasor As System.Windows.Forms.CheckBox
    Friend WithEvents chkCozuldu As System.Windows.Forms.CheckBox
    Friend WithEvents chkUnlem As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoru As System.Windows.Forms.CheckBox
    Friend WithEvents chkGüncellemeNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaşımaAracı As System.Windows.Forms.CheckBox
    Friend WithEvents chkVarsayılanPuan As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabSifirla As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSıfırla As System.Windows.Forms.Button
    Friend WithEvents picArkaPlan As System.Windows.Forms.PictureBox
    Friend WithEvents picYazı As System.Windows.Forms.PictureBox
    Friend WithEvents ComboFontBuyuklugu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboFontTipi As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkKalınHarf As System.Windows.Forms.CheckBox
    Friend WithEvents chkKitapSifre As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbGuncelle As System.Windows.Forms.ComboBox
    Friend WithEvents TabSifre As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSifre2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSifre1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabGuncelleme As System.Windows.Forms.TabPage
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnGüncelleme As System.Windows.Forms.Button
End Class
