Partial Class frmOzellikTest
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOzellikTest))
        Me.btnTamam = New System.Windows.Forms.Button
        Me.btnÇık = New System.Windows.Forms.Button
        Me.TabTaban = New System.Windows.Forms.TabControl
        Me.Tab1 = New System.Windows.Forms.TabPage
        Me.picEtiket = New System.Windows.Forms.PictureBox
        Me.btnEtiketYukle = New System.Windows.Forms.Button
        Me.btnEtiketSil = New System.Windows.Forms.Button
        Me.PanSifre = New System.Windows.Forms.Panel
        Me.txtSifre = New System.Windows.Forms.TextBox
        Me.btnSifre = New System.Windows.Forms.Button
        Me.Tab6 = New System.Windows.Forms.TabPage
        Me.panelCevaplanmaSayisi = New System.Windows.Forms.GroupBox
        Me.rbCevapCokkez = New System.Windows.Forms.RadioButton
        Me.rbCevapBirkez = New System.Windows.Forms.RadioButton
        Me.PanelMesaj = New System.Windows.Forms.GroupBox
        Me.rbMesajOzellikTum = New System.Windows.Forms.RadioButton
        Me.rbMesajOzellikBos = New System.Windows.Forms.RadioButton
        Me.rbMesajOzellikHicbiri = New System.Windows.Forms.RadioButton
        Me.txtDogru = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtYanlis = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelGeriBildirim = New System.Windows.Forms.GroupBox
        Me.rbSes = New System.Windows.Forms.RadioButton
        Me.rbMesaj = New System.Windows.Forms.RadioButton
        Me.rbResim = New System.Windows.Forms.RadioButton
        Me.rbYok = New System.Windows.Forms.RadioButton
        Me.Tab2 = New System.Windows.Forms.TabPage
        Me.PanelSure = New System.Windows.Forms.GroupBox
        Me.txtToplam = New System.Windows.Forms.NumericUpDown
        Me.txtHerSoru = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbSureYok = New System.Windows.Forms.RadioButton
        Me.rbSureHerSoruya = New System.Windows.Forms.RadioButton
        Me.rbSureToplam = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Tab10 = New System.Windows.Forms.TabPage
        Me.panelGecmeNotu = New System.Windows.Forms.GroupBox
        Me.lblEnFazlaPuan = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbGecmeNotuYöntemi = New System.Windows.Forms.ComboBox
        Me.nmGecmeNotu = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.PanelPuanlama = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtPuanOtomatik = New System.Windows.Forms.NumericUpDown
        Me.txtPuan = New System.Windows.Forms.NumericUpDown
        Me.rbPuanOzel = New System.Windows.Forms.RadioButton
        Me.rbPuanYok = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbPuanSabit = New System.Windows.Forms.RadioButton
        Me.rbPuanOtomatik = New System.Windows.Forms.RadioButton
        Me.panelDogruYanlisGoturme = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.nmYanlisCevap = New System.Windows.Forms.NumericUpDown
        Me.Tab3 = New System.Windows.Forms.TabPage
        Me.PanelBilgiKullanici = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkG4 = New System.Windows.Forms.CheckBox
        Me.chkG3 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.kotxt4 = New System.Windows.Forms.TextBox
        Me.chkG2 = New System.Windows.Forms.CheckBox
        Me.kotxt3 = New System.Windows.Forms.TextBox
        Me.kotxt1 = New System.Windows.Forms.TextBox
        Me.chkG1 = New System.Windows.Forms.CheckBox
        Me.kotxt2 = New System.Windows.Forms.TextBox
        Me.PanelBilgi = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTestAdi = New System.Windows.Forms.TextBox
        Me.txtAciklama = New System.Windows.Forms.TextBox
        Me.Tab4 = New System.Windows.Forms.TabPage
        Me.grpistatistik = New System.Windows.Forms.GroupBox
        Me.chkGosterGeriyeDonme = New System.Windows.Forms.CheckBox
        Me.chkGosterDogruYanlisSayilari = New System.Windows.Forms.CheckBox
        Me.chkGosterCevaplariKaydetme = New System.Windows.Forms.CheckBox
        Me.chkGosterCevaplariYazdirma = New System.Windows.Forms.CheckBox
        Me.chkGosterAldigiPuan = New System.Windows.Forms.CheckBox
        Me.chkGosterTekrarCozme = New System.Windows.Forms.CheckBox
        Me.chkGosterGozdenGecirme = New System.Windows.Forms.CheckBox
        Me.chkGosteristatistik = New System.Windows.Forms.CheckBox
        Me.Tab11 = New System.Windows.Forms.TabPage
        Me.PanelIsaretler = New System.Windows.Forms.GroupBox
        Me.chkBasliktaPuanGozuksun = New System.Windows.Forms.CheckBox
        Me.chkIpucu = New System.Windows.Forms.CheckBox
        Me.chkBayrak = New System.Windows.Forms.CheckBox
        Me.Tab9 = New System.Windows.Forms.TabPage
        Me.PanelKaristirma = New System.Windows.Forms.GroupBox
        Me.cmbSoruKaristirma = New System.Windows.Forms.ComboBox
        Me.chkKarCevap = New System.Windows.Forms.CheckBox
        Me.chkKarSoru = New System.Windows.Forms.CheckBox
        Me.TabSifre = New System.Windows.Forms.TabPage
        Me.PanelSifreDegistirme = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtSifreDegistirme1 = New System.Windows.Forms.TextBox
        Me.txtSifreDegistirme2 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PanelSifreOkuma = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSifreOkuma1 = New System.Windows.Forms.TextBox
        Me.txtSifreOkuma2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Tab5 = New System.Windows.Forms.TabPage
        Me.panelDuzenlemeBilgileri = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtVersiyon = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.dateDuzenlemeTarihi = New System.Windows.Forms.DateTimePicker
        Me.txtDuzenleyen = New System.Windows.Forms.TextBox
        Me.lblVersiyon = New System.Windows.Forms.Label
        Me.panelKullanimSayisi = New System.Windows.Forms.GroupBox
        Me.chkTekKullanimlik = New System.Windows.Forms.CheckBox
        Me.btnVarsayilan = New System.Windows.Forms.Button
        Me.Tab12 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtEposta = New System.Windows.Forms.TextBox
        Me.rbEpostaHayir = New System.Windows.Forms.RadioButton
        Me.rbEpostaEvet = New System.Windows.Forms.RadioButton
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PicSol = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PicAnahtar = New System.Windows.Forms.PictureBox
        Me.dlg = New System.Windows.Forms.OpenFileDialog
        Me.PicAlt = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.lblEtiket = New System.Windows.Forms.Label
        Me.TabTaban.SuspendLayout()
        Me.Tab1.SuspendLayout()
        CType(Me.picEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanSifre.SuspendLayout()
        Me.Tab6.SuspendLayout()
        Me.panelCevaplanmaSayisi.SuspendLayout()
        Me.PanelMesaj.SuspendLayout()
        Me.PanelGeriBildirim.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.PanelSure.SuspendLayout()
        CType(Me.txtToplam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHerSoru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab10.SuspendLayout()
        Me.panelGecmeNotu.SuspendLayout()
        CType(Me.nmGecmeNotu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPuanlama.SuspendLayout()
        CType(Me.txtPuanOtomatik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPuan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDogruYanlisGoturme.SuspendLayout()
        CType(Me.nmYanlisCevap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab3.SuspendLayout()
        Me.PanelBilgiKullanici.SuspendLayout()
        Me.PanelBilgi.SuspendLayout()
        Me.Tab4.SuspendLayout()
        Me.grpistatistik.SuspendLayout()
        Me.Tab11.SuspendLayout()
        Me.PanelIsaretler.SuspendLayout()
        Me.Tab9.SuspendLayout()
        Me.PanelKaristirma.SuspendLayout()
        Me.TabSifre.SuspendLayout()
        Me.PanelSifreDegistirme.SuspendLayout()
        Me.PanelSifreOkuma.SuspendLayout()
        Me.Tab5.SuspendLayout()
        Me.panelDuzenlemeBilgileri.SuspendLayout()
        Me.panelKullanimSayisi.SuspendLayout()
        Me.Tab12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PicAnahtar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(416, 12)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(98, 22)
        Me.btnTamam.TabIndex = 37
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'btnÇık
        '
        Me.btnÇık.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnÇık.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnÇık.Location = New System.Drawing.Point(520, 12)
        Me.btnÇık.Name = "btnÇık"
        Me.btnÇık.Size = New System.Drawing.Size(98, 22)
        Me.btnÇık.TabIndex = 35
        Me.btnÇık.Text = "İptal"
        Me.btnÇık.UseVisualStyleBackColor = True
        '
        'TabTaban
        '
        Me.TabTaban.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabTaban.Controls.Add(Me.Tab1)
        Me.TabTaban.Controls.Add(Me.Tab6)
        Me.TabTaban.Controls.Add(Me.Tab2)
        Me.TabTaban.Controls.Add(Me.Tab10)
        Me.TabTaban.Controls.Add(Me.Tab3)
        Me.TabTaban.Controls.Add(Me.Tab4)
        Me.TabTaban.Controls.Add(Me.Tab11)
        Me.TabTaban.Controls.Add(Me.Tab9)
        Me.TabTaban.Controls.Add(Me.TabSifre)
        Me.TabTaban.Controls.Add(Me.Tab5)
        Me.TabTaban.Controls.Add(Me.Tab12)
        Me.TabTaban.Location = New System.Drawing.Point(7, 43)
        Me.TabTaban.Margin = New System.Windows.Forms.Padding(0)
        Me.TabTaban.Name = "TabTaban"
        Me.TabTaban.Padding = New System.Drawing.Point(0, 0)
        Me.TabTaban.SelectedIndex = 0
        Me.TabTaban.Size = New System.Drawing.Size(822, 345)
        Me.TabTaban.TabIndex = 38
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.picEtiket)
        Me.Tab1.Controls.Add(Me.btnEtiketYukle)
        Me.Tab1.Controls.Add(Me.btnEtiketSil)
        Me.Tab1.Controls.Add(Me.PanSifre)
        Me.Tab1.Location = New System.Drawing.Point(4, 25)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(814, 316)
        Me.Tab1.TabIndex = 12
        Me.Tab1.Text = "Etiket"
        Me.Tab1.UseVisualStyleBackColor = True
        '
        'picEtiket
        '
        Me.picEtiket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picEtiket.Location = New System.Drawing.Point(209, 28)
        Me.picEtiket.Name = "picEtiket"
        Me.picEtiket.Size = New System.Drawing.Size(200, 200)
        Me.picEtiket.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEtiket.TabIndex = 107
        Me.picEtiket.TabStop = False
        '
        'btnEtiketYukle
        '
        Me.btnEtiketYukle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEtiketYukle.ForeColor = System.Drawing.Color.Black
        Me.btnEtiketYukle.Location = New System.Drawing.Point(209, 243)
        Me.btnEtiketYukle.Name = "btnEtiketYukle"
        Me.btnEtiketYukle.Size = New System.Drawing.Size(92, 22)
        Me.btnEtiketYukle.TabIndex = 105
        Me.btnEtiketYukle.Text = "Yükle"
        Me.btnEtiketYukle.UseVisualStyleBackColor = True
        '
        'btnEtiketSil
        '
        Me.btnEtiketSil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEtiketSil.ForeColor = System.Drawing.Color.Black
        Me.btnEtiketSil.Location = New System.Drawing.Point(317, 243)
        Me.btnEtiketSil.Name = "btnEtiketSil"
        Me.btnEtiketSil.Size = New System.Drawing.Size(92, 22)
        Me.btnEtiketSil.TabIndex = 106
        Me.btnEtiketSil.Text = "Sil"
        Me.btnEtiketSil.UseVisualStyleBackColor = True
        '
        'PanSifre
        '
        Me.PanSifre.Controls.Add(Me.txtSifre)
        Me.PanSifre.Controls.Add(Me.btnSifre)
        Me.PanSifre.Location = New System.Drawing.Point(8, 243)
        Me.PanSifre.Name = "PanSifre"
        Me.PanSifre.Size = New System.Drawing.Size(144, 55)
        Me.PanSifre.TabIndex = 110
        Me.PanSifre.Visible = False
        '
        'txtSifre
        '
        Me.txtSifre.Location = New System.Drawing.Point(7, 30)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre.Size = New System.Drawing.Size(124, 20)
        Me.txtSifre.TabIndex = 109
        '
        'btnSifre
        '
        Me.btnSifre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSifre.Location = New System.Drawing.Point(7, 3)
        Me.btnSifre.Name = "btnSifre"
        Me.btnSifre.Size = New System.Drawing.Size(124, 21)
        Me.btnSifre.TabIndex = 108
        Me.btnSifre.Text = "Kilidi Aç"
        Me.btnSifre.UseVisualStyleBackColor = True
        '
        'Tab6
        '
        Me.Tab6.Controls.Add(Me.panelCevaplanmaSayisi)
        Me.Tab6.Controls.Add(Me.PanelMesaj)
        Me.Tab6.Controls.Add(Me.PanelGeriBildirim)
        Me.Tab6.Location = New System.Drawing.Point(4, 25)
        Me.Tab6.Name = "Tab6"
        Me.Tab6.Size = New System.Drawing.Size(814, 316)
        Me.Tab6.TabIndex = 2
        Me.Tab6.Text = "Geri Bildirim"
        Me.Tab6.UseVisualStyleBackColor = True
        '
        'panelCevaplanmaSayisi
        '
        Me.panelCevaplanmaSayisi.Controls.Add(Me.rbCevapCokkez)
        Me.panelCevaplanmaSayisi.Controls.Add(Me.rbCevapBirkez)
        Me.panelCevaplanmaSayisi.Location = New System.Drawing.Point(10, 10)
        Me.panelCevaplanmaSayisi.Name = "panelCevaplanmaSayisi"
        Me.panelCevaplanmaSayisi.Size = New System.Drawing.Size(609, 65)
        Me.panelCevaplanmaSayisi.TabIndex = 64
        Me.panelCevaplanmaSayisi.TabStop = False
        Me.panelCevaplanmaSayisi.Text = "Sorunun Cevaplanma Sayısı"
        '
        'rbCevapCokkez
        '
        Me.rbCevapCokkez.AutoSize = True
        Me.rbCevapCokkez.Location = New System.Drawing.Point(10, 19)
        Me.rbCevapCokkez.Name = "rbCevapCokkez"
        Me.rbCevapCokkez.Size = New System.Drawing.Size(225, 17)
        Me.rbCevapCokkez.TabIndex = 2
        Me.rbCevapCokkez.TabStop = True
        Me.rbCevapCokkez.Text = "Verilen cevap değiştirilebilir, geriye alınabilir"
        Me.rbCevapCokkez.UseVisualStyleBackColor = True
        '
        'rbCevapBirkez
        '
        Me.rbCevapBirkez.AutoSize = True
        Me.rbCevapBirkez.Checked = True
        Me.rbCevapBirkez.Location = New System.Drawing.Point(10, 42)
        Me.rbCevapBirkez.Name = "rbCevapBirkez"
        Me.rbCevapBirkez.Size = New System.Drawing.Size(324, 17)
        Me.rbCevapBirkez.TabIndex = 0
        Me.rbCevapBirkez.TabStop = True
        Me.rbCevapBirkez.Text = "Verilen cevap değiştirilemez, soru yalnızca bir kez cevaplanabilir"
        Me.rbCevapBirkez.UseVisualStyleBackColor = True
        '
        'PanelMesaj
        '
        Me.PanelMesaj.Controls.Add(Me.rbMesajOzellikTum)
        Me.PanelMesaj.Controls.Add(Me.rbMesajOzellikBos)
        Me.PanelMesaj.Controls.Add(Me.rbMesajOzellikHicbiri)
        Me.PanelMesaj.Controls.Add(Me.txtDogru)
        Me.PanelMesaj.Controls.Add(Me.Label8)
        Me.PanelMesaj.Controls.Add(Me.txtYanlis)
        Me.PanelMesaj.Controls.Add(Me.Label9)
        Me.PanelMesaj.Location = New System.Drawing.Point(10, 130)
        Me.PanelMesaj.Name = "PanelMesaj"
        Me.PanelMesaj.Size = New System.Drawing.Size(609, 172)
        Me.PanelMesaj.TabIndex = 63
        Me.PanelMesaj.TabStop = False
        Me.PanelMesaj.Text = "Mesaj"
        Me.PanelMesaj.Visible = False
        '
        'rbMesajOzellikTum
        '
        Me.rbMesajOzellikTum.AutoSize = True
        Me.rbMesajOzellikTum.Checked = True
        Me.rbMesajOzellikTum.Location = New System.Drawing.Point(10, 19)
        Me.rbMesajOzellikTum.Name = "rbMesajOzellikTum"
        Me.rbMesajOzellikTum.Size = New System.Drawing.Size(309, 17)
        Me.rbMesajOzellikTum.TabIndex = 61
        Me.rbMesajOzellikTum.TabStop = True
        Me.rbMesajOzellikTum.Text = "Tüm sorularda sadece buradaki geri bildirim mesajı gösterilsin"
        Me.rbMesajOzellikTum.UseVisualStyleBackColor = True
        '
        'rbMesajOzellikBos
        '
        Me.rbMesajOzellikBos.AutoSize = True
        Me.rbMesajOzellikBos.Location = New System.Drawing.Point(10, 37)
        Me.rbMesajOzellikBos.Name = "rbMesajOzellikBos"
        Me.rbMesajOzellikBos.Size = New System.Drawing.Size(327, 17)
        Me.rbMesajOzellikBos.TabIndex = 60
        Me.rbMesajOzellikBos.Text = "Geri bildirimi özelliği boş bırakılan sorularda bu mesajlar gösterilsin"
        Me.rbMesajOzellikBos.UseVisualStyleBackColor = True
        '
        'rbMesajOzellikHicbiri
        '
        Me.rbMesajOzellikHicbiri.AutoSize = True
        Me.rbMesajOzellikHicbiri.Location = New System.Drawing.Point(10, 57)
        Me.rbMesajOzellikHicbiri.Name = "rbMesajOzellikHicbiri"
        Me.rbMesajOzellikHicbiri.Size = New System.Drawing.Size(315, 17)
        Me.rbMesajOzellikHicbiri.TabIndex = 59
        Me.rbMesajOzellikHicbiri.Text = "Geri bildirimi özelliği boş bırakılan sorularda mesaj gösterilmesin"
        Me.rbMesajOzellikHicbiri.UseVisualStyleBackColor = True
        '
        'txtDogru
        '
        Me.txtDogru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtDogru.ForeColor = System.Drawing.Color.Green
        Me.txtDogru.Location = New System.Drawing.Point(8, 106)
        Me.txtDogru.Multiline = True
        Me.txtDogru.Name = "txtDogru"
        Me.txtDogru.Size = New System.Drawing.Size(236, 56)
        Me.txtDogru.TabIndex = 56
        Me.txtDogru.Text = "Doğru"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(238, 13)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Cevap doğru olduğunda gösterilecek geri bildirim "
        '
        'txtYanlis
        '
        Me.txtYanlis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtYanlis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtYanlis.Location = New System.Drawing.Point(353, 106)
        Me.txtYanlis.Multiline = True
        Me.txtYanlis.Name = "txtYanlis"
        Me.txtYanlis.Size = New System.Drawing.Size(236, 56)
        Me.txtYanlis.TabIndex = 58
        Me.txtYanlis.Text = "Yanlış"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(352, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(237, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Cevap yanlış olduğunda gösterilecek geri bildirim "
        '
        'PanelGeriBildirim
        '
        Me.PanelGeriBildirim.Controls.Add(Me.rbSes)
        Me.PanelGeriBildirim.Controls.Add(Me.rbMesaj)
        Me.PanelGeriBildirim.Controls.Add(Me.rbResim)
        Me.PanelGeriBildirim.Controls.Add(Me.rbYok)
        Me.PanelGeriBildirim.Location = New System.Drawing.Point(10, 81)
        Me.PanelGeriBildirim.Name = "PanelGeriBildirim"
        Me.PanelGeriBildirim.Size = New System.Drawing.Size(609, 43)
        Me.PanelGeriBildirim.TabIndex = 3
        Me.PanelGeriBildirim.TabStop = False
        Me.PanelGeriBildirim.Text = "Verilen cevaın doğru veya yanlış olduğunun bildirilmesi"
        '
        'rbSes
        '
        Me.rbSes.AutoSize = True
        Me.rbSes.Location = New System.Drawing.Point(483, 20)
        Me.rbSes.Name = "rbSes"
        Me.rbSes.Size = New System.Drawing.Size(56, 17)
        Me.rbSes.TabIndex = 3
        Me.rbSes.TabStop = True
        Me.rbSes.Text = "Ses ile"
        Me.rbSes.UseVisualStyleBackColor = True
        '
        'rbMesaj
        '
        Me.rbMesaj.AutoSize = True
        Me.rbMesaj.Location = New System.Drawing.Point(153, 20)
        Me.rbMesaj.Name = "rbMesaj"
        Me.rbMesaj.Size = New System.Drawing.Size(66, 17)
        Me.rbMesaj.TabIndex = 2
        Me.rbMesaj.TabStop = True
        Me.rbMesaj.Text = "Mesaj ile"
        Me.rbMesaj.UseVisualStyleBackColor = True
        '
        'rbResim
        '
        Me.rbResim.AutoSize = True
        Me.rbResim.Location = New System.Drawing.Point(317, 20)
        Me.rbResim.Name = "rbResim"
        Me.rbResim.Size = New System.Drawing.Size(67, 17)
        Me.rbResim.TabIndex = 1
        Me.rbResim.TabStop = True
        Me.rbResim.Text = "Resim ile"
        Me.rbResim.UseVisualStyleBackColor = True
        '
        'rbYok
        '
        Me.rbYok.AutoSize = True
        Me.rbYok.Checked = True
        Me.rbYok.Location = New System.Drawing.Point(10, 19)
        Me.rbYok.Name = "rbYok"
        Me.rbYok.Size = New System.Drawing.Size(78, 17)
        Me.rbYok.TabIndex = 0
        Me.rbYok.TabStop = True
        Me.rbYok.Text = "Bildirilmesin"
        Me.rbYok.UseVisualStyleBackColor = True
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.PanelSure)
        Me.Tab2.Location = New System.Drawing.Point(4, 25)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(814, 316)
        Me.Tab2.TabIndex = 6
        Me.Tab2.Text = "Süre"
        Me.Tab2.UseVisualStyleBackColor = True
        '
        'PanelSure
        '
        Me.PanelSure.Controls.Add(Me.txtToplam)
        Me.PanelSure.Controls.Add(Me.txtHerSoru)
        Me.PanelSure.Controls.Add(Me.Label5)
        Me.PanelSure.Controls.Add(Me.rbSureYok)
        Me.PanelSure.Controls.Add(Me.rbSureHerSoruya)
        Me.PanelSure.Controls.Add(Me.rbSureToplam)
        Me.PanelSure.Controls.Add(Me.Label4)
        Me.PanelSure.Location = New System.Drawing.Point(7, 3)
        Me.PanelSure.Name = "PanelSure"
        Me.PanelSure.Size = New System.Drawing.Size(609, 91)
        Me.PanelSure.TabIndex = 39
        Me.PanelSure.TabStop = False
        Me.PanelSure.Text = "Süre"
        '
        'txtToplam
        '
        Me.txtToplam.Location = New System.Drawing.Point(155, 62)
        Me.txtToplam.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.txtToplam.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtToplam.Name = "txtToplam"
        Me.txtToplam.Size = New System.Drawing.Size(42, 20)
        Me.txtToplam.TabIndex = 12
        Me.txtToplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtToplam.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'txtHerSoru
        '
        Me.txtHerSoru.Location = New System.Drawing.Point(155, 38)
        Me.txtHerSoru.Name = "txtHerSoru"
        Me.txtHerSoru.Size = New System.Drawing.Size(42, 20)
        Me.txtHerSoru.TabIndex = 11
        Me.txtHerSoru.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtHerSoru.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(203, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "dakika"
        '
        'rbSureYok
        '
        Me.rbSureYok.AutoSize = True
        Me.rbSureYok.Checked = True
        Me.rbSureYok.Location = New System.Drawing.Point(6, 19)
        Me.rbSureYok.Name = "rbSureYok"
        Me.rbSureYok.Size = New System.Drawing.Size(94, 17)
        Me.rbSureYok.TabIndex = 0
        Me.rbSureYok.TabStop = True
        Me.rbSureYok.Text = "Süre Sınırı Yok"
        Me.rbSureYok.UseVisualStyleBackColor = True
        '
        'rbSureHerSoruya
        '
        Me.rbSureHerSoruya.AutoSize = True
        Me.rbSureHerSoruya.Location = New System.Drawing.Point(6, 42)
        Me.rbSureHerSoruya.Name = "rbSureHerSoruya"
        Me.rbSureHerSoruya.Size = New System.Drawing.Size(126, 17)
        Me.rbSureHerSoruya.TabIndex = 1
        Me.rbSureHerSoruya.Text = "Süre Sınırı Her soruya"
        Me.rbSureHerSoruya.UseVisualStyleBackColor = True
        '
        'rbSureToplam
        '
        Me.rbSureToplam.AutoSize = True
        Me.rbSureToplam.Location = New System.Drawing.Point(6, 65)
        Me.rbSureToplam.Name = "rbSureToplam"
        Me.rbSureToplam.Size = New System.Drawing.Size(110, 17)
        Me.rbSureToplam.TabIndex = 4
        Me.rbSureToplam.Text = "Süre Sınırı Toplam"
        Me.rbSureToplam.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(203, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "dakika"
        '
        'Tab10
        '
        Me.Tab10.Controls.Add(Me.panelGecmeNotu)
        Me.Tab10.Controls.Add(Me.PanelPuanlama)
        Me.Tab10.Controls.Add(Me.panelDogruYanlisGoturme)
        Me.Tab10.Location = New System.Drawing.Point(4, 25)
        Me.Tab10.Name = "Tab10"
        Me.Tab10.Size = New System.Drawing.Size(814, 316)
        Me.Tab10.TabIndex = 17
        Me.Tab10.Text = "Puan"
        Me.Tab10.UseVisualStyleBackColor = True
        '
        'panelGecmeNotu
        '
        Me.panelGecmeNotu.Controls.Add(Me.lblEnFazlaPuan)
        Me.panelGecmeNotu.Controls.Add(Me.Label25)
        Me.panelGecmeNotu.Controls.Add(Me.cmbGecmeNotuYöntemi)
        Me.panelGecmeNotu.Controls.Add(Me.nmGecmeNotu)
        Me.panelGecmeNotu.Controls.Add(Me.Label13)
        Me.panelGecmeNotu.Location = New System.Drawing.Point(10, 195)
        Me.panelGecmeNotu.Name = "panelGecmeNotu"
        Me.panelGecmeNotu.Size = New System.Drawing.Size(609, 47)
        Me.panelGecmeNotu.TabIndex = 43
        Me.panelGecmeNotu.TabStop = False
        Me.panelGecmeNotu.Text = "Geçme Notu"
        '
        'lblEnFazlaPuan
        '
        Me.lblEnFazlaPuan.AutoSize = True
        Me.lblEnFazlaPuan.Location = New System.Drawing.Point(421, 22)
        Me.lblEnFazlaPuan.Name = "lblEnFazlaPuan"
        Me.lblEnFazlaPuan.Size = New System.Drawing.Size(10, 13)
        Me.lblEnFazlaPuan.TabIndex = 7
        Me.lblEnFazlaPuan.Text = "-"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(360, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Max Puan: "
        '
        'cmbGecmeNotuYöntemi
        '
        Me.cmbGecmeNotuYöntemi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGecmeNotuYöntemi.FormattingEnabled = True
        Me.cmbGecmeNotuYöntemi.Items.AddRange(New Object() {"Puan", "Yüzde"})
        Me.cmbGecmeNotuYöntemi.Location = New System.Drawing.Point(171, 18)
        Me.cmbGecmeNotuYöntemi.Name = "cmbGecmeNotuYöntemi"
        Me.cmbGecmeNotuYöntemi.Size = New System.Drawing.Size(70, 21)
        Me.cmbGecmeNotuYöntemi.TabIndex = 5
        '
        'nmGecmeNotu
        '
        Me.nmGecmeNotu.Location = New System.Drawing.Point(102, 18)
        Me.nmGecmeNotu.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nmGecmeNotu.Name = "nmGecmeNotu"
        Me.nmGecmeNotu.Size = New System.Drawing.Size(63, 20)
        Me.nmGecmeNotu.TabIndex = 1
        Me.nmGecmeNotu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Geçme Notu: "
        '
        'PanelPuanlama
        '
        Me.PanelPuanlama.Controls.Add(Me.Label27)
        Me.PanelPuanlama.Controls.Add(Me.Label26)
        Me.PanelPuanlama.Controls.Add(Me.txtPuanOtomatik)
        Me.PanelPuanlama.Controls.Add(Me.txtPuan)
        Me.PanelPuanlama.Controls.Add(Me.rbPuanOzel)
        Me.PanelPuanlama.Controls.Add(Me.rbPuanYok)
        Me.PanelPuanlama.Controls.Add(Me.Label3)
        Me.PanelPuanlama.Controls.Add(Me.rbPuanSabit)
        Me.PanelPuanlama.Controls.Add(Me.rbPuanOtomatik)
        Me.PanelPuanlama.Location = New System.Drawing.Point(10, 17)
        Me.PanelPuanlama.Name = "PanelPuanlama"
        Me.PanelPuanlama.Size = New System.Drawing.Size(609, 120)
        Me.PanelPuanlama.TabIndex = 6
        Me.PanelPuanlama.TabStop = False
        Me.PanelPuanlama.Text = "Puanlama"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(180, 71)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 13)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "puan"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(180, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 13)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "puan"
        '
        'txtPuanOtomatik
        '
        Me.txtPuanOtomatik.Location = New System.Drawing.Point(132, 67)
        Me.txtPuanOtomatik.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtPuanOtomatik.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPuanOtomatik.Name = "txtPuanOtomatik"
        Me.txtPuanOtomatik.Size = New System.Drawing.Size(42, 20)
        Me.txtPuanOtomatik.TabIndex = 11
        Me.txtPuanOtomatik.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPuanOtomatik.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'txtPuan
        '
        Me.txtPuan.Location = New System.Drawing.Point(132, 42)
        Me.txtPuan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPuan.Name = "txtPuan"
        Me.txtPuan.Size = New System.Drawing.Size(42, 20)
        Me.txtPuan.TabIndex = 10
        Me.txtPuan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPuan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbPuanOzel
        '
        Me.rbPuanOzel.AutoSize = True
        Me.rbPuanOzel.Location = New System.Drawing.Point(6, 92)
        Me.rbPuanOzel.Name = "rbPuanOzel"
        Me.rbPuanOzel.Size = New System.Drawing.Size(276, 17)
        Me.rbPuanOzel.TabIndex = 9
        Me.rbPuanOzel.Text = "Doğru cevap puanı soruların varsayılan puanları olsun"
        Me.rbPuanOzel.UseVisualStyleBackColor = True
        '
        'rbPuanYok
        '
        Me.rbPuanYok.AutoSize = True
        Me.rbPuanYok.Location = New System.Drawing.Point(6, 19)
        Me.rbPuanYok.Name = "rbPuanYok"
        Me.rbPuanYok.Size = New System.Drawing.Size(139, 17)
        Me.rbPuanYok.TabIndex = 4
        Me.rbPuanYok.Text = "Puanlama yapılmayacak"
        Me.rbPuanYok.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(217, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "  / Soru Sayısı"
        '
        'rbPuanSabit
        '
        Me.rbPuanSabit.AutoSize = True
        Me.rbPuanSabit.Location = New System.Drawing.Point(6, 42)
        Me.rbPuanSabit.Name = "rbPuanSabit"
        Me.rbPuanSabit.Size = New System.Drawing.Size(116, 17)
        Me.rbPuanSabit.TabIndex = 2
        Me.rbPuanSabit.Text = "Doğru cevap puanı"
        Me.rbPuanSabit.UseVisualStyleBackColor = True
        '
        'rbPuanOtomatik
        '
        Me.rbPuanOtomatik.AutoSize = True
        Me.rbPuanOtomatik.Location = New System.Drawing.Point(6, 67)
        Me.rbPuanOtomatik.Name = "rbPuanOtomatik"
        Me.rbPuanOtomatik.Size = New System.Drawing.Size(116, 17)
        Me.rbPuanOtomatik.TabIndex = 3
        Me.rbPuanOtomatik.Text = "Doğru cevap puanı"
        Me.rbPuanOtomatik.UseVisualStyleBackColor = True
        '
        'panelDogruYanlisGoturme
        '
        Me.panelDogruYanlisGoturme.Controls.Add(Me.Label24)
        Me.panelDogruYanlisGoturme.Controls.Add(Me.nmYanlisCevap)
        Me.panelDogruYanlisGoturme.Location = New System.Drawing.Point(10, 142)
        Me.panelDogruYanlisGoturme.Name = "panelDogruYanlisGoturme"
        Me.panelDogruYanlisGoturme.Size = New System.Drawing.Size(609, 47)
        Me.panelDogruYanlisGoturme.TabIndex = 42
        Me.panelDogruYanlisGoturme.TabStop = False
        Me.panelDogruYanlisGoturme.Text = "Net Hesaplama"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(55, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(162, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "tane yanlış cevap bir doğru silsin."
        '
        'nmYanlisCevap
        '
        Me.nmYanlisCevap.Location = New System.Drawing.Point(7, 19)
        Me.nmYanlisCevap.Name = "nmYanlisCevap"
        Me.nmYanlisCevap.Size = New System.Drawing.Size(42, 20)
        Me.nmYanlisCevap.TabIndex = 1
        Me.nmYanlisCevap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tab3
        '
        Me.Tab3.Controls.Add(Me.PanelBilgiKullanici)
        Me.Tab3.Controls.Add(Me.PanelBilgi)
        Me.Tab3.Location = New System.Drawing.Point(4, 25)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Size = New System.Drawing.Size(814, 316)
        Me.Tab3.TabIndex = 8
        Me.Tab3.Text = "Kapak"
        Me.Tab3.UseVisualStyleBackColor = True
        '
        'PanelBilgiKullanici
        '
        Me.PanelBilgiKullanici.Controls.Add(Me.Label23)
        Me.PanelBilgiKullanici.Controls.Add(Me.Label18)
        Me.PanelBilgiKullanici.Controls.Add(Me.Label11)
        Me.PanelBilgiKullanici.Controls.Add(Me.Label2)
        Me.PanelBilgiKullanici.Controls.Add(Me.chkG4)
        Me.PanelBilgiKullanici.Controls.Add(Me.chkG3)
        Me.PanelBilgiKullanici.Controls.Add(Me.Label10)
        Me.PanelBilgiKullanici.Controls.Add(Me.kotxt4)
        Me.PanelBilgiKullanici.Controls.Add(Me.chkG2)
        Me.PanelBilgiKullanici.Controls.Add(Me.kotxt3)
        Me.PanelBilgiKullanici.Controls.Add(Me.kotxt1)
        Me.PanelBilgiKullanici.Controls.Add(Me.chkG1)
        Me.PanelBilgiKullanici.Controls.Add(Me.kotxt2)
        Me.PanelBilgiKullanici.Location = New System.Drawing.Point(10, 149)
        Me.PanelBilgiKullanici.Name = "PanelBilgiKullanici"
        Me.PanelBilgiKullanici.Size = New System.Drawing.Size(609, 151)
        Me.PanelBilgiKullanici.TabIndex = 104
        Me.PanelBilgiKullanici.TabStop = False
        Me.PanelBilgiKullanici.Text = "Testi Çözenden istenecek Bilgiler"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Bilgi 4"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 101)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Bilgi 3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Bilgi 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Bilgi 1"
        '
        'chkG4
        '
        Me.chkG4.AutoSize = True
        Me.chkG4.Location = New System.Drawing.Point(500, 125)
        Me.chkG4.Name = "chkG4"
        Me.chkG4.Size = New System.Drawing.Size(103, 17)
        Me.chkG4.TabIndex = 12
        Me.chkG4.TabStop = False
        Me.chkG4.Text = "Girilmesi Zorunlu"
        Me.chkG4.UseVisualStyleBackColor = True
        '
        'chkG3
        '
        Me.chkG3.AutoSize = True
        Me.chkG3.Location = New System.Drawing.Point(500, 100)
        Me.chkG3.Name = "chkG3"
        Me.chkG3.Size = New System.Drawing.Size(103, 17)
        Me.chkG3.TabIndex = 12
        Me.chkG3.TabStop = False
        Me.chkG3.Text = "Girilmesi Zorunlu"
        Me.chkG3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(333, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Aşagıdaki işaretlenen alanlar test kapağında kullanıcıdan istenecektir."
        '
        'kotxt4
        '
        Me.kotxt4.Location = New System.Drawing.Point(76, 123)
        Me.kotxt4.Name = "kotxt4"
        Me.kotxt4.Size = New System.Drawing.Size(418, 20)
        Me.kotxt4.TabIndex = 9
        '
        'chkG2
        '
        Me.chkG2.AutoSize = True
        Me.chkG2.Location = New System.Drawing.Point(500, 74)
        Me.chkG2.Name = "chkG2"
        Me.chkG2.Size = New System.Drawing.Size(103, 17)
        Me.chkG2.TabIndex = 12
        Me.chkG2.TabStop = False
        Me.chkG2.Text = "Girilmesi Zorunlu"
        Me.chkG2.UseVisualStyleBackColor = True
        '
        'kotxt3
        '
        Me.kotxt3.Location = New System.Drawing.Point(76, 97)
        Me.kotxt3.Name = "kotxt3"
        Me.kotxt3.Size = New System.Drawing.Size(418, 20)
        Me.kotxt3.TabIndex = 9
        '
        'kotxt1
        '
        Me.kotxt1.Location = New System.Drawing.Point(76, 45)
        Me.kotxt1.Name = "kotxt1"
        Me.kotxt1.Size = New System.Drawing.Size(418, 20)
        Me.kotxt1.TabIndex = 9
        '
        'chkG1
        '
        Me.chkG1.AutoSize = True
        Me.chkG1.Location = New System.Drawing.Point(500, 47)
        Me.chkG1.Name = "chkG1"
        Me.chkG1.Size = New System.Drawing.Size(103, 17)
        Me.chkG1.TabIndex = 12
        Me.chkG1.TabStop = False
        Me.chkG1.Text = "Girilmesi Zorunlu"
        Me.chkG1.UseVisualStyleBackColor = True
        '
        'kotxt2
        '
        Me.kotxt2.Location = New System.Drawing.Point(76, 71)
        Me.kotxt2.Name = "kotxt2"
        Me.kotxt2.Size = New System.Drawing.Size(418, 20)
        Me.kotxt2.TabIndex = 9
        '
        'PanelBilgi
        '
        Me.PanelBilgi.Controls.Add(Me.Label6)
        Me.PanelBilgi.Controls.Add(Me.Label7)
        Me.PanelBilgi.Controls.Add(Me.txtTestAdi)
        Me.PanelBilgi.Controls.Add(Me.txtAciklama)
        Me.PanelBilgi.Location = New System.Drawing.Point(10, 10)
        Me.PanelBilgi.Name = "PanelBilgi"
        Me.PanelBilgi.Size = New System.Drawing.Size(609, 133)
        Me.PanelBilgi.TabIndex = 4
        Me.PanelBilgi.TabStop = False
        Me.PanelBilgi.Text = "Bilgi"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Test Adı:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Açıklama"
        '
        'txtTestAdi
        '
        Me.txtTestAdi.Location = New System.Drawing.Point(76, 21)
        Me.txtTestAdi.Name = "txtTestAdi"
        Me.txtTestAdi.Size = New System.Drawing.Size(527, 20)
        Me.txtTestAdi.TabIndex = 2
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(76, 47)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(527, 79)
        Me.txtAciklama.TabIndex = 0
        '
        'Tab4
        '
        Me.Tab4.Controls.Add(Me.grpistatistik)
        Me.Tab4.Controls.Add(Me.chkGosteristatistik)
        Me.Tab4.Location = New System.Drawing.Point(4, 25)
        Me.Tab4.Name = "Tab4"
        Me.Tab4.Size = New System.Drawing.Size(814, 316)
        Me.Tab4.TabIndex = 13
        Me.Tab4.Text = "Rapor"
        Me.Tab4.UseVisualStyleBackColor = True
        '
        'grpistatistik
        '
        Me.grpistatistik.Controls.Add(Me.chkGosterGeriyeDonme)
        Me.grpistatistik.Controls.Add(Me.chkGosterDogruYanlisSayilari)
        Me.grpistatistik.Controls.Add(Me.chkGosterCevaplariKaydetme)
        Me.grpistatistik.Controls.Add(Me.chkGosterCevaplariYazdirma)
        Me.grpistatistik.Controls.Add(Me.chkGosterAldigiPuan)
        Me.grpistatistik.Controls.Add(Me.chkGosterTekrarCozme)
        Me.grpistatistik.Controls.Add(Me.chkGosterGozdenGecirme)
        Me.grpistatistik.Location = New System.Drawing.Point(8, 54)
        Me.grpistatistik.Name = "grpistatistik"
        Me.grpistatistik.Size = New System.Drawing.Size(609, 204)
        Me.grpistatistik.TabIndex = 2
        Me.grpistatistik.TabStop = False
        '
        'chkGosterGeriyeDonme
        '
        Me.chkGosterGeriyeDonme.AutoSize = True
        Me.chkGosterGeriyeDonme.Location = New System.Drawing.Point(6, 151)
        Me.chkGosterGeriyeDonme.Name = "chkGosterGeriyeDonme"
        Me.chkGosterGeriyeDonme.Size = New System.Drawing.Size(176, 17)
        Me.chkGosterGeriyeDonme.TabIndex = 7
        Me.chkGosterGeriyeDonme.Text = "Geriye dönme butonu gösterilsin"
        Me.chkGosterGeriyeDonme.UseVisualStyleBackColor = True
        '
        'chkGosterDogruYanlisSayilari
        '
        Me.chkGosterDogruYanlisSayilari.AutoSize = True
        Me.chkGosterDogruYanlisSayilari.Location = New System.Drawing.Point(6, 36)
        Me.chkGosterDogruYanlisSayilari.Name = "chkGosterDogruYanlisSayilari"
        Me.chkGosterDogruYanlisSayilari.Size = New System.Drawing.Size(169, 17)
        Me.chkGosterDogruYanlisSayilari.TabIndex = 6
        Me.chkGosterDogruYanlisSayilari.Text = "Doğru Yanlış sayıları gösterilsin"
        Me.chkGosterDogruYanlisSayilari.UseVisualStyleBackColor = True
        '
        'chkGosterCevaplariKaydetme
        '
        Me.chkGosterCevaplariKaydetme.AutoSize = True
        Me.chkGosterCevaplariKaydetme.Location = New System.Drawing.Point(6, 105)
        Me.chkGosterCevaplariKaydetme.Name = "chkGosterCevaplariKaydetme"
        Me.chkGosterCevaplariKaydetme.Size = New System.Drawing.Size(204, 17)
        Me.chkGosterCevaplariKaydetme.TabIndex = 5
        Me.chkGosterCevaplariKaydetme.Text = "Cevapları kaydetme butonu gösterilsin"
        Me.chkGosterCevaplariKaydetme.UseVisualStyleBackColor = True
        '
        'chkGosterCevaplariYazdirma
        '
        Me.chkGosterCevaplariYazdirma.AutoSize = True
        Me.chkGosterCevaplariYazdirma.Location = New System.Drawing.Point(6, 128)
        Me.chkGosterCevaplariYazdirma.Name = "chkGosterCevaplariYazdirma"
        Me.chkGosterCevaplariYazdirma.Size = New System.Drawing.Size(199, 17)
        Me.chkGosterCevaplariYazdirma.TabIndex = 4
        Me.chkGosterCevaplariYazdirma.Text = "Cevapları yazdırma butonu gösterilsin"
        Me.chkGosterCevaplariYazdirma.UseVisualStyleBackColor = True
        '
        'chkGosterAldigiPuan
        '
        Me.chkGosterAldigiPuan.AutoSize = True
        Me.chkGosterAldigiPuan.Location = New System.Drawing.Point(6, 13)
        Me.chkGosterAldigiPuan.Name = "chkGosterAldigiPuan"
        Me.chkGosterAldigiPuan.Size = New System.Drawing.Size(200, 17)
        Me.chkGosterAldigiPuan.TabIndex = 3
        Me.chkGosterAldigiPuan.Text = "Aldığı puan ve test sonucu gösterilsin"
        Me.chkGosterAldigiPuan.UseVisualStyleBackColor = True
        '
        'chkGosterTekrarCozme
        '
        Me.chkGosterTekrarCozme.AutoSize = True
        Me.chkGosterTekrarCozme.Location = New System.Drawing.Point(6, 59)
        Me.chkGosterTekrarCozme.Name = "chkGosterTekrarCozme"
        Me.chkGosterTekrarCozme.Size = New System.Drawing.Size(176, 17)
        Me.chkGosterTekrarCozme.TabIndex = 2
        Me.chkGosterTekrarCozme.Text = "Tekrar çözme butonu gösterilsin"
        Me.chkGosterTekrarCozme.UseVisualStyleBackColor = True
        '
        'chkGosterGozdenGecirme
        '
        Me.chkGosterGozdenGecirme.AutoSize = True
        Me.chkGosterGozdenGecirme.Location = New System.Drawing.Point(6, 82)
        Me.chkGosterGozdenGecirme.Name = "chkGosterGozdenGecirme"
        Me.chkGosterGozdenGecirme.Size = New System.Drawing.Size(154, 17)
        Me.chkGosterGozdenGecirme.TabIndex = 1
        Me.chkGosterGozdenGecirme.Text = "İnceleme butonu gösterilsin"
        Me.chkGosterGozdenGecirme.UseVisualStyleBackColor = True
        '
        'chkGosteristatistik
        '
        Me.chkGosteristatistik.Location = New System.Drawing.Point(5, 12)
        Me.chkGosteristatistik.Name = "chkGosteristatistik"
        Me.chkGosteristatistik.Padding = New System.Windows.Forms.Padding(10)
        Me.chkGosteristatistik.Size = New System.Drawing.Size(451, 47)
        Me.chkGosteristatistik.TabIndex = 1
        Me.chkGosteristatistik.Text = "Test Sonunda Rapor gösterilsin"
        Me.chkGosteristatistik.UseVisualStyleBackColor = True
        '
        'Tab11
        '
        Me.Tab11.Controls.Add(Me.PanelIsaretler)
        Me.Tab11.Location = New System.Drawing.Point(4, 25)
        Me.Tab11.Name = "Tab11"
        Me.Tab11.Size = New System.Drawing.Size(814, 316)
        Me.Tab11.TabIndex = 18
        Me.Tab11.Text = "Görünüm"
        Me.Tab11.UseVisualStyleBackColor = True
        '
        'PanelIsaretler
        '
        Me.PanelIsaretler.Controls.Add(Me.chkBasliktaPuanGozuksun)
        Me.PanelIsaretler.Controls.Add(Me.chkIpucu)
        Me.PanelIsaretler.Controls.Add(Me.chkBayrak)
        Me.PanelIsaretler.Location = New System.Drawing.Point(7, 15)
        Me.PanelIsaretler.Name = "PanelIsaretler"
        Me.PanelIsaretler.Size = New System.Drawing.Size(609, 95)
        Me.PanelIsaretler.TabIndex = 40
        Me.PanelIsaretler.TabStop = False
        Me.PanelIsaretler.Text = "İşaretler"
        '
        'chkBasliktaPuanGozuksun
        '
        Me.chkBasliktaPuanGozuksun.AutoSize = True
        Me.chkBasliktaPuanGozuksun.Location = New System.Drawing.Point(23, 69)
        Me.chkBasliktaPuanGozuksun.Name = "chkBasliktaPuanGozuksun"
        Me.chkBasliktaPuanGozuksun.Size = New System.Drawing.Size(126, 17)
        Me.chkBasliktaPuanGozuksun.TabIndex = 5
        Me.chkBasliktaPuanGozuksun.Text = "Soru puanı gösterilsin"
        Me.chkBasliktaPuanGozuksun.UseVisualStyleBackColor = True
        '
        'chkIpucu
        '
        Me.chkIpucu.AutoSize = True
        Me.chkIpucu.Location = New System.Drawing.Point(23, 23)
        Me.chkIpucu.Name = "chkIpucu"
        Me.chkIpucu.Size = New System.Drawing.Size(109, 17)
        Me.chkIpucu.TabIndex = 3
        Me.chkIpucu.Text = "İpuçları gösterilsin"
        Me.chkIpucu.UseVisualStyleBackColor = True
        '
        'chkBayrak
        '
        Me.chkBayrak.AutoSize = True
        Me.chkBayrak.Location = New System.Drawing.Point(23, 46)
        Me.chkBayrak.Name = "chkBayrak"
        Me.chkBayrak.Size = New System.Drawing.Size(108, 17)
        Me.chkBayrak.TabIndex = 4
        Me.chkBayrak.Text = "Bayrak gösterilsin"
        Me.chkBayrak.UseVisualStyleBackColor = True
        '
        'Tab9
        '
        Me.Tab9.Controls.Add(Me.PanelKaristirma)
        Me.Tab9.Location = New System.Drawing.Point(4, 25)
        Me.Tab9.Name = "Tab9"
        Me.Tab9.Size = New System.Drawing.Size(814, 316)
        Me.Tab9.TabIndex = 16
        Me.Tab9.Text = "Karıştırma"
        Me.Tab9.UseVisualStyleBackColor = True
        '
        'PanelKaristirma
        '
        Me.PanelKaristirma.Controls.Add(Me.cmbSoruKaristirma)
        Me.PanelKaristirma.Controls.Add(Me.chkKarCevap)
        Me.PanelKaristirma.Controls.Add(Me.chkKarSoru)
        Me.PanelKaristirma.Location = New System.Drawing.Point(7, 13)
        Me.PanelKaristirma.Name = "PanelKaristirma"
        Me.PanelKaristirma.Size = New System.Drawing.Size(609, 80)
        Me.PanelKaristirma.TabIndex = 39
        Me.PanelKaristirma.TabStop = False
        Me.PanelKaristirma.Text = "Karıştırma"
        '
        'cmbSoruKaristirma
        '
        Me.cmbSoruKaristirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoruKaristirma.FormattingEnabled = True
        Me.cmbSoruKaristirma.Items.AddRange(New Object() {"Rastgele"})
        Me.cmbSoruKaristirma.Location = New System.Drawing.Point(144, 27)
        Me.cmbSoruKaristirma.Name = "cmbSoruKaristirma"
        Me.cmbSoruKaristirma.Size = New System.Drawing.Size(70, 21)
        Me.cmbSoruKaristirma.TabIndex = 4
        '
        'chkKarCevap
        '
        Me.chkKarCevap.AutoSize = True
        Me.chkKarCevap.Location = New System.Drawing.Point(6, 52)
        Me.chkKarCevap.Name = "chkKarCevap"
        Me.chkKarCevap.Size = New System.Drawing.Size(157, 17)
        Me.chkKarCevap.TabIndex = 2
        Me.chkKarCevap.Text = "Cevaplar dinamik karıştırılsın"
        Me.chkKarCevap.UseVisualStyleBackColor = True
        '
        'chkKarSoru
        '
        Me.chkKarSoru.AutoSize = True
        Me.chkKarSoru.Location = New System.Drawing.Point(6, 29)
        Me.chkKarSoru.Name = "chkKarSoru"
        Me.chkKarSoru.Size = New System.Drawing.Size(109, 17)
        Me.chkKarSoru.TabIndex = 3
        Me.chkKarSoru.Text = "Sorular karıştırılsın"
        Me.chkKarSoru.UseVisualStyleBackColor = True
        '
        'TabSifre
        '
        Me.TabSifre.Controls.Add(Me.PanelSifreDegistirme)
        Me.TabSifre.Controls.Add(Me.PanelSifreOkuma)
        Me.TabSifre.Location = New System.Drawing.Point(4, 25)
        Me.TabSifre.Name = "TabSifre"
        Me.TabSifre.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSifre.Size = New System.Drawing.Size(814, 316)
        Me.TabSifre.TabIndex = 15
        Me.TabSifre.Text = "Şifre"
        Me.TabSifre.UseVisualStyleBackColor = True
        '
        'PanelSifreDegistirme
        '
        Me.PanelSifreDegistirme.Controls.Add(Me.Label16)
        Me.PanelSifreDegistirme.Controls.Add(Me.txtSifreDegistirme1)
        Me.PanelSifreDegistirme.Controls.Add(Me.txtSifreDegistirme2)
        Me.PanelSifreDegistirme.Controls.Add(Me.Label17)
        Me.PanelSifreDegistirme.Location = New System.Drawing.Point(10, 10)
        Me.PanelSifreDegistirme.Name = "PanelSifreDegistirme"
        Me.PanelSifreDegistirme.Size = New System.Drawing.Size(609, 80)
        Me.PanelSifreDegistirme.TabIndex = 104
        Me.PanelSifreDegistirme.TabStop = False
        Me.PanelSifreDegistirme.Text = "Düzenleme Şifresi"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "Şifre Tekrar"
        '
        'txtSifreDegistirme1
        '
        Me.txtSifreDegistirme1.Location = New System.Drawing.Point(131, 16)
        Me.txtSifreDegistirme1.Name = "txtSifreDegistirme1"
        Me.txtSifreDegistirme1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreDegistirme1.Size = New System.Drawing.Size(472, 20)
        Me.txtSifreDegistirme1.TabIndex = 70
        '
        'txtSifreDegistirme2
        '
        Me.txtSifreDegistirme2.Location = New System.Drawing.Point(131, 50)
        Me.txtSifreDegistirme2.Name = "txtSifreDegistirme2"
        Me.txtSifreDegistirme2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreDegistirme2.Size = New System.Drawing.Size(472, 20)
        Me.txtSifreDegistirme2.TabIndex = 72
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 13)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "Şifre"
        '
        'PanelSifreOkuma
        '
        Me.PanelSifreOkuma.Controls.Add(Me.Label1)
        Me.PanelSifreOkuma.Controls.Add(Me.txtSifreOkuma1)
        Me.PanelSifreOkuma.Controls.Add(Me.txtSifreOkuma2)
        Me.PanelSifreOkuma.Controls.Add(Me.Label12)
        Me.PanelSifreOkuma.Location = New System.Drawing.Point(10, 96)
        Me.PanelSifreOkuma.Name = "PanelSifreOkuma"
        Me.PanelSifreOkuma.Size = New System.Drawing.Size(609, 95)
        Me.PanelSifreOkuma.TabIndex = 106
        Me.PanelSifreOkuma.TabStop = False
        Me.PanelSifreOkuma.Text = "Okuma Şifresi"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Şifre Tekrar"
        '
        'txtSifreOkuma1
        '
        Me.txtSifreOkuma1.Location = New System.Drawing.Point(131, 22)
        Me.txtSifreOkuma1.Name = "txtSifreOkuma1"
        Me.txtSifreOkuma1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreOkuma1.Size = New System.Drawing.Size(472, 20)
        Me.txtSifreOkuma1.TabIndex = 70
        '
        'txtSifreOkuma2
        '
        Me.txtSifreOkuma2.Location = New System.Drawing.Point(131, 62)
        Me.txtSifreOkuma2.Name = "txtSifreOkuma2"
        Me.txtSifreOkuma2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreOkuma2.Size = New System.Drawing.Size(472, 20)
        Me.txtSifreOkuma2.TabIndex = 72
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "Şifre"
        '
        'Tab5
        '
        Me.Tab5.Controls.Add(Me.panelDuzenlemeBilgileri)
        Me.Tab5.Controls.Add(Me.panelKullanimSayisi)
        Me.Tab5.Controls.Add(Me.btnVarsayilan)
        Me.Tab5.Location = New System.Drawing.Point(4, 25)
        Me.Tab5.Name = "Tab5"
        Me.Tab5.Size = New System.Drawing.Size(814, 316)
        Me.Tab5.TabIndex = 14
        Me.Tab5.Text = "Diğer"
        Me.Tab5.UseVisualStyleBackColor = True
        '
        'panelDuzenlemeBilgileri
        '
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.Label15)
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.txtVersiyon)
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.Label14)
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.dateDuzenlemeTarihi)
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.txtDuzenleyen)
        Me.panelDuzenlemeBilgileri.Controls.Add(Me.lblVersiyon)
        Me.panelDuzenlemeBilgileri.Location = New System.Drawing.Point(10, 12)
        Me.panelDuzenlemeBilgileri.Name = "panelDuzenlemeBilgileri"
        Me.panelDuzenlemeBilgileri.Size = New System.Drawing.Size(609, 120)
        Me.panelDuzenlemeBilgileri.TabIndex = 112
        Me.panelDuzenlemeBilgileri.TabStop = False
        Me.panelDuzenlemeBilgileri.Text = "Düzenlenme Bilgileri"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Düzenleyen Kişi"
        '
        'txtVersiyon
        '
        Me.txtVersiyon.Enabled = False
        Me.txtVersiyon.Location = New System.Drawing.Point(123, 83)
        Me.txtVersiyon.Name = "txtVersiyon"
        Me.txtVersiyon.Size = New System.Drawing.Size(480, 20)
        Me.txtVersiyon.TabIndex = 111
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 13)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "Düzenlenme Tarihi"
        '
        'dateDuzenlemeTarihi
        '
        Me.dateDuzenlemeTarihi.Location = New System.Drawing.Point(123, 27)
        Me.dateDuzenlemeTarihi.Name = "dateDuzenlemeTarihi"
        Me.dateDuzenlemeTarihi.Size = New System.Drawing.Size(160, 20)
        Me.dateDuzenlemeTarihi.TabIndex = 103
        '
        'txtDuzenleyen
        '
        Me.txtDuzenleyen.Location = New System.Drawing.Point(123, 57)
        Me.txtDuzenleyen.Name = "txtDuzenleyen"
        Me.txtDuzenleyen.Size = New System.Drawing.Size(480, 20)
        Me.txtDuzenleyen.TabIndex = 100
        '
        'lblVersiyon
        '
        Me.lblVersiyon.AutoSize = True
        Me.lblVersiyon.Location = New System.Drawing.Point(19, 86)
        Me.lblVersiyon.Name = "lblVersiyon"
        Me.lblVersiyon.Size = New System.Drawing.Size(71, 13)
        Me.lblVersiyon.TabIndex = 110
        Me.lblVersiyon.Text = "Test Versiyon"
        '
        'panelKullanimSayisi
        '
        Me.panelKullanimSayisi.Controls.Add(Me.chkTekKullanimlik)
        Me.panelKullanimSayisi.Location = New System.Drawing.Point(10, 147)
        Me.panelKullanimSayisi.Name = "panelKullanimSayisi"
        Me.panelKullanimSayisi.Size = New System.Drawing.Size(609, 48)
        Me.panelKullanimSayisi.TabIndex = 107
        Me.panelKullanimSayisi.TabStop = False
        Me.panelKullanimSayisi.Text = "Testin kullanım sayısı"
        '
        'chkTekKullanimlik
        '
        Me.chkTekKullanimlik.AutoSize = True
        Me.chkTekKullanimlik.Location = New System.Drawing.Point(24, 19)
        Me.chkTekKullanimlik.Name = "chkTekKullanimlik"
        Me.chkTekKullanimlik.Size = New System.Drawing.Size(144, 17)
        Me.chkTekKullanimlik.TabIndex = 3
        Me.chkTekKullanimlik.Text = "Test tek kullanımlık olsun"
        Me.chkTekKullanimlik.UseVisualStyleBackColor = True
        '
        'btnVarsayilan
        '
        Me.btnVarsayilan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVarsayilan.Location = New System.Drawing.Point(175, 221)
        Me.btnVarsayilan.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.btnVarsayilan.Name = "btnVarsayilan"
        Me.btnVarsayilan.Size = New System.Drawing.Size(283, 35)
        Me.btnVarsayilan.TabIndex = 104
        Me.btnVarsayilan.Text = "Standart Test Ayarlarını Geri Yükle"
        Me.btnVarsayilan.UseVisualStyleBackColor = True
        '
        'Tab12
        '
        Me.Tab12.Controls.Add(Me.GroupBox1)
        Me.Tab12.Location = New System.Drawing.Point(4, 25)
        Me.Tab12.Name = "Tab12"
        Me.Tab12.Size = New System.Drawing.Size(814, 316)
        Me.Tab12.TabIndex = 19
        Me.Tab12.Text = "E-posta"
        Me.Tab12.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtEposta)
        Me.GroupBox1.Controls.Add(Me.rbEpostaHayir)
        Me.GroupBox1.Controls.Add(Me.rbEpostaEvet)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(609, 101)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Verilen cevaplar e-posta adresine gönderilsin"
        '
        'txtEposta
        '
        Me.txtEposta.Enabled = False
        Me.txtEposta.Location = New System.Drawing.Point(24, 70)
        Me.txtEposta.Name = "txtEposta"
        Me.txtEposta.Size = New System.Drawing.Size(214, 20)
        Me.txtEposta.TabIndex = 5
        Me.txtEposta.Text = "E-posta adresinizi buraya yazın"
        '
        'rbEpostaHayir
        '
        Me.rbEpostaHayir.AutoSize = True
        Me.rbEpostaHayir.Checked = True
        Me.rbEpostaHayir.Location = New System.Drawing.Point(6, 19)
        Me.rbEpostaHayir.Name = "rbEpostaHayir"
        Me.rbEpostaHayir.Size = New System.Drawing.Size(119, 17)
        Me.rbEpostaHayir.TabIndex = 4
        Me.rbEpostaHayir.TabStop = True
        Me.rbEpostaHayir.Text = "Hayır, gönderilmesin"
        Me.rbEpostaHayir.UseVisualStyleBackColor = True
        '
        'rbEpostaEvet
        '
        Me.rbEpostaEvet.AutoSize = True
        Me.rbEpostaEvet.Location = New System.Drawing.Point(6, 42)
        Me.rbEpostaEvet.Name = "rbEpostaEvet"
        Me.rbEpostaEvet.Size = New System.Drawing.Size(232, 17)
        Me.rbEpostaEvet.TabIndex = 2
        Me.rbEpostaEvet.TabStop = True
        Me.rbEpostaEvet.Text = "Evet, aşağıdaki e-posta adresine gönderilsin"
        Me.rbEpostaEvet.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(641, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(12, 414)
        Me.PictureBox6.TabIndex = 102
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 12)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(12, 414)
        Me.PicSol.TabIndex = 103
        Me.PicSol.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PicAnahtar)
        Me.Panel2.Controls.Add(Me.btnTamam)
        Me.Panel2.Controls.Add(Me.btnÇık)
        Me.Panel2.Location = New System.Drawing.Point(12, 382)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(629, 44)
        Me.Panel2.TabIndex = 106
        '
        'PicAnahtar
        '
        Me.PicAnahtar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAnahtar.Image = CType(resources.GetObject("PicAnahtar.Image"), System.Drawing.Image)
        Me.PicAnahtar.Location = New System.Drawing.Point(6, 8)
        Me.PicAnahtar.Margin = New System.Windows.Forms.Padding(20, 0, 20, 20)
        Me.PicAnahtar.Name = "PicAnahtar"
        Me.PicAnahtar.Size = New System.Drawing.Size(26, 26)
        Me.PicAnahtar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnahtar.TabIndex = 111
        Me.PicAnahtar.TabStop = False
        '
        'dlg
        '
        Me.dlg.FileName = "OpenFileDialog1"
        '
        'PicAlt
        '
        Me.PicAlt.BackgroundImage = CType(resources.GetObject("PicAlt.BackgroundImage"), System.Drawing.Image)
        Me.PicAlt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicAlt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PicAlt.Location = New System.Drawing.Point(0, 426)
        Me.PicAlt.Name = "PicAlt"
        Me.PicAlt.Size = New System.Drawing.Size(653, 12)
        Me.PicAlt.TabIndex = 108
        Me.PicAlt.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(653, 12)
        Me.PictureBox3.TabIndex = 109
        Me.PictureBox3.TabStop = False
        '
        'lblEtiket
        '
        Me.lblEtiket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEtiket.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEtiket.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblEtiket.Location = New System.Drawing.Point(12, 12)
        Me.lblEtiket.Name = "lblEtiket"
        Me.lblEtiket.Size = New System.Drawing.Size(629, 31)
        Me.lblEtiket.TabIndex = 124
        Me.lblEtiket.Text = "Test Özellikleri"
        Me.lblEtiket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOzellikTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnÇık
        Me.ClientSize = New System.Drawing.Size(653, 438)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEtiket)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.TabTaban)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PicAlt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOzellikTest"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.TabTaban.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        CType(Me.picEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanSifre.ResumeLayout(False)
        Me.PanSifre.PerformLayout()
        Me.Tab6.ResumeLayout(False)
        Me.panelCevaplanmaSayisi.ResumeLayout(False)
        Me.panelCevaplanmaSayisi.PerformLayout()
        Me.PanelMesaj.ResumeLayout(False)
        Me.PanelMesaj.PerformLayout()
        Me.PanelGeriBildirim.ResumeLayout(False)
        Me.PanelGeriBildirim.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.PanelSure.ResumeLayout(False)
        Me.PanelSure.PerformLayout()
        CType(Me.txtToplam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHerSoru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab10.ResumeLayout(False)
        Me.panelGecmeNotu.ResumeLayout(False)
        Me.panelGecmeNotu.PerformLayout()
        CType(Me.nmGecmeNotu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPuanlama.ResumeLayout(False)
        Me.PanelPuanlama.PerformLayout()
        CType(Me.txtPuanOtomatik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPuan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDogruYanlisGoturme.ResumeLayout(False)
        Me.panelDogruYanlisGoturme.PerformLayout()
        CType(Me.nmYanlisCevap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab3.ResumeLayout(False)
        Me.PanelBilgiKullanici.ResumeLayout(False)
        Me.PanelBilgiKullanici.PerformLayout()
        Me.PanelBilgi.ResumeLayout(False)
        Me.PanelBilgi.PerformLayout()
        Me.Tab4.ResumeLayout(False)
        Me.grpistatistik.ResumeLayout(False)
        Me.grpistatistik.PerformLayout()
        Me.Tab11.ResumeLayout(False)
        Me.PanelIsaretler.ResumeLayout(False)
        Me.PanelIsaretler.PerformLayout()
        Me.Tab9.ResumeLayout(False)
        Me.PanelKaristirma.ResumeLayout(False)
        Me.PanelKaristirma.PerformLayout()
        Me.TabSifre.ResumeLayout(False)
        Me.PanelSifreDegistirme.ResumeLayout(False)
        Me.PanelSifreDegistirme.PerformLayout()
        Me.PanelSifreOkuma.ResumeLayout(False)
        Me.PanelSifreOkuma.PerformLayout()
        Me.Tab5.ResumeLayout(False)
        Me.panelDuzenlemeBilgileri.ResumeLayout(False)
        Me.panelDuzenlemeBilgileri.PerformLayout()
        Me.panelKullanimSayisi.ResumeLayout(False)
        Me.panelKullanimSayisi.PerformLayout()
        Me.Tab12.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PicAnahtar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
