<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPdfDocKitaptanSoruAl2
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
        Me.lblDosya = New System.Windows.Forms.Label()
        Me.grpSorular = New System.Windows.Forms.GroupBox()
        Me.lblSayfa = New System.Windows.Forms.Label()
        Me.nmSayfaBas = New System.Windows.Forms.NumericUpDown()
        Me.nmSayfaSon = New System.Windows.Forms.NumericUpDown()
        Me.lblSoruNo = New System.Windows.Forms.Label()
        Me.nmSoruBas = New System.Windows.Forms.NumericUpDown()
        Me.nmSoruSon = New System.Windows.Forms.NumericUpDown()
        Me.lblNumaraSonEk = New System.Windows.Forms.Label()
        Me.cmbNumaraSonEk = New System.Windows.Forms.ComboBox()
        Me.grpSecenek = New System.Windows.Forms.GroupBox()
        Me.lblSecenekSayisi = New System.Windows.Forms.Label()
        Me.nmSecenekSayisi = New System.Windows.Forms.NumericUpDown()
        Me.lblSecenekStili = New System.Windows.Forms.Label()
        Me.cmbSecenekStili = New System.Windows.Forms.ComboBox()
        Me.lblSecenekSonEk = New System.Windows.Forms.Label()
        Me.cmbSecenekSonEk = New System.Windows.Forms.ComboBox()
        Me.grpEkleme = New System.Windows.Forms.GroupBox()
        Me.rbElle = New System.Windows.Forms.RadioButton()
        Me.rbOtomatik = New System.Windows.Forms.RadioButton()
        Me.grpCevap = New System.Windows.Forms.GroupBox()
        Me.chkCevap = New System.Windows.Forms.CheckBox()
        Me.lblCevapSayfa = New System.Windows.Forms.Label()
        Me.nmCevapBas = New System.Windows.Forms.NumericUpDown()
        Me.nmCevapSon = New System.Windows.Forms.NumericUpDown()
        Me.btnCevapOku = New System.Windows.Forms.Button()
        Me.TempCevap = New System.Windows.Forms.TextBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        CType(Me.nmSayfaBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSayfaSon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSoruBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSoruSon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmSecenekSayisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCevapBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCevapSon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSorular.SuspendLayout()
        Me.grpSecenek.SuspendLayout()
        Me.grpEkleme.SuspendLayout()
        Me.grpCevap.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(464, 31)
        Me.lblBaslik.TabIndex = 100
        Me.lblBaslik.Text = "Belgeden Soru Al"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDosya
        '
        Me.lblDosya.AutoEllipsis = True
        Me.lblDosya.Location = New System.Drawing.Point(12, 38)
        Me.lblDosya.Name = "lblDosya"
        Me.lblDosya.Size = New System.Drawing.Size(440, 18)
        Me.lblDosya.TabIndex = 101
        '
        'grpSorular
        '
        Me.grpSorular.Controls.Add(Me.cmbNumaraSonEk)
        Me.grpSorular.Controls.Add(Me.lblNumaraSonEk)
        Me.grpSorular.Controls.Add(Me.nmSoruSon)
        Me.grpSorular.Controls.Add(Me.nmSoruBas)
        Me.grpSorular.Controls.Add(Me.lblSoruNo)
        Me.grpSorular.Controls.Add(Me.nmSayfaSon)
        Me.grpSorular.Controls.Add(Me.nmSayfaBas)
        Me.grpSorular.Controls.Add(Me.lblSayfa)
        Me.grpSorular.Location = New System.Drawing.Point(12, 60)
        Me.grpSorular.Name = "grpSorular"
        Me.grpSorular.Size = New System.Drawing.Size(440, 100)
        Me.grpSorular.TabIndex = 2
        Me.grpSorular.TabStop = False
        Me.grpSorular.Text = "Sorular"
        '
        'lblSayfa
        '
        Me.lblSayfa.AutoSize = True
        Me.lblSayfa.Location = New System.Drawing.Point(12, 24)
        Me.lblSayfa.Name = "lblSayfa"
        Me.lblSayfa.TabIndex = 103
        Me.lblSayfa.Text = "Sayfalar"
        '
        'nmSayfaBas
        '
        Me.nmSayfaBas.Location = New System.Drawing.Point(160, 22)
        Me.nmSayfaBas.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmSayfaBas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmSayfaBas.Name = "nmSayfaBas"
        Me.nmSayfaBas.Size = New System.Drawing.Size(70, 20)
        Me.nmSayfaBas.TabIndex = 4
        Me.nmSayfaBas.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmSayfaSon
        '
        Me.nmSayfaSon.Location = New System.Drawing.Point(250, 22)
        Me.nmSayfaSon.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmSayfaSon.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmSayfaSon.Name = "nmSayfaSon"
        Me.nmSayfaSon.Size = New System.Drawing.Size(70, 20)
        Me.nmSayfaSon.TabIndex = 5
        Me.nmSayfaSon.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSoruNo
        '
        Me.lblSoruNo.AutoSize = True
        Me.lblSoruNo.Location = New System.Drawing.Point(12, 50)
        Me.lblSoruNo.Name = "lblSoruNo"
        Me.lblSoruNo.TabIndex = 106
        Me.lblSoruNo.Text = "Soru Numaraları"
        '
        'nmSoruBas
        '
        Me.nmSoruBas.Location = New System.Drawing.Point(160, 48)
        Me.nmSoruBas.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmSoruBas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmSoruBas.Name = "nmSoruBas"
        Me.nmSoruBas.Size = New System.Drawing.Size(70, 20)
        Me.nmSoruBas.TabIndex = 7
        Me.nmSoruBas.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmSoruSon
        '
        Me.nmSoruSon.Location = New System.Drawing.Point(250, 48)
        Me.nmSoruSon.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmSoruSon.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmSoruSon.Name = "nmSoruSon"
        Me.nmSoruSon.Size = New System.Drawing.Size(70, 20)
        Me.nmSoruSon.TabIndex = 8
        Me.nmSoruSon.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lblNumaraSonEk
        '
        Me.lblNumaraSonEk.AutoSize = True
        Me.lblNumaraSonEk.Location = New System.Drawing.Point(12, 76)
        Me.lblNumaraSonEk.Name = "lblNumaraSonEk"
        Me.lblNumaraSonEk.TabIndex = 109
        Me.lblNumaraSonEk.Text = "Numaradan sonraki işaret"
        '
        'cmbNumaraSonEk
        '
        Me.cmbNumaraSonEk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumaraSonEk.Items.AddRange(New Object() {".", ")", "-"})
        Me.cmbNumaraSonEk.Location = New System.Drawing.Point(160, 73)
        Me.cmbNumaraSonEk.Name = "cmbNumaraSonEk"
        Me.cmbNumaraSonEk.Size = New System.Drawing.Size(70, 21)
        Me.cmbNumaraSonEk.TabIndex = 10
        '
        'grpSecenek
        '
        Me.grpSecenek.Controls.Add(Me.cmbSecenekSonEk)
        Me.grpSecenek.Controls.Add(Me.lblSecenekSonEk)
        Me.grpSecenek.Controls.Add(Me.cmbSecenekStili)
        Me.grpSecenek.Controls.Add(Me.lblSecenekStili)
        Me.grpSecenek.Controls.Add(Me.nmSecenekSayisi)
        Me.grpSecenek.Controls.Add(Me.lblSecenekSayisi)
        Me.grpSecenek.Location = New System.Drawing.Point(12, 166)
        Me.grpSecenek.Name = "grpSecenek"
        Me.grpSecenek.Size = New System.Drawing.Size(440, 100)
        Me.grpSecenek.TabIndex = 11
        Me.grpSecenek.TabStop = False
        Me.grpSecenek.Text = "Seçenekler"
        '
        'lblSecenekSayisi
        '
        Me.lblSecenekSayisi.AutoSize = True
        Me.lblSecenekSayisi.Location = New System.Drawing.Point(12, 24)
        Me.lblSecenekSayisi.Name = "lblSecenekSayisi"
        Me.lblSecenekSayisi.TabIndex = 112
        Me.lblSecenekSayisi.Text = "Seçenek Sayısı"
        '
        'nmSecenekSayisi
        '
        Me.nmSecenekSayisi.Location = New System.Drawing.Point(160, 22)
        Me.nmSecenekSayisi.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.nmSecenekSayisi.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nmSecenekSayisi.Name = "nmSecenekSayisi"
        Me.nmSecenekSayisi.Size = New System.Drawing.Size(70, 20)
        Me.nmSecenekSayisi.TabIndex = 13
        Me.nmSecenekSayisi.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblSecenekStili
        '
        Me.lblSecenekStili.AutoSize = True
        Me.lblSecenekStili.Location = New System.Drawing.Point(12, 50)
        Me.lblSecenekStili.Name = "lblSecenekStili"
        Me.lblSecenekStili.TabIndex = 114
        Me.lblSecenekStili.Text = "Seçenek Harfleri"
        '
        'cmbSecenekStili
        '
        Me.cmbSecenekStili.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecenekStili.Items.AddRange(New Object() {"A B C D ...", "a b c d ..."})
        Me.cmbSecenekStili.Location = New System.Drawing.Point(160, 47)
        Me.cmbSecenekStili.Name = "cmbSecenekStili"
        Me.cmbSecenekStili.Size = New System.Drawing.Size(120, 21)
        Me.cmbSecenekStili.TabIndex = 15
        '
        'lblSecenekSonEk
        '
        Me.lblSecenekSonEk.AutoSize = True
        Me.lblSecenekSonEk.Location = New System.Drawing.Point(12, 76)
        Me.lblSecenekSonEk.Name = "lblSecenekSonEk"
        Me.lblSecenekSonEk.TabIndex = 116
        Me.lblSecenekSonEk.Text = "Harften sonraki işaret"
        '
        'cmbSecenekSonEk
        '
        Me.cmbSecenekSonEk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecenekSonEk.Items.AddRange(New Object() {")", ".", "-"})
        Me.cmbSecenekSonEk.Location = New System.Drawing.Point(160, 73)
        Me.cmbSecenekSonEk.Name = "cmbSecenekSonEk"
        Me.cmbSecenekSonEk.Size = New System.Drawing.Size(70, 21)
        Me.cmbSecenekSonEk.TabIndex = 17
        '
        'grpEkleme
        '
        Me.grpEkleme.Controls.Add(Me.rbOtomatik)
        Me.grpEkleme.Controls.Add(Me.rbElle)
        Me.grpEkleme.Location = New System.Drawing.Point(12, 272)
        Me.grpEkleme.Name = "grpEkleme"
        Me.grpEkleme.Size = New System.Drawing.Size(440, 48)
        Me.grpEkleme.TabIndex = 18
        Me.grpEkleme.TabStop = False
        Me.grpEkleme.Text = "Ekleme Şekli"
        '
        'rbElle
        '
        Me.rbElle.AutoSize = True
        Me.rbElle.Checked = True
        Me.rbElle.Location = New System.Drawing.Point(12, 20)
        Me.rbElle.Name = "rbElle"
        Me.rbElle.TabIndex = 19
        Me.rbElle.Text = "Her soruyu göstererek (elle)"
        Me.rbElle.UseVisualStyleBackColor = True
        '
        'rbOtomatik
        '
        Me.rbOtomatik.AutoSize = True
        Me.rbOtomatik.Location = New System.Drawing.Point(240, 20)
        Me.rbOtomatik.Name = "rbOtomatik"
        Me.rbOtomatik.TabIndex = 20
        Me.rbOtomatik.Text = "Otomatik"
        Me.rbOtomatik.UseVisualStyleBackColor = True
        '
        'grpCevap
        '
        Me.grpCevap.Controls.Add(Me.TempCevap)
        Me.grpCevap.Controls.Add(Me.btnCevapOku)
        Me.grpCevap.Controls.Add(Me.nmCevapSon)
        Me.grpCevap.Controls.Add(Me.nmCevapBas)
        Me.grpCevap.Controls.Add(Me.lblCevapSayfa)
        Me.grpCevap.Controls.Add(Me.chkCevap)
        Me.grpCevap.Location = New System.Drawing.Point(12, 326)
        Me.grpCevap.Name = "grpCevap"
        Me.grpCevap.Size = New System.Drawing.Size(440, 170)
        Me.grpCevap.TabIndex = 21
        Me.grpCevap.TabStop = False
        Me.grpCevap.Text = "Cevap Anahtarı"
        '
        'chkCevap
        '
        Me.chkCevap.AutoSize = True
        Me.chkCevap.Location = New System.Drawing.Point(12, 20)
        Me.chkCevap.Name = "chkCevap"
        Me.chkCevap.TabIndex = 22
        Me.chkCevap.Text = "Cevap anahtarı var"
        Me.chkCevap.UseVisualStyleBackColor = True
        '
        'lblCevapSayfa
        '
        Me.lblCevapSayfa.AutoSize = True
        Me.lblCevapSayfa.Location = New System.Drawing.Point(12, 46)
        Me.lblCevapSayfa.Name = "lblCevapSayfa"
        Me.lblCevapSayfa.TabIndex = 123
        Me.lblCevapSayfa.Text = "Cevap sayfaları"
        '
        'nmCevapBas
        '
        Me.nmCevapBas.Location = New System.Drawing.Point(160, 44)
        Me.nmCevapBas.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmCevapBas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmCevapBas.Name = "nmCevapBas"
        Me.nmCevapBas.Size = New System.Drawing.Size(70, 20)
        Me.nmCevapBas.TabIndex = 24
        Me.nmCevapBas.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nmCevapSon
        '
        Me.nmCevapSon.Location = New System.Drawing.Point(250, 44)
        Me.nmCevapSon.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nmCevapSon.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmCevapSon.Name = "nmCevapSon"
        Me.nmCevapSon.Size = New System.Drawing.Size(70, 20)
        Me.nmCevapSon.TabIndex = 25
        Me.nmCevapSon.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCevapOku
        '
        Me.btnCevapOku.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCevapOku.Location = New System.Drawing.Point(330, 40)
        Me.btnCevapOku.Name = "btnCevapOku"
        Me.btnCevapOku.Size = New System.Drawing.Size(98, 28)
        Me.btnCevapOku.TabIndex = 26
        Me.btnCevapOku.Text = "Sayfalardan Oku"
        Me.btnCevapOku.UseVisualStyleBackColor = False
        '
        'TempCevap
        '
        Me.TempCevap.Location = New System.Drawing.Point(12, 74)
        Me.TempCevap.Multiline = True
        Me.TempCevap.Name = "TempCevap"
        Me.TempCevap.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TempCevap.Size = New System.Drawing.Size(416, 86)
        Me.TempCevap.TabIndex = 27
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(228, 506)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(109, 28)
        Me.btnTamam.TabIndex = 28
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(343, 506)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(109, 28)
        Me.btnIptal.TabIndex = 29
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'frmPdfDocKitaptanSoruAl2
        '
        Me.AcceptButton = Me.btnTamam
        Me.CancelButton = Me.btnIptal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 546)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.grpCevap)
        Me.Controls.Add(Me.grpEkleme)
        Me.Controls.Add(Me.grpSecenek)
        Me.Controls.Add(Me.grpSorular)
        Me.Controls.Add(Me.lblDosya)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Belgeden Soru Al"
        Me.Name = "frmPdfDocKitaptanSoruAl2"
        CType(Me.nmSayfaBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSayfaSon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSoruBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSoruSon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmSecenekSayisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCevapBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCevapSon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCevap.ResumeLayout(False)
        Me.grpCevap.PerformLayout()
        Me.grpEkleme.ResumeLayout(False)
        Me.grpEkleme.PerformLayout()
        Me.grpSecenek.ResumeLayout(False)
        Me.grpSecenek.PerformLayout()
        Me.grpSorular.ResumeLayout(False)
        Me.grpSorular.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblDosya As System.Windows.Forms.Label
    Friend WithEvents grpSorular As System.Windows.Forms.GroupBox
    Friend WithEvents lblSayfa As System.Windows.Forms.Label
    Friend WithEvents nmSayfaBas As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmSayfaSon As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSoruNo As System.Windows.Forms.Label
    Friend WithEvents nmSoruBas As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmSoruSon As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNumaraSonEk As System.Windows.Forms.Label
    Friend WithEvents cmbNumaraSonEk As System.Windows.Forms.ComboBox
    Friend WithEvents grpSecenek As System.Windows.Forms.GroupBox
    Friend WithEvents lblSecenekSayisi As System.Windows.Forms.Label
    Friend WithEvents nmSecenekSayisi As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSecenekStili As System.Windows.Forms.Label
    Friend WithEvents cmbSecenekStili As System.Windows.Forms.ComboBox
    Friend WithEvents lblSecenekSonEk As System.Windows.Forms.Label
    Friend WithEvents cmbSecenekSonEk As System.Windows.Forms.ComboBox
    Friend WithEvents grpEkleme As System.Windows.Forms.GroupBox
    Friend WithEvents rbElle As System.Windows.Forms.RadioButton
    Friend WithEvents rbOtomatik As System.Windows.Forms.RadioButton
    Friend WithEvents grpCevap As System.Windows.Forms.GroupBox
    Friend WithEvents chkCevap As System.Windows.Forms.CheckBox
    Friend WithEvents lblCevapSayfa As System.Windows.Forms.Label
    Friend WithEvents nmCevapBas As System.Windows.Forms.NumericUpDown
    Friend WithEvents nmCevapSon As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCevapOku As System.Windows.Forms.Button
    Friend WithEvents TempCevap As System.Windows.Forms.TextBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
