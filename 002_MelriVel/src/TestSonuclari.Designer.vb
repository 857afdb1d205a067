Partial Class frmTestSonucları
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.panUstTab = New System.Windows.Forms.Panel
        Me.panAltTab = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnTestEkle = New System.Windows.Forms.Button
        Me.btYazdırUst = New System.Windows.Forms.Button
        Me.btnYazdirAlt = New System.Windows.Forms.Button
        Me.bar = New System.Windows.Forms.ProgressBar
        Me.LblOrtalama = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblDeğerlendirmeDışı = New System.Windows.Forms.Label
        Me.menuTabloUst = New System.Windows.Forms.ToolStripMenuItem
        Me.menuTabloAlt = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TabAyrintili = New System.Windows.Forms.TabControl
        Me.Tab1 = New System.Windows.Forms.TabPage
        Me.Tab2 = New System.Windows.Forms.TabPage
        Me.ımageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblCozulen = New System.Windows.Forms.Label
        Me.lblBoş = New System.Windows.Forms.Label
        Me.lblDoğru = New System.Windows.Forms.Label
        Me.lblYanlış = New System.Windows.Forms.Label
        Me.lblNet = New System.Windows.Forms.Label
        Me.lblPuan = New System.Windows.Forms.Label
        Me.lblDosyaSayısı = New System.Windows.Forms.Label
        Me.menuYaz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DosyaNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DosyaAdı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgi4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bilgisayar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IpNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tarih = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cozulen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Dogru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Yanlis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DegerlendirmeDışı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Net = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Puan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Soru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Yanıt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkDoğru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkYanlış = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkKlasik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ŞıkKısaCevap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DoğruCevapSayısı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YanlışCevapSayısı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeğerlendirmeDışı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BoşCevapSayısı = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xDurum2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.xNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xSoru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xYanıt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xVerilenYanıt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkD = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkG = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkH = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkDoğru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkYanlış = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkKlasik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xŞıkKısaCevap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.xDurum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SuspendLayout()
        '
        'ımageList1: ayrıntılı tablonun durum sütununun ilk resmi
        '
        Me.ımageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ımageList1.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'menuYaz
        '
        Me.menuTabloUst.Text = "Üst Tabloyu Yazdır"
        Me.menuTabloAlt.Text = "Alt Tabloyu Yazdır"
        Me.menuYaz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuTabloUst, Me.menuTabloAlt})
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Controls.Add(Me.panUstTab, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.panAltTab, 0, 1)
        Me.panUstTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panUstTab.Name = "panUstTab"
        Me.panAltTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panAltTab.Name = "panAltTab"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ContextMenuStrip = Me.menuYaz
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DosyaNo, Me.DosyaAdı, Me.Bilgi1, Me.Bilgi2, Me.Bilgi3, Me.Bilgi4, Me.Bilgisayar, Me.IpNo, Me.Sure, Me.Tarih, Me.Cozulen, Me.Bos, Me.Dogru, Me.Yanlis, Me.DegerlendirmeDışı, Me.Net, Me.Puan})
        Me.DosyaNo.Name = "DosyaNo"
        Me.DosyaNo.HeaderText = "No"
        Me.DosyaNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DosyaAdı.Name = "DosyaAdı"
        Me.DosyaAdı.HeaderText = "Dosya"
        Me.DosyaAdı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bilgi1.Name = "Bilgi1"
        Me.Bilgi1.HeaderText = "Bilgi 1"
        Me.Bilgi1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bilgi2.Name = "Bilgi2"
        Me.Bilgi2.HeaderText = "Bilgi 2"
        Me.Bilgi2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bilgi3.Name = "Bilgi3"
        Me.Bilgi3.HeaderText = "Bilgi 3"
        Me.Bilgi3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bilgi4.Name = "Bilgi4"
        Me.Bilgi4.HeaderText = "Bilgi 4"
        Me.Bilgi4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bilgisayar.Name = "Bilgisayar"
        Me.Bilgisayar.HeaderText = "Bilgisayar"
        Me.Bilgisayar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.IpNo.Name = "IpNo"
        Me.IpNo.HeaderText = "Ip No"
        Me.IpNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sure.Name = "Sure"
        Me.Sure.HeaderText = "Süre"
        Me.Sure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tarih.Name = "Tarih"
        Me.Tarih.HeaderText = "Tarih"
        Me.Tarih.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cozulen.Name = "Cozulen"
        Me.Cozulen.HeaderText = "Çözülen"
        Me.Cozulen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Bos.Name = "Bos"
        Me.Bos.HeaderText = "Boş"
        Me.Bos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dogru.Name = "Dogru"
        Me.Dogru.HeaderText = "Doğru"
        Me.Dogru.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Yanlis.Name = "Yanlis"
        Me.Yanlis.HeaderText = "Yanlış"
        Me.Yanlis.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DegerlendirmeDışı.Name = "DegerlendirmeDışı"
        Me.DegerlendirmeDışı.HeaderText = "Değerlendirme Dışı"
        Me.DegerlendirmeDışı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Net.Name = "Net"
        Me.Net.HeaderText = "Net"
        Me.Net.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Puan.Name = "Puan"
        Me.Puan.HeaderText = "Puan"
        Me.Puan.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.panUstTab.Controls.Add(Me.DataGridView1)
        '
        'Panel4: üst tablonun düğmeleri
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(900, 30)
        Me.btnTestEkle.Location = New System.Drawing.Point(3, 3)
        Me.btnTestEkle.Name = "btnTestEkle"
        Me.btnTestEkle.Size = New System.Drawing.Size(100, 24)
        Me.btnTestEkle.Text = "Test Ekle"
        Me.Panel4.Controls.Add(Me.btnTestEkle)
        Me.btYazdırUst.Location = New System.Drawing.Point(109, 3)
        Me.btYazdırUst.Name = "btYazdırUst"
        Me.btYazdırUst.Size = New System.Drawing.Size(100, 24)
        Me.btYazdırUst.Text = "Yazdır"
        Me.Panel4.Controls.Add(Me.btYazdırUst)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(215, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Dosya Sayısı:"
        Me.Panel4.Controls.Add(Me.Label4)
        Me.lblDosyaSayısı.AutoSize = True
        Me.lblDosyaSayısı.Location = New System.Drawing.Point(295, 8)
        Me.lblDosyaSayısı.Name = "lblDosyaSayısı"
        Me.lblDosyaSayısı.Text = "0"
        Me.Panel4.Controls.Add(Me.lblDosyaSayısı)
        Me.bar.Location = New System.Drawing.Point(345, 5)
        Me.bar.Name = "bar"
        Me.bar.Size = New System.Drawing.Size(200, 20)
        Me.bar.Visible = False
        Me.Panel4.Controls.Add(Me.bar)
        '
        'Panel7: ortalamalar
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(900, 24)
        Me.LblOrtalama.AutoSize = False
        Me.LblOrtalama.Location = New System.Drawing.Point(3, 5)
        Me.LblOrtalama.Name = "LblOrtalama"
        Me.LblOrtalama.Size = New System.Drawing.Size(70, 16)
        Me.LblOrtalama.Text = "Ortalama:"
        Me.Panel7.Controls.Add(Me.LblOrtalama)
        Me.lblCozulen.AutoSize = False
        Me.lblCozulen.Location = New System.Drawing.Point(79, 5)
        Me.lblCozulen.Name = "lblCozulen"
        Me.lblCozulen.Size = New System.Drawing.Size(70, 16)
        Me.lblCozulen.Text = "0"
        Me.Panel7.Controls.Add(Me.lblCozulen)
        Me.lblBoş.AutoSize = False
        Me.lblBoş.Location = New System.Drawing.Point(155, 5)
        Me.lblBoş.Name = "lblBoş"
        Me.lblBoş.Size = New System.Drawing.Size(70, 16)
        Me.lblBoş.Text = "0"
        Me.Panel7.Controls.Add(Me.lblBoş)
        Me.lblDoğru.AutoSize = False
        Me.lblDoğru.Location = New System.Drawing.Point(231, 5)
        Me.lblDoğru.Name = "lblDoğru"
        Me.lblDoğru.Size = New System.Drawing.Size(70, 16)
        Me.lblDoğru.Text = "0"
        Me.Panel7.Controls.Add(Me.lblDoğru)
        Me.lblYanlış.AutoSize = False
        Me.lblYanlış.Location = New System.Drawing.Point(307, 5)
        Me.lblYanlış.Name = "lblYanlış"
        Me.lblYanlış.Size = New System.Drawing.Size(70, 16)
        Me.lblYanlış.Text = "0"
        Me.Panel7.Controls.Add(Me.lblYanlış)
        Me.lblDeğerlendirmeDışı.AutoSize = False
        Me.lblDeğerlendirmeDışı.Location = New System.Drawing.Point(383, 5)
        Me.lblDeğerlendirmeDışı.Name = "lblDeğerlendirmeDışı"
        Me.lblDeğerlendirmeDışı.Size = New System.Drawing.Size(70, 16)
        Me.lblDeğerlendirmeDışı.Text = "0"
        Me.Panel7.Controls.Add(Me.lblDeğerlendirmeDışı)
        Me.lblNet.AutoSize = False
        Me.lblNet.Location = New System.Drawing.Point(459, 5)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(70, 16)
        Me.lblNet.Text = "0"
        Me.Panel7.Controls.Add(Me.lblNet)
        Me.lblPuan.AutoSize = False
        Me.lblPuan.Location = New System.Drawing.Point(535, 5)
        Me.lblPuan.Name = "lblPuan"
        Me.lblPuan.Size = New System.Drawing.Size(70, 16)
        Me.lblPuan.Text = "0"
        Me.Panel7.Controls.Add(Me.lblPuan)
        Me.panUstTab.Controls.Add(Me.Panel7)
        Me.panUstTab.Controls.Add(Me.Panel4)
        '
        'TabAyrintili
        '
        Me.TabAyrintili.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabAyrintili.Name = "TabAyrintili"
        Me.TabAyrintili.Controls.Add(Me.Tab1)
        Me.TabAyrintili.Controls.Add(Me.Tab2)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Text = "Tüm Testler"
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Text = "Seçili Test"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.ContextMenuStrip = Me.menuYaz
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.Soru, Me.Yanıt, Me.ŞıkA, Me.ŞıkB, Me.ŞıkC, Me.ŞıkD, Me.ŞıkE, Me.ŞıkF, Me.ŞıkG, Me.ŞıkH, Me.ŞıkDoğru, Me.ŞıkYanlış, Me.ŞıkKlasik, Me.ŞıkKısaCevap, Me.DoğruCevapSayısı, Me.YanlışCevapSayısı, Me.DeğerlendirmeDışı, Me.BoşCevapSayısı})
        Me.No.Name = "No"
        Me.No.HeaderText = "No"
        Me.No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Soru.Name = "Soru"
        Me.Soru.HeaderText = "Soru"
        Me.Soru.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Yanıt.Name = "Yanıt"
        Me.Yanıt.HeaderText = "Yanıt"
        Me.Yanıt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkA.Name = "ŞıkA"
        Me.ŞıkA.HeaderText = "A"
        Me.ŞıkA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkB.Name = "ŞıkB"
        Me.ŞıkB.HeaderText = "B"
        Me.ŞıkB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkC.Name = "ŞıkC"
        Me.ŞıkC.HeaderText = "C"
        Me.ŞıkC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkD.Name = "ŞıkD"
        Me.ŞıkD.HeaderText = "D"
        Me.ŞıkD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkE.Name = "ŞıkE"
        Me.ŞıkE.HeaderText = "E"
        Me.ŞıkE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkF.Name = "ŞıkF"
        Me.ŞıkF.HeaderText = "F"
        Me.ŞıkF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkG.Name = "ŞıkG"
        Me.ŞıkG.HeaderText = "G"
        Me.ŞıkG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkH.Name = "ŞıkH"
        Me.ŞıkH.HeaderText = "H"
        Me.ŞıkH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkDoğru.Name = "ŞıkDoğru"
        Me.ŞıkDoğru.HeaderText = "Doğru"
        Me.ŞıkDoğru.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkYanlış.Name = "ŞıkYanlış"
        Me.ŞıkYanlış.HeaderText = "Yanlış"
        Me.ŞıkYanlış.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkKlasik.Name = "ŞıkKlasik"
        Me.ŞıkKlasik.HeaderText = "Klasik"
        Me.ŞıkKlasik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ŞıkKısaCevap.Name = "ŞıkKısaCevap"
        Me.ŞıkKısaCevap.HeaderText = "Kısa Cevap"
        Me.ŞıkKısaCevap.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DoğruCevapSayısı.Name = "DoğruCevapSayısı"
        Me.DoğruCevapSayısı.HeaderText = "Doğru Sayısı"
        Me.DoğruCevapSayısı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.YanlışCevapSayısı.Name = "YanlışCevapSayısı"
        Me.YanlışCevapSayısı.HeaderText = "Yanlış Sayısı"
        Me.YanlışCevapSayısı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DeğerlendirmeDışı.Name = "DeğerlendirmeDışı"
        Me.DeğerlendirmeDışı.HeaderText = "Değerlendirme Dışı"
        Me.DeğerlendirmeDışı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BoşCevapSayısı.Name = "BoşCevapSayısı"
        Me.BoşCevapSayısı.HeaderText = "Boş Sayısı"
        Me.BoşCevapSayısı.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tab1.Controls.Add(Me.DataGridView2)
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.ContextMenuStrip = Me.menuYaz
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.xDurum2, Me.xNo, Me.xSoru, Me.xYanıt, Me.xVerilenYanıt, Me.xŞıkA, Me.xŞıkB, Me.xŞıkC, Me.xŞıkD, Me.xŞıkE, Me.xŞıkF, Me.xŞıkG, Me.xŞıkH, Me.xŞıkDoğru, Me.xŞıkYanlış, Me.xŞıkKlasik, Me.xŞıkKısaCevap, Me.xDurum})
        Me.xDurum2.Name = "xDurum2"
        Me.xDurum2.HeaderText = ""
        Me.xDurum2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xNo.Name = "xNo"
        Me.xNo.HeaderText = "No"
        Me.xNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xSoru.Name = "xSoru"
        Me.xSoru.HeaderText = "Soru"
        Me.xSoru.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xYanıt.Name = "xYanıt"
        Me.xYanıt.HeaderText = "Yanıt"
        Me.xYanıt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xVerilenYanıt.Name = "xVerilenYanıt"
        Me.xVerilenYanıt.HeaderText = "Verilen Yanıt"
        Me.xVerilenYanıt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkA.Name = "xŞıkA"
        Me.xŞıkA.HeaderText = "A"
        Me.xŞıkA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkB.Name = "xŞıkB"
        Me.xŞıkB.HeaderText = "B"
        Me.xŞıkB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkC.Name = "xŞıkC"
        Me.xŞıkC.HeaderText = "C"
        Me.xŞıkC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkD.Name = "xŞıkD"
        Me.xŞıkD.HeaderText = "D"
        Me.xŞıkD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkE.Name = "xŞıkE"
        Me.xŞıkE.HeaderText = "E"
        Me.xŞıkE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkF.Name = "xŞıkF"
        Me.xŞıkF.HeaderText = "F"
        Me.xŞıkF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkG.Name = "xŞıkG"
        Me.xŞıkG.HeaderText = "G"
        Me.xŞıkG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkH.Name = "xŞıkH"
        Me.xŞıkH.HeaderText = "H"
        Me.xŞıkH.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkDoğru.Name = "xŞıkDoğru"
        Me.xŞıkDoğru.HeaderText = "Doğru"
        Me.xŞıkDoğru.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkYanlış.Name = "xŞıkYanlış"
        Me.xŞıkYanlış.HeaderText = "Yanlış"
        Me.xŞıkYanlış.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkKlasik.Name = "xŞıkKlasik"
        Me.xŞıkKlasik.HeaderText = "Klasik"
        Me.xŞıkKlasik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xŞıkKısaCevap.Name = "xŞıkKısaCevap"
        Me.xŞıkKısaCevap.HeaderText = "Kısa Cevap"
        Me.xŞıkKısaCevap.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.xDurum.Name = "xDurum"
        Me.xDurum.HeaderText = "Durum"
        Me.xDurum.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tab2.Controls.Add(Me.DataGridView3)
        '
        'Panel10: alt tablonun düğmeleri
        '
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(900, 30)
        Me.btnYazdirAlt.Location = New System.Drawing.Point(3, 3)
        Me.btnYazdirAlt.Name = "btnYazdirAlt"
        Me.btnYazdirAlt.Size = New System.Drawing.Size(100, 24)
        Me.btnYazdirAlt.Text = "Yazdır"
        Me.Panel10.Controls.Add(Me.btnYazdirAlt)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(110, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Sorulara göre cevaplar"
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(300, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = ""
        Me.Panel10.Controls.Add(Me.Label8)
        Me.panAltTab.Controls.Add(Me.TabAyrintili)
        Me.panAltTab.Controls.Add(Me.Panel10)
        '
        'frmTestSonucları
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmTestSonucları"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Test Sonuçları"
        Me.ResumeLayout(False)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents TabAyrintili As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab2 As System.Windows.Forms.TabPage
    Friend WithEvents ımageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblCozulen As System.Windows.Forms.Label
    Friend WithEvents lblBoş As System.Windows.Forms.Label
    Friend WithEvents lblDoğru As System.Windows.Forms.Label
    Friend WithEvents lblYanlış As System.Windows.Forms.Label
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents lblPuan As System.Windows.Forms.Label
    Friend WithEvents lblDosyaSayısı As System.Windows.Forms.Label

    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnTestEkle As System.Windows.Forms.Button
    Friend WithEvents LblOrtalama As System.Windows.Forms.Label
    Friend WithEvents panAltTab As System.Windows.Forms.Panel
    Friend WithEvents panUstTab As System.Windows.Forms.Panel
    Friend WithEvents xDurum2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents xNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xSoru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xYanıt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xVerilenYanıt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkDoğru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkYanlış As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkKlasik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xŞıkKısaCevap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents xDurum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDeğerlendirmeDışı As System.Windows.Forms.Label
    Friend WithEvents DosyaNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DosyaAdı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgi4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bilgisayar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IpNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tarih As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cozulen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dogru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Yanlis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DegerlendirmeDışı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Net As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Puan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Soru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Yanıt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkH As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkDoğru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkYanlış As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkKlasik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ŞıkKısaCevap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DoğruCevapSayısı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YanlışCevapSayısı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeğerlendirmeDışı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoşCevapSayısı As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents menuYaz As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuTabloUst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuTabloAlt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btYazdırUst As System.Windows.Forms.Button
    Friend WithEvents btnYazdirAlt As System.Windows.Forms.Button
    Friend WithEvents bar As System.Windows.Forms.ProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
