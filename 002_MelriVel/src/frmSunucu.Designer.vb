<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSunucu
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
        Me.components = New System.ComponentModel.Container()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.panAyarlar = New System.Windows.Forms.Panel()
        Me.chkKendiBaşınaÇözsün = New System.Windows.Forms.CheckBox()
        Me.listeOgrenci = New System.Windows.Forms.DataGridView()
        Me.colBilgisayar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIPvePortNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIpNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDosya = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBilgi1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBilgi2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBilgi3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBilgi4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCozulen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDogru = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYanlis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPuan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panOrtalama = New System.Windows.Forms.Panel()
        Me.lblOrtalama = New System.Windows.Forms.Label()
        Me.tmrGeriSayım = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCevapTopla = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCevapYazdir = New System.Windows.Forms.Timer(Me.components)
        Me.tmrIstatistik = New System.Windows.Forms.Timer(Me.components)
        Me.panAyarlar.SuspendLayout()
        CType(Me.listeOgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panOrtalama.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(800, 36)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Sınıf Sunucusu"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panAyarlar
        '
        Me.panAyarlar.Controls.Add(Me.chkKendiBaşınaÇözsün)
        Me.panAyarlar.Dock = System.Windows.Forms.DockStyle.Top
        Me.panAyarlar.Location = New System.Drawing.Point(0, 36)
        Me.panAyarlar.Name = "panAyarlar"
        Me.panAyarlar.Size = New System.Drawing.Size(800, 30)
        Me.panAyarlar.TabIndex = 1
        Me.panAyarlar.Visible = False
        '
        'chkKendiBaşınaÇözsün
        '
        Me.chkKendiBaşınaÇözsün.AutoSize = True
        Me.chkKendiBaşınaÇözsün.Location = New System.Drawing.Point(12, 6)
        Me.chkKendiBaşınaÇözsün.Name = "chkKendiBaşınaÇözsün"
        Me.chkKendiBaşınaÇözsün.Size = New System.Drawing.Size(260, 17)
        Me.chkKendiBaşınaÇözsün.TabIndex = 0
        Me.chkKendiBaşınaÇözsün.Text = "Öğrenciler testi kendi başlarına başlatıp bitirsin"
        Me.chkKendiBaşınaÇözsün.UseVisualStyleBackColor = True
        '
        'listeOgrenci
        '
        Me.listeOgrenci.AllowUserToAddRows = False
        Me.listeOgrenci.AllowUserToDeleteRows = False
        Me.listeOgrenci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.listeOgrenci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.listeOgrenci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBilgisayar, Me.colIPvePortNo, Me.colIpNo, Me.colPort, Me.colDosya, Me.colBilgi1, Me.colBilgi2, Me.colBilgi3, Me.colBilgi4, Me.colCozulen, Me.colBos, Me.colDogru, Me.colYanlis, Me.colNet, Me.colPuan, Me.colSure})
        Me.listeOgrenci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listeOgrenci.Location = New System.Drawing.Point(0, 66)
        Me.listeOgrenci.MultiSelect = False
        Me.listeOgrenci.Name = "listeOgrenci"
        Me.listeOgrenci.ReadOnly = True
        Me.listeOgrenci.RowHeadersVisible = False
        Me.listeOgrenci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.listeOgrenci.Size = New System.Drawing.Size(800, 404)
        Me.listeOgrenci.TabIndex = 2
        '
        'colBilgisayar
        '
        Me.colBilgisayar.HeaderText = "Bilgisayar"
        Me.colBilgisayar.Name = "Bilgisayar"
        Me.colBilgisayar.ReadOnly = True
        '
        'colIPvePortNo
        '
        Me.colIPvePortNo.HeaderText = "IPvePortNo"
        Me.colIPvePortNo.Name = "IPvePortNo"
        Me.colIPvePortNo.ReadOnly = True
        Me.colIPvePortNo.Visible = False
        '
        'colIpNo
        '
        Me.colIpNo.HeaderText = "IP No"
        Me.colIpNo.Name = "IpNo"
        Me.colIpNo.ReadOnly = True
        '
        'colPort
        '
        Me.colPort.HeaderText = "Port"
        Me.colPort.Name = "Port"
        Me.colPort.ReadOnly = True
        '
        'colDosya
        '
        Me.colDosya.HeaderText = "Durum"
        Me.colDosya.Name = "Dosya"
        Me.colDosya.ReadOnly = True
        '
        'colBilgi1
        '
        Me.colBilgi1.HeaderText = "Bilgi 1"
        Me.colBilgi1.Name = "Bilgi1"
        Me.colBilgi1.ReadOnly = True
        Me.colBilgi1.Visible = False
        '
        'colBilgi2
        '
        Me.colBilgi2.HeaderText = "Bilgi 2"
        Me.colBilgi2.Name = "Bilgi2"
        Me.colBilgi2.ReadOnly = True
        Me.colBilgi2.Visible = False
        '
        'colBilgi3
        '
        Me.colBilgi3.HeaderText = "Bilgi 3"
        Me.colBilgi3.Name = "Bilgi3"
        Me.colBilgi3.ReadOnly = True
        Me.colBilgi3.Visible = False
        '
        'colBilgi4
        '
        Me.colBilgi4.HeaderText = "Bilgi 4"
        Me.colBilgi4.Name = "Bilgi4"
        Me.colBilgi4.ReadOnly = True
        Me.colBilgi4.Visible = False
        '
        'colCozulen
        '
        Me.colCozulen.HeaderText = "Çözülen"
        Me.colCozulen.Name = "Cozulen"
        Me.colCozulen.ReadOnly = True
        Me.colCozulen.Visible = False
        '
        'colBos
        '
        Me.colBos.HeaderText = "Boş"
        Me.colBos.Name = "Bos"
        Me.colBos.ReadOnly = True
        Me.colBos.Visible = False
        '
        'colDogru
        '
        Me.colDogru.HeaderText = "Doğru"
        Me.colDogru.Name = "Dogru"
        Me.colDogru.ReadOnly = True
        Me.colDogru.Visible = False
        '
        'colYanlis
        '
        Me.colYanlis.HeaderText = "Yanlış"
        Me.colYanlis.Name = "Yanlis"
        Me.colYanlis.ReadOnly = True
        Me.colYanlis.Visible = False
        '
        'colNet
        '
        Me.colNet.HeaderText = "Net"
        Me.colNet.Name = "Net"
        Me.colNet.ReadOnly = True
        Me.colNet.Visible = False
        '
        'colPuan
        '
        Me.colPuan.HeaderText = "Puan"
        Me.colPuan.Name = "Puan"
        Me.colPuan.ReadOnly = True
        Me.colPuan.Visible = False
        '
        'colSure
        '
        Me.colSure.HeaderText = "Süre"
        Me.colSure.Name = "Sure"
        Me.colSure.ReadOnly = True
        Me.colSure.Visible = False
        '
        'panOrtalama
        '
        Me.panOrtalama.Controls.Add(Me.lblOrtalama)
        Me.panOrtalama.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panOrtalama.Location = New System.Drawing.Point(0, 470)
        Me.panOrtalama.Name = "panOrtalama"
        Me.panOrtalama.Size = New System.Drawing.Size(800, 30)
        Me.panOrtalama.TabIndex = 3
        Me.panOrtalama.Visible = False
        '
        'lblOrtalama
        '
        Me.lblOrtalama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOrtalama.Location = New System.Drawing.Point(0, 0)
        Me.lblOrtalama.Name = "lblOrtalama"
        Me.lblOrtalama.Size = New System.Drawing.Size(800, 30)
        Me.lblOrtalama.TabIndex = 0
        Me.lblOrtalama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrGeriSayım
        '
        Me.tmrGeriSayım.Interval = 5000
        '
        'tmrCevapTopla
        '
        Me.tmrCevapTopla.Interval = 20000
        '
        'tmrCevapYazdir
        '
        Me.tmrCevapYazdir.Interval = 60000
        '
        'tmrIstatistik
        '
        Me.tmrIstatistik.Interval = 2000
        '
        'frmSunucu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.listeOgrenci)
        Me.Controls.Add(Me.panOrtalama)
        Me.Controls.Add(Me.panAyarlar)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSunucu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Sunucu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panAyarlar.ResumeLayout(False)
        Me.panAyarlar.PerformLayout()
        CType(Me.listeOgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panOrtalama.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents panAyarlar As System.Windows.Forms.Panel
    Friend WithEvents chkKendiBaşınaÇözsün As System.Windows.Forms.CheckBox
    Friend WithEvents listeOgrenci As System.Windows.Forms.DataGridView
    Friend WithEvents colBilgisayar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIPvePortNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIpNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDosya As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBilgi1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBilgi2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBilgi3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBilgi4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCozulen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDogru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYanlis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPuan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents panOrtalama As System.Windows.Forms.Panel
    Friend WithEvents lblOrtalama As System.Windows.Forms.Label
    Friend WithEvents tmrGeriSayım As System.Windows.Forms.Timer
    Friend WithEvents tmrCevapTopla As System.Windows.Forms.Timer
    Friend WithEvents tmrCevapYazdir As System.Windows.Forms.Timer
    Friend WithEvents tmrIstatistik As System.Windows.Forms.Timer
End Class
