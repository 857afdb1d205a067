<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVarsayilanSoruEklemeAyarlari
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
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.lblCevapTipi = New System.Windows.Forms.Label()
        Me.cmbSoruTipi = New System.Windows.Forms.ComboBox()
        Me.lblSecenek = New System.Windows.Forms.Label()
        Me.nmSecenek = New System.Windows.Forms.NumericUpDown()
        Me.lblZorluk = New System.Windows.Forms.Label()
        Me.ComboZorluk = New System.Windows.Forms.ComboBox()
        Me.lblSinif = New System.Windows.Forms.Label()
        Me.ComboSinif = New System.Windows.Forms.ComboBox()
        Me.lblPuan = New System.Windows.Forms.Label()
        Me.nmPuan = New System.Windows.Forms.NumericUpDown()
        Me.lblEtiket = New System.Windows.Forms.Label()
        Me.listEtiket = New System.Windows.Forms.CheckedListBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        CType(Me.nmSecenek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPuan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(384, 31)
        Me.lblBaslik.TabIndex = 20
        Me.lblBaslik.Text = "Soru Ekleme Ayarları"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCevapTipi
        '
        Me.lblCevapTipi.AutoSize = True
        Me.lblCevapTipi.Location = New System.Drawing.Point(16, 47)
        Me.lblCevapTipi.Name = "lblCevapTipi"
        Me.lblCevapTipi.Size = New System.Drawing.Size(57, 13)
        Me.lblCevapTipi.TabIndex = 21
        Me.lblCevapTipi.Text = "Cevap Tipi"
        '
        'cmbSoruTipi
        '
        Me.cmbSoruTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSoruTipi.FormattingEnabled = True
        Me.cmbSoruTipi.Items.AddRange(New Object() {"Klasik", "Doğru - Yanlış", "Çoktan Seçmeli - Tek doğru", "Çoktan Seçmeli - Çok doğru", "Kısa Cevap"})
        Me.cmbSoruTipi.Location = New System.Drawing.Point(130, 44)
        Me.cmbSoruTipi.Name = "cmbSoruTipi"
        Me.cmbSoruTipi.Size = New System.Drawing.Size(240, 21)
        Me.cmbSoruTipi.TabIndex = 0
        '
        'lblSecenek
        '
        Me.lblSecenek.AutoSize = True
        Me.lblSecenek.Location = New System.Drawing.Point(16, 75)
        Me.lblSecenek.Name = "lblSecenek"
        Me.lblSecenek.Size = New System.Drawing.Size(83, 13)
        Me.lblSecenek.TabIndex = 22
        Me.lblSecenek.Text = "Seçenek Sayısı"
        '
        'nmSecenek
        '
        Me.nmSecenek.Location = New System.Drawing.Point(130, 73)
        Me.nmSecenek.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nmSecenek.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmSecenek.Name = "nmSecenek"
        Me.nmSecenek.Size = New System.Drawing.Size(60, 20)
        Me.nmSecenek.TabIndex = 1
        Me.nmSecenek.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblZorluk
        '
        Me.lblZorluk.AutoSize = True
        Me.lblZorluk.Location = New System.Drawing.Point(16, 103)
        Me.lblZorluk.Name = "lblZorluk"
        Me.lblZorluk.Size = New System.Drawing.Size(36, 13)
        Me.lblZorluk.TabIndex = 23
        Me.lblZorluk.Text = "Zorluk"
        '
        'ComboZorluk
        '
        Me.ComboZorluk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboZorluk.FormattingEnabled = True
        Me.ComboZorluk.Items.AddRange(New Object() {"Çok Kolay", "Kolay", "Normal", "Zor", "Çok Zor"})
        Me.ComboZorluk.Location = New System.Drawing.Point(130, 100)
        Me.ComboZorluk.Name = "ComboZorluk"
        Me.ComboZorluk.Size = New System.Drawing.Size(127, 21)
        Me.ComboZorluk.TabIndex = 2
        '
        'lblSinif
        '
        Me.lblSinif.AutoSize = True
        Me.lblSinif.Location = New System.Drawing.Point(16, 131)
        Me.lblSinif.Name = "lblSinif"
        Me.lblSinif.Size = New System.Drawing.Size(30, 13)
        Me.lblSinif.TabIndex = 24
        Me.lblSinif.Text = "Sınıf"
        '
        'ComboSinif
        '
        Me.ComboSinif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSinif.FormattingEnabled = True
        Me.ComboSinif.Items.AddRange(New Object() {"1. Sınıf", "2. Sınıf", "3. Sınıf", "4. Sınıf", "5. Sınıf", "6. Sınıf", "7. Sınıf", "8. Sınıf", "9. Sınıf", "10. Sınıf", "11. Sınıf", "12. Sınıf", "13. Sınıf", "14. Sınıf", "15. Sınıf"})
        Me.ComboSinif.Location = New System.Drawing.Point(130, 128)
        Me.ComboSinif.Name = "ComboSinif"
        Me.ComboSinif.Size = New System.Drawing.Size(127, 21)
        Me.ComboSinif.TabIndex = 3
        '
        'lblPuan
        '
        Me.lblPuan.AutoSize = True
        Me.lblPuan.Location = New System.Drawing.Point(16, 159)
        Me.lblPuan.Name = "lblPuan"
        Me.lblPuan.Size = New System.Drawing.Size(82, 13)
        Me.lblPuan.TabIndex = 25
        Me.lblPuan.Text = "Varsayılan Puan"
        '
        'nmPuan
        '
        Me.nmPuan.Location = New System.Drawing.Point(130, 157)
        Me.nmPuan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmPuan.Name = "nmPuan"
        Me.nmPuan.Size = New System.Drawing.Size(60, 20)
        Me.nmPuan.TabIndex = 4
        Me.nmPuan.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblEtiket
        '
        Me.lblEtiket.AutoSize = True
        Me.lblEtiket.Location = New System.Drawing.Point(16, 187)
        Me.lblEtiket.Name = "lblEtiket"
        Me.lblEtiket.Size = New System.Drawing.Size(47, 13)
        Me.lblEtiket.TabIndex = 26
        Me.lblEtiket.Text = "Etiketler"
        '
        'listEtiket
        '
        Me.listEtiket.CheckOnClick = True
        Me.listEtiket.FormattingEnabled = True
        Me.listEtiket.Location = New System.Drawing.Point(130, 185)
        Me.listEtiket.Name = "listEtiket"
        Me.listEtiket.Size = New System.Drawing.Size(240, 109)
        Me.listEtiket.TabIndex = 5
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(130, 306)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(115, 28)
        Me.btnTamam.TabIndex = 6
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(255, 306)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(115, 28)
        Me.btnIptal.TabIndex = 7
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'frmVarsayilanSoruEklemeAyarlari
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(384, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.listEtiket)
        Me.Controls.Add(Me.lblEtiket)
        Me.Controls.Add(Me.nmPuan)
        Me.Controls.Add(Me.lblPuan)
        Me.Controls.Add(Me.ComboSinif)
        Me.Controls.Add(Me.lblSinif)
        Me.Controls.Add(Me.ComboZorluk)
        Me.Controls.Add(Me.lblZorluk)
        Me.Controls.Add(Me.nmSecenek)
        Me.Controls.Add(Me.lblSecenek)
        Me.Controls.Add(Me.cmbSoruTipi)
        Me.Controls.Add(Me.lblCevapTipi)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmVarsayilanSoruEklemeAyarlari"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Soru Ekleme Ayarları"
        CType(Me.nmSecenek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPuan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblCevapTipi As System.Windows.Forms.Label
    Friend WithEvents cmbSoruTipi As System.Windows.Forms.ComboBox
    Friend WithEvents lblSecenek As System.Windows.Forms.Label
    Friend WithEvents nmSecenek As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZorluk As System.Windows.Forms.Label
    Friend WithEvents ComboZorluk As System.Windows.Forms.ComboBox
    Friend WithEvents lblSinif As System.Windows.Forms.Label
    Friend WithEvents ComboSinif As System.Windows.Forms.ComboBox
    Friend WithEvents lblPuan As System.Windows.Forms.Label
    Friend WithEvents nmPuan As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEtiket As System.Windows.Forms.Label
    Friend WithEvents listEtiket As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
