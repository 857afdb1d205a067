Partial Class ctlFiltre
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblFiltreKapat = New System.Windows.Forms.Label
        Me.btnTamam = New System.Windows.Forms.Button
        Me.btnİptal = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.picSoruIcerigi = New System.Windows.Forms.PictureBox
        Me.lbfSoru = New System.Windows.Forms.Label
        Me.PanSoruIcerigi = New System.Windows.Forms.Panel
        Me.txtSoru = New System.Windows.Forms.TextBox
        Me.grpIcerikCevap = New System.Windows.Forms.Panel
        Me.picCevapIcerigi = New System.Windows.Forms.PictureBox
        Me.lbfCevap = New System.Windows.Forms.Label
        Me.PanCevapIcerigi = New System.Windows.Forms.Panel
        Me.txtSecenek = New System.Windows.Forms.TextBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.picIsaretler = New System.Windows.Forms.PictureBox
        Me.lbfIsaret = New System.Windows.Forms.Label
        Me.PanIsaretler = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkO1 = New System.Windows.Forms.CheckBox
        Me.chkO2 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkC1 = New System.Windows.Forms.CheckBox
        Me.chkC2 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkY1 = New System.Windows.Forms.CheckBox
        Me.chkY2 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkB1 = New System.Windows.Forms.CheckBox
        Me.chkB2 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.picZorlukTipi = New System.Windows.Forms.PictureBox
        Me.lbfTipZorluk = New System.Windows.Forms.Label
        Me.PanZorlukTipi = New System.Windows.Forms.Panel
        Me.chkZorluk1 = New System.Windows.Forms.CheckBox
        Me.chkZorluk2 = New System.Windows.Forms.CheckBox
        Me.chkZorluk3 = New System.Windows.Forms.CheckBox
        Me.chkZorluk4 = New System.Windows.Forms.CheckBox
        Me.chkZorluk5 = New System.Windows.Forms.CheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.picCevapTipi = New System.Windows.Forms.PictureBox
        Me.lbfTipCevap = New System.Windows.Forms.Label
        Me.PanCevapTipi = New System.Windows.Forms.Panel
        Me.chkCvpKlasik = New System.Windows.Forms.CheckBox
        Me.chkCvpDY = New System.Windows.Forms.CheckBox
        Me.chkCoktanSecmeliTekDogru = New System.Windows.Forms.CheckBox
        Me.chkCoktanSecmeliCokDogru = New System.Windows.Forms.CheckBox
        Me.chkKisaCevapli = New System.Windows.Forms.CheckBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.picSinifTipi = New System.Windows.Forms.PictureBox
        Me.lbfTipSinif = New System.Windows.Forms.Label
        Me.PanSinifTipi = New System.Windows.Forms.Panel
        Me.chkSinif1 = New System.Windows.Forms.CheckBox
        Me.chkSinif2 = New System.Windows.Forms.CheckBox
        Me.chkSinif3 = New System.Windows.Forms.CheckBox
        Me.chkSinif4 = New System.Windows.Forms.CheckBox
        Me.chkSinif5 = New System.Windows.Forms.CheckBox
        Me.chkSinif6 = New System.Windows.Forms.CheckBox
        Me.chkSinif7 = New System.Windows.Forms.CheckBox
        Me.chkSinif8 = New System.Windows.Forms.CheckBox
        Me.chkSinif9 = New System.Windows.Forms.CheckBox
        Me.chkSinif10 = New System.Windows.Forms.CheckBox
        Me.chkSinif11 = New System.Windows.Forms.CheckBox
        Me.chkSinif12 = New System.Windows.Forms.CheckBox
        Me.chkSinif13 = New System.Windows.Forms.CheckBox
        Me.chkSinif14 = New System.Windows.Forms.CheckBox
        Me.chkSinif15 = New System.Windows.Forms.CheckBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.picEtiketFiltre = New System.Windows.Forms.PictureBox
        Me.lbfEtiket = New System.Windows.Forms.Label
        Me.PanEtiketler = New System.Windows.Forms.Panel
        Me.comboGenel = New System.Windows.Forms.ComboBox
        Me.comboOzel = New System.Windows.Forms.ComboBox
        Me.filtreEtiketEkle = New System.Windows.Forms.Button
        Me.filtreEtiketSil = New System.Windows.Forms.Button
        Me.filtreEtiketTemizle = New System.Windows.Forms.Button
        Me.listeFiltre = New System.Windows.Forms.ListBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.picCevapDurumu = New System.Windows.Forms.PictureBox
        Me.lbfCevapDurumu = New System.Windows.Forms.Label
        Me.PanCevapDurumu = New System.Windows.Forms.Panel
        Me.rbCevapHepsi = New System.Windows.Forms.RadioButton
        Me.rbCevaplananlar = New System.Windows.Forms.RadioButton
        Me.rbCevaplanmayanlar = New System.Windows.Forms.RadioButton
        Me.rbCevapDogru = New System.Windows.Forms.RadioButton
        Me.rbCevapYanlis = New System.Windows.Forms.RadioButton
        Me.rbCevapBayrakli = New System.Windows.Forms.RadioButton
        Me.rbCevapBayraksiz = New System.Windows.Forms.RadioButton
        Me.imglist = New System.Windows.Forms.ImageList(Me.components)
        Me.ımageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel16.SuspendLayout()
        Me.SuspendLayout()
        '
        'Başlık
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.Text = "Filtre"
        Me.lblFiltreKapat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFiltreKapat.ForeColor = System.Drawing.Color.Blue
        Me.lblFiltreKapat.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblFiltreKapat.Location = New System.Drawing.Point(130, 3)
        Me.lblFiltreKapat.Name = "lblFiltreKapat"
        Me.lblFiltreKapat.Size = New System.Drawing.Size(70, 18)
        Me.lblFiltreKapat.Text = "Gizle"
        '
        'TableLayoutPanel16: gruplar alt alta
        '
        Me.TableLayoutPanel16.AutoSize = True
        Me.TableLayoutPanel16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel16.RowCount = 10
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(206, 400)
        '
        'Panel6
        '
        Me.txtSoru.Location = New System.Drawing.Point(0, 0)
        Me.txtSoru.Name = "txtSoru"
        Me.txtSoru.Size = New System.Drawing.Size(196, 20)
        Me.PanSoruIcerigi.Controls.Add(Me.txtSoru)
        Me.PanSoruIcerigi.Location = New System.Drawing.Point(0, 20)
        Me.PanSoruIcerigi.Name = "PanSoruIcerigi"
        Me.PanSoruIcerigi.Size = New System.Drawing.Size(200, 24)
        Me.picSoruIcerigi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSoruIcerigi.Location = New System.Drawing.Point(0, 3)
        Me.picSoruIcerigi.Name = "picSoruIcerigi"
        Me.picSoruIcerigi.Size = New System.Drawing.Size(10, 12)
        Me.Panel6.Controls.Add(Me.picSoruIcerigi)
        Me.lbfSoru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfSoru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfSoru.Location = New System.Drawing.Point(14, 2)
        Me.lbfSoru.Name = "lbfSoru"
        Me.lbfSoru.Size = New System.Drawing.Size(186, 16)
        Me.lbfSoru.Text = "Soru içeriğinde"
        Me.Panel6.Controls.Add(Me.lbfSoru)
        Me.Panel6.Controls.Add(Me.PanSoruIcerigi)
        Me.Panel6.AutoSize = True
        Me.Panel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel6.Name = "Panel6"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel6, 0, 0)
        '
        'grpIcerikCevap
        '
        Me.txtSecenek.Location = New System.Drawing.Point(0, 0)
        Me.txtSecenek.Name = "txtSecenek"
        Me.txtSecenek.Size = New System.Drawing.Size(196, 20)
        Me.PanCevapIcerigi.Controls.Add(Me.txtSecenek)
        Me.PanCevapIcerigi.Location = New System.Drawing.Point(0, 20)
        Me.PanCevapIcerigi.Name = "PanCevapIcerigi"
        Me.PanCevapIcerigi.Size = New System.Drawing.Size(200, 24)
        Me.picCevapIcerigi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCevapIcerigi.Location = New System.Drawing.Point(0, 3)
        Me.picCevapIcerigi.Name = "picCevapIcerigi"
        Me.picCevapIcerigi.Size = New System.Drawing.Size(10, 12)
        Me.grpIcerikCevap.Controls.Add(Me.picCevapIcerigi)
        Me.lbfCevap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfCevap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfCevap.Location = New System.Drawing.Point(14, 2)
        Me.lbfCevap.Name = "lbfCevap"
        Me.lbfCevap.Size = New System.Drawing.Size(186, 16)
        Me.lbfCevap.Text = "Cevap içeriğinde"
        Me.grpIcerikCevap.Controls.Add(Me.lbfCevap)
        Me.grpIcerikCevap.Controls.Add(Me.PanCevapIcerigi)
        Me.grpIcerikCevap.AutoSize = True
        Me.grpIcerikCevap.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpIcerikCevap.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.grpIcerikCevap.Name = "grpIcerikCevap"
        Me.TableLayoutPanel16.Controls.Add(Me.grpIcerikCevap, 0, 1)
        '
        'Panel11
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(196, 20)
        Me.PanIsaretler.Controls.Add(Me.Panel1)
        Me.chkO1.Location = New System.Drawing.Point(0, 0)
        Me.chkO1.Name = "chkO1"
        Me.chkO1.Size = New System.Drawing.Size(95, 20)
        Me.chkO1.Text = "Önemli"
        Me.Panel1.Controls.Add(Me.chkO1)
        Me.chkO2.Location = New System.Drawing.Point(96, 0)
        Me.chkO2.Name = "chkO2"
        Me.chkO2.Size = New System.Drawing.Size(104, 20)
        Me.chkO2.Text = "Önemsiz"
        Me.Panel1.Controls.Add(Me.chkO2)
        Me.Panel3.Location = New System.Drawing.Point(0, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(196, 20)
        Me.PanIsaretler.Controls.Add(Me.Panel3)
        Me.chkC1.Location = New System.Drawing.Point(0, 0)
        Me.chkC1.Name = "chkC1"
        Me.chkC1.Size = New System.Drawing.Size(95, 20)
        Me.chkC1.Text = "Çözüldü"
        Me.Panel3.Controls.Add(Me.chkC1)
        Me.chkC2.Location = New System.Drawing.Point(96, 0)
        Me.chkC2.Name = "chkC2"
        Me.chkC2.Size = New System.Drawing.Size(104, 20)
        Me.chkC2.Text = "Çözülmedi"
        Me.Panel3.Controls.Add(Me.chkC2)
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(196, 20)
        Me.PanIsaretler.Controls.Add(Me.Panel2)
        Me.chkY1.Location = New System.Drawing.Point(0, 0)
        Me.chkY1.Name = "chkY1"
        Me.chkY1.Size = New System.Drawing.Size(95, 20)
        Me.chkY1.Text = "Yazdırılacak"
        Me.Panel2.Controls.Add(Me.chkY1)
        Me.chkY2.Location = New System.Drawing.Point(96, 0)
        Me.chkY2.Name = "chkY2"
        Me.chkY2.Size = New System.Drawing.Size(104, 20)
        Me.chkY2.Text = "Yazdırılmaz"
        Me.Panel2.Controls.Add(Me.chkY2)
        Me.Panel4.Location = New System.Drawing.Point(0, 63)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(196, 20)
        Me.PanIsaretler.Controls.Add(Me.Panel4)
        Me.chkB1.Location = New System.Drawing.Point(0, 0)
        Me.chkB1.Name = "chkB1"
        Me.chkB1.Size = New System.Drawing.Size(95, 20)
        Me.chkB1.Text = "Klasörümde"
        Me.Panel4.Controls.Add(Me.chkB1)
        Me.chkB2.Location = New System.Drawing.Point(96, 0)
        Me.chkB2.Name = "chkB2"
        Me.chkB2.Size = New System.Drawing.Size(104, 20)
        Me.chkB2.Text = "Klasörde yok"
        Me.Panel4.Controls.Add(Me.chkB2)
        Me.PanIsaretler.Location = New System.Drawing.Point(0, 20)
        Me.PanIsaretler.Name = "PanIsaretler"
        Me.PanIsaretler.Size = New System.Drawing.Size(200, 84)
        Me.picIsaretler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picIsaretler.Location = New System.Drawing.Point(0, 3)
        Me.picIsaretler.Name = "picIsaretler"
        Me.picIsaretler.Size = New System.Drawing.Size(10, 12)
        Me.Panel11.Controls.Add(Me.picIsaretler)
        Me.lbfIsaret.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfIsaret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfIsaret.Location = New System.Drawing.Point(14, 2)
        Me.lbfIsaret.Name = "lbfIsaret"
        Me.lbfIsaret.Size = New System.Drawing.Size(186, 16)
        Me.lbfIsaret.Text = "İşaretler"
        Me.Panel11.Controls.Add(Me.lbfIsaret)
        Me.Panel11.Controls.Add(Me.PanIsaretler)
        Me.Panel11.AutoSize = True
        Me.Panel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel11.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel11.Name = "Panel11"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel11, 0, 2)
        '
        'Panel10
        '
        Me.chkZorluk1.Location = New System.Drawing.Point(0, 0)
        Me.chkZorluk1.Name = "chkZorluk1"
        Me.chkZorluk1.Size = New System.Drawing.Size(196, 18)
        Me.chkZorluk1.Text = "Çok Kolay"
        Me.PanZorlukTipi.Controls.Add(Me.chkZorluk1)
        Me.chkZorluk2.Location = New System.Drawing.Point(0, 19)
        Me.chkZorluk2.Name = "chkZorluk2"
        Me.chkZorluk2.Size = New System.Drawing.Size(196, 18)
        Me.chkZorluk2.Text = "Kolay"
        Me.PanZorlukTipi.Controls.Add(Me.chkZorluk2)
        Me.chkZorluk3.Location = New System.Drawing.Point(0, 38)
        Me.chkZorluk3.Name = "chkZorluk3"
        Me.chkZorluk3.Size = New System.Drawing.Size(196, 18)
        Me.chkZorluk3.Text = "Normal"
        Me.PanZorlukTipi.Controls.Add(Me.chkZorluk3)
        Me.chkZorluk4.Location = New System.Drawing.Point(0, 57)
        Me.chkZorluk4.Name = "chkZorluk4"
        Me.chkZorluk4.Size = New System.Drawing.Size(196, 18)
        Me.chkZorluk4.Text = "Zor"
        Me.PanZorlukTipi.Controls.Add(Me.chkZorluk4)
        Me.chkZorluk5.Location = New System.Drawing.Point(0, 76)
        Me.chkZorluk5.Name = "chkZorluk5"
        Me.chkZorluk5.Size = New System.Drawing.Size(196, 18)
        Me.chkZorluk5.Text = "Çok Zor"
        Me.PanZorlukTipi.Controls.Add(Me.chkZorluk5)
        Me.PanZorlukTipi.Location = New System.Drawing.Point(0, 20)
        Me.PanZorlukTipi.Name = "PanZorlukTipi"
        Me.PanZorlukTipi.Size = New System.Drawing.Size(200, 95)
        Me.picZorlukTipi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picZorlukTipi.Location = New System.Drawing.Point(0, 3)
        Me.picZorlukTipi.Name = "picZorlukTipi"
        Me.picZorlukTipi.Size = New System.Drawing.Size(10, 12)
        Me.Panel10.Controls.Add(Me.picZorlukTipi)
        Me.lbfTipZorluk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfTipZorluk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfTipZorluk.Location = New System.Drawing.Point(14, 2)
        Me.lbfTipZorluk.Name = "lbfTipZorluk"
        Me.lbfTipZorluk.Size = New System.Drawing.Size(186, 16)
        Me.lbfTipZorluk.Text = "Zorluk Tipi"
        Me.Panel10.Controls.Add(Me.lbfTipZorluk)
        Me.Panel10.Controls.Add(Me.PanZorlukTipi)
        Me.Panel10.AutoSize = True
        Me.Panel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel10.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel10.Name = "Panel10"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel10, 0, 3)
        '
        'Panel7
        '
        Me.chkCvpKlasik.Location = New System.Drawing.Point(0, 0)
        Me.chkCvpKlasik.Name = "chkCvpKlasik"
        Me.chkCvpKlasik.Size = New System.Drawing.Size(196, 18)
        Me.chkCvpKlasik.Text = "Klasik"
        Me.PanCevapTipi.Controls.Add(Me.chkCvpKlasik)
        Me.chkCvpDY.Location = New System.Drawing.Point(0, 19)
        Me.chkCvpDY.Name = "chkCvpDY"
        Me.chkCvpDY.Size = New System.Drawing.Size(196, 18)
        Me.chkCvpDY.Text = "Doğru / Yanlış"
        Me.PanCevapTipi.Controls.Add(Me.chkCvpDY)
        Me.chkCoktanSecmeliTekDogru.Location = New System.Drawing.Point(0, 38)
        Me.chkCoktanSecmeliTekDogru.Name = "chkCoktanSecmeliTekDogru"
        Me.chkCoktanSecmeliTekDogru.Size = New System.Drawing.Size(196, 18)
        Me.chkCoktanSecmeliTekDogru.Text = "Çoktan Seçmeli (Tek Doğru)"
        Me.PanCevapTipi.Controls.Add(Me.chkCoktanSecmeliTekDogru)
        Me.chkCoktanSecmeliCokDogru.Location = New System.Drawing.Point(0, 57)
        Me.chkCoktanSecmeliCokDogru.Name = "chkCoktanSecmeliCokDogru"
        Me.chkCoktanSecmeliCokDogru.Size = New System.Drawing.Size(196, 18)
        Me.chkCoktanSecmeliCokDogru.Text = "Çoktan Seçmeli (Çok Doğru)"
        Me.PanCevapTipi.Controls.Add(Me.chkCoktanSecmeliCokDogru)
        Me.chkKisaCevapli.Location = New System.Drawing.Point(0, 76)
        Me.chkKisaCevapli.Name = "chkKisaCevapli"
        Me.chkKisaCevapli.Size = New System.Drawing.Size(196, 18)
        Me.chkKisaCevapli.Text = "Kısa Cevaplı"
        Me.PanCevapTipi.Controls.Add(Me.chkKisaCevapli)
        Me.PanCevapTipi.Location = New System.Drawing.Point(0, 20)
        Me.PanCevapTipi.Name = "PanCevapTipi"
        Me.PanCevapTipi.Size = New System.Drawing.Size(200, 95)
        Me.picCevapTipi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCevapTipi.Location = New System.Drawing.Point(0, 3)
        Me.picCevapTipi.Name = "picCevapTipi"
        Me.picCevapTipi.Size = New System.Drawing.Size(10, 12)
        Me.Panel7.Controls.Add(Me.picCevapTipi)
        Me.lbfTipCevap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfTipCevap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfTipCevap.Location = New System.Drawing.Point(14, 2)
        Me.lbfTipCevap.Name = "lbfTipCevap"
        Me.lbfTipCevap.Size = New System.Drawing.Size(186, 16)
        Me.lbfTipCevap.Text = "Cevap Tipi"
        Me.Panel7.Controls.Add(Me.lbfTipCevap)
        Me.Panel7.Controls.Add(Me.PanCevapTipi)
        Me.Panel7.AutoSize = True
        Me.Panel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel7.Name = "Panel7"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel7, 0, 4)
        '
        'Panel9
        '
        Me.chkSinif1.Location = New System.Drawing.Point(0, 0)
        Me.chkSinif1.Name = "chkSinif1"
        Me.chkSinif1.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif1.Text = "1"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif1)
        Me.chkSinif2.Location = New System.Drawing.Point(40, 0)
        Me.chkSinif2.Name = "chkSinif2"
        Me.chkSinif2.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif2.Text = "2"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif2)
        Me.chkSinif3.Location = New System.Drawing.Point(80, 0)
        Me.chkSinif3.Name = "chkSinif3"
        Me.chkSinif3.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif3.Text = "3"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif3)
        Me.chkSinif4.Location = New System.Drawing.Point(120, 0)
        Me.chkSinif4.Name = "chkSinif4"
        Me.chkSinif4.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif4.Text = "4"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif4)
        Me.chkSinif5.Location = New System.Drawing.Point(160, 0)
        Me.chkSinif5.Name = "chkSinif5"
        Me.chkSinif5.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif5.Text = "5"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif5)
        Me.chkSinif6.Location = New System.Drawing.Point(0, 20)
        Me.chkSinif6.Name = "chkSinif6"
        Me.chkSinif6.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif6.Text = "6"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif6)
        Me.chkSinif7.Location = New System.Drawing.Point(40, 20)
        Me.chkSinif7.Name = "chkSinif7"
        Me.chkSinif7.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif7.Text = "7"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif7)
        Me.chkSinif8.Location = New System.Drawing.Point(80, 20)
        Me.chkSinif8.Name = "chkSinif8"
        Me.chkSinif8.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif8.Text = "8"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif8)
        Me.chkSinif9.Location = New System.Drawing.Point(120, 20)
        Me.chkSinif9.Name = "chkSinif9"
        Me.chkSinif9.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif9.Text = "9"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif9)
        Me.chkSinif10.Location = New System.Drawing.Point(160, 20)
        Me.chkSinif10.Name = "chkSinif10"
        Me.chkSinif10.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif10.Text = "10"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif10)
        Me.chkSinif11.Location = New System.Drawing.Point(0, 40)
        Me.chkSinif11.Name = "chkSinif11"
        Me.chkSinif11.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif11.Text = "11"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif11)
        Me.chkSinif12.Location = New System.Drawing.Point(40, 40)
        Me.chkSinif12.Name = "chkSinif12"
        Me.chkSinif12.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif12.Text = "12"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif12)
        Me.chkSinif13.Location = New System.Drawing.Point(80, 40)
        Me.chkSinif13.Name = "chkSinif13"
        Me.chkSinif13.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif13.Text = "13"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif13)
        Me.chkSinif14.Location = New System.Drawing.Point(120, 40)
        Me.chkSinif14.Name = "chkSinif14"
        Me.chkSinif14.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif14.Text = "14"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif14)
        Me.chkSinif15.Location = New System.Drawing.Point(160, 40)
        Me.chkSinif15.Name = "chkSinif15"
        Me.chkSinif15.Size = New System.Drawing.Size(40, 20)
        Me.chkSinif15.Text = "15"
        Me.PanSinifTipi.Controls.Add(Me.chkSinif15)
        Me.PanSinifTipi.Location = New System.Drawing.Point(0, 20)
        Me.PanSinifTipi.Name = "PanSinifTipi"
        Me.PanSinifTipi.Size = New System.Drawing.Size(200, 60)
        Me.picSinifTipi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSinifTipi.Location = New System.Drawing.Point(0, 3)
        Me.picSinifTipi.Name = "picSinifTipi"
        Me.picSinifTipi.Size = New System.Drawing.Size(10, 12)
        Me.Panel9.Controls.Add(Me.picSinifTipi)
        Me.lbfTipSinif.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfTipSinif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfTipSinif.Location = New System.Drawing.Point(14, 2)
        Me.lbfTipSinif.Name = "lbfTipSinif"
        Me.lbfTipSinif.Size = New System.Drawing.Size(186, 16)
        Me.lbfTipSinif.Text = "Sınıf Tipi"
        Me.Panel9.Controls.Add(Me.lbfTipSinif)
        Me.Panel9.Controls.Add(Me.PanSinifTipi)
        Me.Panel9.AutoSize = True
        Me.Panel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel9.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel9.Name = "Panel9"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel9, 0, 5)
        '
        'Panel12
        '
        Me.comboGenel.Location = New System.Drawing.Point(0, 0)
        Me.comboGenel.Name = "comboGenel"
        Me.comboGenel.Size = New System.Drawing.Size(196, 21)
        Me.PanEtiketler.Controls.Add(Me.comboGenel)
        Me.comboOzel.Location = New System.Drawing.Point(0, 23)
        Me.comboOzel.Name = "comboOzel"
        Me.comboOzel.Size = New System.Drawing.Size(196, 21)
        Me.PanEtiketler.Controls.Add(Me.comboOzel)
        Me.filtreEtiketEkle.Location = New System.Drawing.Point(0, 46)
        Me.filtreEtiketEkle.Name = "filtreEtiketEkle"
        Me.filtreEtiketEkle.Size = New System.Drawing.Size(64, 22)
        Me.filtreEtiketEkle.Text = "Ekle"
        Me.PanEtiketler.Controls.Add(Me.filtreEtiketEkle)
        Me.filtreEtiketSil.Location = New System.Drawing.Point(66, 46)
        Me.filtreEtiketSil.Name = "filtreEtiketSil"
        Me.filtreEtiketSil.Size = New System.Drawing.Size(64, 22)
        Me.filtreEtiketSil.Text = "Sil"
        Me.PanEtiketler.Controls.Add(Me.filtreEtiketSil)
        Me.filtreEtiketTemizle.Location = New System.Drawing.Point(132, 46)
        Me.filtreEtiketTemizle.Name = "filtreEtiketTemizle"
        Me.filtreEtiketTemizle.Size = New System.Drawing.Size(64, 22)
        Me.filtreEtiketTemizle.Text = "Temizle"
        Me.PanEtiketler.Controls.Add(Me.filtreEtiketTemizle)
        Me.listeFiltre.Location = New System.Drawing.Point(0, 70)
        Me.listeFiltre.Name = "listeFiltre"
        Me.listeFiltre.Size = New System.Drawing.Size(196, 60)
        Me.PanEtiketler.Controls.Add(Me.listeFiltre)
        Me.PanEtiketler.Location = New System.Drawing.Point(0, 20)
        Me.PanEtiketler.Name = "PanEtiketler"
        Me.PanEtiketler.Size = New System.Drawing.Size(200, 132)
        Me.picEtiketFiltre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picEtiketFiltre.Location = New System.Drawing.Point(0, 3)
        Me.picEtiketFiltre.Name = "picEtiketFiltre"
        Me.picEtiketFiltre.Size = New System.Drawing.Size(10, 12)
        Me.Panel12.Controls.Add(Me.picEtiketFiltre)
        Me.lbfEtiket.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfEtiket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfEtiket.Location = New System.Drawing.Point(14, 2)
        Me.lbfEtiket.Name = "lbfEtiket"
        Me.lbfEtiket.Size = New System.Drawing.Size(186, 16)
        Me.lbfEtiket.Text = "Etiketler"
        Me.Panel12.Controls.Add(Me.lbfEtiket)
        Me.Panel12.Controls.Add(Me.PanEtiketler)
        Me.Panel12.AutoSize = True
        Me.Panel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel12.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel12.Name = "Panel12"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel12, 0, 6)
        '
        'Panel13
        '
        Me.rbCevapHepsi.Location = New System.Drawing.Point(0, 0)
        Me.rbCevapHepsi.Name = "rbCevapHepsi"
        Me.rbCevapHepsi.Size = New System.Drawing.Size(196, 18)
        Me.rbCevapHepsi.Text = "Hepsi"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevapHepsi)
        Me.rbCevaplananlar.Location = New System.Drawing.Point(0, 19)
        Me.rbCevaplananlar.Name = "rbCevaplananlar"
        Me.rbCevaplananlar.Size = New System.Drawing.Size(196, 18)
        Me.rbCevaplananlar.Text = "Cevaplananlar"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevaplananlar)
        Me.rbCevaplanmayanlar.Location = New System.Drawing.Point(0, 38)
        Me.rbCevaplanmayanlar.Name = "rbCevaplanmayanlar"
        Me.rbCevaplanmayanlar.Size = New System.Drawing.Size(196, 18)
        Me.rbCevaplanmayanlar.Text = "Cevaplanmayanlar"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevaplanmayanlar)
        Me.rbCevapDogru.Location = New System.Drawing.Point(0, 57)
        Me.rbCevapDogru.Name = "rbCevapDogru"
        Me.rbCevapDogru.Size = New System.Drawing.Size(196, 18)
        Me.rbCevapDogru.Text = "Doğrular"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevapDogru)
        Me.rbCevapYanlis.Location = New System.Drawing.Point(0, 76)
        Me.rbCevapYanlis.Name = "rbCevapYanlis"
        Me.rbCevapYanlis.Size = New System.Drawing.Size(196, 18)
        Me.rbCevapYanlis.Text = "Yanlışlar"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevapYanlis)
        Me.rbCevapBayrakli.Location = New System.Drawing.Point(0, 95)
        Me.rbCevapBayrakli.Name = "rbCevapBayrakli"
        Me.rbCevapBayrakli.Size = New System.Drawing.Size(196, 18)
        Me.rbCevapBayrakli.Text = "Bayraklılar"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevapBayrakli)
        Me.rbCevapBayraksiz.Location = New System.Drawing.Point(0, 114)
        Me.rbCevapBayraksiz.Name = "rbCevapBayraksiz"
        Me.rbCevapBayraksiz.Size = New System.Drawing.Size(196, 18)
        Me.rbCevapBayraksiz.Text = "Bayraksızlar"
        Me.PanCevapDurumu.Controls.Add(Me.rbCevapBayraksiz)
        Me.PanCevapDurumu.Location = New System.Drawing.Point(0, 20)
        Me.PanCevapDurumu.Name = "PanCevapDurumu"
        Me.PanCevapDurumu.Size = New System.Drawing.Size(200, 133)
        Me.picCevapDurumu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCevapDurumu.Location = New System.Drawing.Point(0, 3)
        Me.picCevapDurumu.Name = "picCevapDurumu"
        Me.picCevapDurumu.Size = New System.Drawing.Size(10, 12)
        Me.Panel13.Controls.Add(Me.picCevapDurumu)
        Me.lbfCevapDurumu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbfCevapDurumu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbfCevapDurumu.Location = New System.Drawing.Point(14, 2)
        Me.lbfCevapDurumu.Name = "lbfCevapDurumu"
        Me.lbfCevapDurumu.Size = New System.Drawing.Size(186, 16)
        Me.lbfCevapDurumu.Text = "Cevap Durumu"
        Me.Panel13.Controls.Add(Me.lbfCevapDurumu)
        Me.Panel13.Controls.Add(Me.PanCevapDurumu)
        Me.Panel13.AutoSize = True
        Me.Panel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel13.Margin = New System.Windows.Forms.Padding(3, 3, 3, 6)
        Me.Panel13.Name = "Panel13"
        Me.TableLayoutPanel16.Controls.Add(Me.Panel13, 0, 7)
        '
        'btnTamam, btnİptal
        '
        Me.btnTamam.Location = New System.Drawing.Point(3, 0)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(196, 24)
        Me.btnTamam.Text = "Ara / Filtrele"
        Me.btnİptal.Location = New System.Drawing.Point(3, 0)
        Me.btnİptal.Name = "btnİptal"
        Me.btnİptal.Size = New System.Drawing.Size(196, 24)
        Me.btnİptal.Text = "Aramayı İptal Et"
        Me.TableLayoutPanel16.Controls.Add(Me.btnTamam, 0, 8)
        Me.TableLayoutPanel16.Controls.Add(Me.btnİptal, 0, 9)
        '
        'ctlFiltre
        '
        Me.Controls.Add(Me.TableLayoutPanel16)
        Me.Controls.Add(Me.lblFiltreKapat)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ctlFiltre"
        Me.Size = New System.Drawing.Size(220, 600)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents rbCevapBayraksiz As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevapBayrakli As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevapYanlis As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevapDogru As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevaplanmayanlar As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevaplananlar As System.Windows.Forms.RadioButton
    Friend WithEvents rbCevapHepsi As System.Windows.Forms.RadioButton
    Friend WithEvents picCevapDurumu As System.Windows.Forms.PictureBox
    Friend WithEvents lbfCevapDurumu As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents listeFiltre As System.Windows.Forms.ListBox
    Friend WithEvents comboOzel As System.Windows.Forms.ComboBox
    Friend WithEvents comboGenel As System.Windows.Forms.ComboBox
    Friend WithEvents picEtiketFiltre As System.Windows.Forms.PictureBox
    Friend WithEvents lbfEtiket As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkY2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkY1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkO2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkO1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkB2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkB1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents picZorlukTipi As System.Windows.Forms.PictureBox
    Friend WithEvents lbfTipZorluk As System.Windows.Forms.Label
    Friend WithEvents chkZorluk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZorluk1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZorluk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZorluk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZorluk3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents picSinifTipi As System.Windows.Forms.PictureBox
    Friend WithEvents lbfTipSinif As System.Windows.Forms.Label
    Friend WithEvents chkSinif13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSinif3 As System.Windows.Forms.CheckBox
End Class
