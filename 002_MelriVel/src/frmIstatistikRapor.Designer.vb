<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIstatistikRapor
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
        Me.SaveDlg = New System.Windows.Forms.SaveFileDialog
        Me.YazdırSoruları = New System.Windows.Forms.ToolStripMenuItem
        Me.YazdırCevapları = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnGeriDon = New System.Windows.Forms.Button
        Me.btnKapat = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblToplam = New System.Windows.Forms.Label
        Me.lblCozulen = New System.Windows.Forms.Label
        Me.lblDoğru = New System.Windows.Forms.Label
        Me.lblGeçenSüre = New System.Windows.Forms.Label
        Me.lblYanlış = New System.Windows.Forms.Label
        Me.lblBoş = New System.Windows.Forms.Label
        Me.lblNet = New System.Windows.Forms.Label
        Me.lblPuan = New System.Windows.Forms.Label
        Me.lblGeçmePuanı = New System.Windows.Forms.Label
        Me.lblSonuç = New System.Windows.Forms.Label
        Me.lblSonuç2 = New System.Windows.Forms.Label
        Me.lblGeçmePuanı2 = New System.Windows.Forms.Label
        Me.lblYanlış1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblNet1 = New System.Windows.Forms.Label
        Me.lblPuan2 = New System.Windows.Forms.Label
        Me.lblDoğru1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.panelAyrintilar = New System.Windows.Forms.Panel
        Me.panPuanlar = New System.Windows.Forms.Panel
        Me.panDogruYanlis = New System.Windows.Forms.Panel
        Me.lblKlasik1 = New System.Windows.Forms.Label
        Me.lblKlasik = New System.Windows.Forms.Label
        Me.panStandart = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.panelAyrintilar.SuspendLayout()
        Me.panPuanlar.SuspendLayout()
        Me.panDogruYanlis.SuspendLayout()
        Me.panStandart.SuspendLayout()
        Me.SuspendLayout()
        '
        'YazdırSoruları
        '
        Me.YazdırSoruları.Name = "YazdırSoruları"
        Me.YazdırSoruları.Size = New System.Drawing.Size(130, 22)
        Me.YazdırSoruları.Text = "Soruları"
        '
        'YazdırCevapları
        '
        Me.YazdırCevapları.Name = "YazdırCevapları"
        Me.YazdırCevapları.Size = New System.Drawing.Size(130, 22)
        Me.YazdırCevapları.Text = "Cevapları"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem4.Text = "Tüm Testi"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem5.Text = "Cevaplananları"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem6.Text = "Cevaplanmayanları"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem7.Text = "Doğruları"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem8.Text = "Yanlışları"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem9.Text = "Bayraklıları"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(176, 22)
        Me.ToolStripMenuItem10.Text = "Bayraksızları"
        '
        'btnGeriDon
        '
        Me.btnGeriDon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeriDon.Location = New System.Drawing.Point(27, 14)
        Me.btnGeriDon.Name = "btnGeriDon"
        Me.btnGeriDon.Size = New System.Drawing.Size(98, 28)
        Me.btnGeriDon.TabIndex = 125
        Me.btnGeriDon.Text = "Geri Dön"
        Me.btnGeriDon.UseVisualStyleBackColor = False
        '
        'btnKapat
        '
        Me.btnKapat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKapat.Location = New System.Drawing.Point(152, 14)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(92, 28)
        Me.btnKapat.TabIndex = 126
        Me.btnKapat.Text = "Kapat"
        Me.btnKapat.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(264, 570)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'lblToplam
        '
        Me.lblToplam.AutoSize = True
        Me.lblToplam.BackColor = System.Drawing.Color.Transparent
        Me.lblToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblToplam.Location = New System.Drawing.Point(154, 64)
        Me.lblToplam.Name = "lblToplam"
        Me.lblToplam.Size = New System.Drawing.Size(102, 24)
        Me.lblToplam.TabIndex = 129
        Me.lblToplam.Text = "lblToplam"
        '
        'lblCozulen
        '
        Me.lblCozulen.AutoSize = True
        Me.lblCozulen.BackColor = System.Drawing.Color.Transparent
        Me.lblCozulen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCozulen.Location = New System.Drawing.Point(154, 102)
        Me.lblCozulen.Name = "lblCozulen"
        Me.lblCozulen.Size = New System.Drawing.Size(109, 24)
        Me.lblCozulen.TabIndex = 130
        Me.lblCozulen.Text = "lblCozulen"
        '
        'lblDoğru
        '
        Me.lblDoğru.AutoSize = True
        Me.lblDoğru.BackColor = System.Drawing.Color.Transparent
        Me.lblDoğru.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDoğru.Location = New System.Drawing.Point(154, 40)
        Me.lblDoğru.Name = "lblDoğru"
        Me.lblDoğru.Size = New System.Drawing.Size(89, 24)
        Me.lblDoğru.TabIndex = 132
        Me.lblDoğru.Text = "lblDoğru"
        '
        'lblGeçenSüre
        '
        Me.lblGeçenSüre.AutoSize = True
        Me.lblGeçenSüre.BackColor = System.Drawing.Color.Transparent
        Me.lblGeçenSüre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGeçenSüre.Location = New System.Drawing.Point(154, 28)
        Me.lblGeçenSüre.Name = "lblGeçenSüre"
        Me.lblGeçenSüre.Size = New System.Drawing.Size(47, 20)
        Me.lblGeçenSüre.TabIndex = 131
        Me.lblGeçenSüre.Text = "Süre"
        '
        'lblYanlış
        '
        Me.lblYanlış.AutoSize = True
        Me.lblYanlış.BackColor = System.Drawing.Color.Transparent
        Me.lblYanlış.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYanlış.Location = New System.Drawing.Point(155, 75)
        Me.lblYanlış.Name = "lblYanlış"
        Me.lblYanlış.Size = New System.Drawing.Size(88, 24)
        Me.lblYanlış.TabIndex = 136
        Me.lblYanlış.Text = "lblYanlış"
        '
        'lblBoş
        '
        Me.lblBoş.AutoSize = True
        Me.lblBoş.BackColor = System.Drawing.Color.Transparent
        Me.lblBoş.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBoş.Location = New System.Drawing.Point(155, 138)
        Me.lblBoş.Name = "lblBoş"
        Me.lblBoş.Size = New System.Drawing.Size(67, 24)
        Me.lblBoş.TabIndex = 135
        Me.lblBoş.Text = "lblBoş"
        '
        'lblNet
        '
        Me.lblNet.AutoSize = True
        Me.lblNet.BackColor = System.Drawing.Color.Transparent
        Me.lblNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblNet.Location = New System.Drawing.Point(156, 109)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(64, 24)
        Me.lblNet.TabIndex = 134
        Me.lblNet.Text = "lblNet"
        Me.lblNet.Visible = False
        '
        'lblPuan
        '
        Me.lblPuan.AutoSize = True
        Me.lblPuan.BackColor = System.Drawing.Color.Transparent
        Me.lblPuan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan.Location = New System.Drawing.Point(155, 34)
        Me.lblPuan.Name = "lblPuan"
        Me.lblPuan.Size = New System.Drawing.Size(80, 24)
        Me.lblPuan.TabIndex = 133
        Me.lblPuan.Text = "lblPuan"
        Me.lblPuan.Visible = False
        '
        'lblGeçmePuanı
        '
        Me.lblGeçmePuanı.AutoSize = True
        Me.lblGeçmePuanı.BackColor = System.Drawing.Color.Transparent
        Me.lblGeçmePuanı.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGeçmePuanı.Location = New System.Drawing.Point(155, 6)
        Me.lblGeçmePuanı.Name = "lblGeçmePuanı"
        Me.lblGeçmePuanı.Size = New System.Drawing.Size(77, 24)
        Me.lblGeçmePuanı.TabIndex = 137
        Me.lblGeçmePuanı.Text = "Geçme"
        Me.lblGeçmePuanı.Visible = False
        '
        'lblSonuç
        '
        Me.lblSonuç.AutoSize = True
        Me.lblSonuç.BackColor = System.Drawing.Color.Transparent
        Me.lblSonuç.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSonuç.Location = New System.Drawing.Point(155, 70)
        Me.lblSonuç.Name = "lblSonuç"
        Me.lblSonuç.Size = New System.Drawing.Size(78, 20)
        Me.lblSonuç.TabIndex = 138
        Me.lblSonuç.Text = "lblSonuç"
        Me.lblSonuç.Visible = False
        '
        'lblSonuç2
        '
        Me.lblSonuç2.AutoSize = True
        Me.lblSonuç2.BackColor = System.Drawing.Color.Transparent
        Me.lblSonuç2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblSonuç2.Location = New System.Drawing.Point(13, 75)
        Me.lblSonuç2.Name = "lblSonuç2"
        Me.lblSonuç2.Size = New System.Drawing.Size(47, 13)
        Me.lblSonuç2.TabIndex = 148
        Me.lblSonuç2.Text = "Sonuç:"
        Me.lblSonuç2.Visible = False
        '
        'lblGeçmePuanı2
        '
        Me.lblGeçmePuanı2.AutoSize = True
        Me.lblGeçmePuanı2.BackColor = System.Drawing.Color.Transparent
        Me.lblGeçmePuanı2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGeçmePuanı2.Location = New System.Drawing.Point(13, 11)
        Me.lblGeçmePuanı2.Name = "lblGeçmePuanı2"
        Me.lblGeçmePuanı2.Size = New System.Drawing.Size(90, 13)
        Me.lblGeçmePuanı2.TabIndex = 147
        Me.lblGeçmePuanı2.Text = "Geçme Puanı: "
        Me.lblGeçmePuanı2.Visible = False
        '
        'lblYanlış1
        '
        Me.lblYanlış1.AutoSize = True
        Me.lblYanlış1.BackColor = System.Drawing.Color.Transparent
        Me.lblYanlış1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblYanlış1.Location = New System.Drawing.Point(14, 81)
        Me.lblYanlış1.Name = "lblYanlış1"
        Me.lblYanlış1.Size = New System.Drawing.Size(122, 13)
        Me.lblYanlış1.TabIndex = 146
        Me.lblYanlış1.Text = "Yanlış Cevap Sayısı:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "Boş Cevap Sayısı:"
        '
        'lblNet1
        '
        Me.lblNet1.AutoSize = True
        Me.lblNet1.BackColor = System.Drawing.Color.Transparent
        Me.lblNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblNet1.Location = New System.Drawing.Point(15, 116)
        Me.lblNet1.Name = "lblNet1"
        Me.lblNet1.Size = New System.Drawing.Size(108, 13)
        Me.lblNet1.TabIndex = 144
        Me.lblNet1.Text = "Net Cevap Sayısı:"
        Me.lblNet1.Visible = False
        '
        'lblPuan2
        '
        Me.lblPuan2.AutoSize = True
        Me.lblPuan2.BackColor = System.Drawing.Color.Transparent
        Me.lblPuan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblPuan2.Location = New System.Drawing.Point(13, 42)
        Me.lblPuan2.Name = "lblPuan2"
        Me.lblPuan2.Size = New System.Drawing.Size(59, 13)
        Me.lblPuan2.TabIndex = 143
        Me.lblPuan2.Text = "Puanınız:"
        Me.lblPuan2.Visible = False
        '
        'lblDoğru1
        '
        Me.lblDoğru1.AutoSize = True
        Me.lblDoğru1.BackColor = System.Drawing.Color.Transparent
        Me.lblDoğru1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDoğru1.Location = New System.Drawing.Point(13, 46)
        Me.lblDoğru1.Name = "lblDoğru1"
        Me.lblDoğru1.Size = New System.Drawing.Size(126, 13)
        Me.lblDoğru1.TabIndex = 142
        Me.lblDoğru1.Text = "Doğru Cevap Sayısı: "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Geçen Süre:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 140
        Me.Label9.Text = "Çözülen Soru Sayısı:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 13)
        Me.Label10.TabIndex = 139
        Me.Label10.Text = "Toplam Soru Sayısı:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnKapat)
        Me.Panel1.Controls.Add(Me.btnGeriDon)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 508)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(299, 59)
        Me.Panel1.TabIndex = 151
        '
        'panelAyrintilar
        '
        Me.panelAyrintilar.Controls.Add(Me.panPuanlar)
        Me.panelAyrintilar.Controls.Add(Me.Panel2)
        Me.panelAyrintilar.Controls.Add(Me.Panel1)
        Me.panelAyrintilar.Controls.Add(Me.panDogruYanlis)
        Me.panelAyrintilar.Controls.Add(Me.panStandart)
        Me.panelAyrintilar.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelAyrintilar.Location = New System.Drawing.Point(264, 0)
        Me.panelAyrintilar.Name = "panelAyrintilar"
        Me.panelAyrintilar.Padding = New System.Windows.Forms.Padding(3)
        Me.panelAyrintilar.Size = New System.Drawing.Size(305, 570)
        Me.panelAyrintilar.TabIndex = 151
        '
        'panPuanlar
        '
        Me.panPuanlar.Controls.Add(Me.lblGeçmePuanı2)
        Me.panPuanlar.Controls.Add(Me.lblPuan)
        Me.panPuanlar.Controls.Add(Me.lblSonuç)
        Me.panPuanlar.Controls.Add(Me.lblGeçmePuanı)
        Me.panPuanlar.Controls.Add(Me.lblSonuç2)
        Me.panPuanlar.Controls.Add(Me.lblPuan2)
        Me.panPuanlar.Dock = System.Windows.Forms.DockStyle.Top
        Me.panPuanlar.Location = New System.Drawing.Point(3, 349)
        Me.panPuanlar.Name = "panPuanlar"
        Me.panPuanlar.Size = New System.Drawing.Size(299, 101)
        Me.panPuanlar.TabIndex = 153
        '
        'panDogruYanlis
        '
        Me.panDogruYanlis.Controls.Add(Me.lblKlasik1)
        Me.panDogruYanlis.Controls.Add(Me.lblKlasik)
        Me.panDogruYanlis.Controls.Add(Me.lblDoğru1)
        Me.panDogruYanlis.Controls.Add(Me.lblNet)
        Me.panDogruYanlis.Controls.Add(Me.lblYanlış1)
        Me.panDogruYanlis.Controls.Add(Me.lblNet1)
        Me.panDogruYanlis.Controls.Add(Me.lblYanlış)
        Me.panDogruYanlis.Controls.Add(Me.lblDoğru)
        Me.panDogruYanlis.Dock = System.Windows.Forms.DockStyle.Top
        Me.panDogruYanlis.Location = New System.Drawing.Point(3, 176)
        Me.panDogruYanlis.Name = "panDogruYanlis"
        Me.panDogruYanlis.Size = New System.Drawing.Size(299, 135)
        Me.panDogruYanlis.TabIndex = 152
        '
        'lblKlasik1
        '
        Me.lblKlasik1.BackColor = System.Drawing.Color.Transparent
        Me.lblKlasik1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKlasik1.Location = New System.Drawing.Point(13, 11)
        Me.lblKlasik1.Name = "lblKlasik1"
        Me.lblKlasik1.Size = New System.Drawing.Size(129, 26)
        Me.lblKlasik1.TabIndex = 148
        Me.lblKlasik1.Text = "Çözülen Klasik Soru"
        '
        'lblKlasik
        '
        Me.lblKlasik.AutoSize = True
        Me.lblKlasik.BackColor = System.Drawing.Color.Transparent
        Me.lblKlasik.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKlasik.Location = New System.Drawing.Point(154, 6)
        Me.lblKlasik.Name = "lblKlasik"
        Me.lblKlasik.Size = New System.Drawing.Size(86, 24)
        Me.lblKlasik.TabIndex = 147
        Me.lblKlasik.Text = "lblKlasik"
        '
        'panStandart
        '
        Me.panStandart.Controls.Add(Me.Label8)
        Me.panStandart.Controls.Add(Me.Label9)
        Me.panStandart.Controls.Add(Me.Label4)
        Me.panStandart.Controls.Add(Me.lblToplam)
        Me.panStandart.Controls.Add(Me.lblBoş)
        Me.panStandart.Controls.Add(Me.lblGeçenSüre)
        Me.panStandart.Controls.Add(Me.lblCozulen)
        Me.panStandart.Controls.Add(Me.Label10)
        Me.panStandart.Dock = System.Windows.Forms.DockStyle.Top
        Me.panStandart.Location = New System.Drawing.Point(3, 3)
        Me.panStandart.Name = "panStandart"
        Me.panStandart.Size = New System.Drawing.Size(299, 173)
        Me.panStandart.TabIndex = 154
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 311)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(299, 38)
        Me.Panel2.TabIndex = 155
        '
        'frmIstatistikRapor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.panelAyrintilar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIstatistikRapor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.panelAyrintilar.ResumeLayout(False)
        Me.panPuanlar.ResumeLayout(False)
        Me.panPuanlar.PerformLayout()
        Me.panDogruYanlis.ResumeLayout(False)
        Me.panDogruYanlis.PerformLayout()
        Me.panStandart.ResumeLayout(False)
        Me.panStandart.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents YazdırSoruları As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazdırCevapları As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGeriDon As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblToplam As System.Windows.Forms.Label
    Friend WithEvents lblCozulen As System.Windows.Forms.Label
    Friend WithEvents lblDoğru As System.Windows.Forms.Label
    Friend WithEvents lblGeçenSüre As System.Windows.Forms.Label
    Friend WithEvents lblYanlış As System.Windows.Forms.Label
    Friend WithEvents lblBoş As System.Windows.Forms.Label
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents lblPuan As System.Windows.Forms.Label
    Friend WithEvents lblGeçmePuanı As System.Windows.Forms.Label
    Friend WithEvents lblSonuç As System.Windows.Forms.Label
    Friend WithEvents lblSonuç2 As System.Windows.Forms.Label
    Friend WithEvents lblGeçmePuanı2 As System.Windows.Forms.Label
    Friend WithEvents lblYanlış1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNet1 As System.Windows.Forms.Label
    Friend WithEvents lblPuan2 As System.Windows.Forms.Label
    Friend WithEvents lblDoğru1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents panelAyrintilar As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panPuanlar As System.Windows.Forms.Panel
    Friend WithEvents panDogruYanlis As System.Windows.Forms.Panel
    Friend WithEvents panStandart As System.Windows.Forms.Panel
    Friend WithEvents lblKlasik1 As System.Windows.Forms.Label
    Friend WithEvents lblKlasik As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
