<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOzellikKitap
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
        Me.TabTaban = New System.Windows.Forms.TabControl()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.Tab3 = New System.Windows.Forms.TabPage()
        Me.TabSifre = New System.Windows.Forms.TabPage()
        Me.TabFtp = New System.Windows.Forms.TabPage()
        Me.picEtiket = New System.Windows.Forms.PictureBox()
        Me.btnEtiketYukle = New System.Windows.Forms.Button()
        Me.btnEtiketSil = New System.Windows.Forms.Button()
        Me.PanSifre = New System.Windows.Forms.Panel()
        Me.btnSifre = New System.Windows.Forms.Button()
        Me.txtSifre = New System.Windows.Forms.TextBox()
        Me.lblKitapAdi = New System.Windows.Forms.Label()
        Me.txtKitapAdi = New System.Windows.Forms.TextBox()
        Me.lblOlusturan = New System.Windows.Forms.Label()
        Me.txtOlusturan = New System.Windows.Forms.TextBox()
        Me.lblOlusturanLink = New System.Windows.Forms.Label()
        Me.txtOlusturanLink = New System.Windows.Forms.TextBox()
        Me.lblAciklama = New System.Windows.Forms.Label()
        Me.txtAciklama = New System.Windows.Forms.TextBox()
        Me.PanelSifreDegistirme = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSifreDegistirme1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSifreDegistirme2 = New System.Windows.Forms.TextBox()
        Me.PanelSifreOkuma = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSifreOkuma1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSifreOkuma2 = New System.Windows.Forms.TextBox()
        Me.rbFtpVarsayilan = New System.Windows.Forms.RadioButton()
        Me.rbFtpOzel = New System.Windows.Forms.RadioButton()
        Me.PanelFtp = New System.Windows.Forms.GroupBox()
        Me.lblFtpKullanici = New System.Windows.Forms.Label()
        Me.txtFtpKullanici = New System.Windows.Forms.TextBox()
        Me.lblFtpSifre = New System.Windows.Forms.Label()
        Me.txtFtpSifre = New System.Windows.Forms.TextBox()
        Me.lblFtpKlasor = New System.Windows.Forms.Label()
        Me.txtFtpKlasor = New System.Windows.Forms.TextBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnÇık = New System.Windows.Forms.Button()
        CType(Me.picEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTaban.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.Tab3.SuspendLayout()
        Me.TabSifre.SuspendLayout()
        Me.TabFtp.SuspendLayout()
        Me.PanSifre.SuspendLayout()
        Me.PanelSifreDegistirme.SuspendLayout()
        Me.PanelSifreOkuma.SuspendLayout()
        Me.PanelFtp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Size = New System.Drawing.Size(484, 31)
        Me.lblBaslik.TabIndex = 1
        Me.lblBaslik.Text = "Kitap Özellikleri"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabTaban
        '
        Me.TabTaban.Name = "TabTaban"
        Me.TabTaban.Controls.Add(Me.Tab1)
        Me.TabTaban.Controls.Add(Me.Tab3)
        Me.TabTaban.Controls.Add(Me.TabSifre)
        Me.TabTaban.Controls.Add(Me.TabFtp)
        Me.TabTaban.Location = New System.Drawing.Point(12, 40)
        Me.TabTaban.Size = New System.Drawing.Size(460, 290)
        Me.TabTaban.TabIndex = 2
        '
        'Tab1
        '
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Controls.Add(Me.PanSifre)
        Me.Tab1.Controls.Add(Me.btnEtiketSil)
        Me.Tab1.Controls.Add(Me.btnEtiketYukle)
        Me.Tab1.Controls.Add(Me.picEtiket)
        Me.Tab1.Location = New System.Drawing.Point(4, 22)
        Me.Tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab1.Size = New System.Drawing.Size(452, 264)
        Me.Tab1.TabIndex = 3
        Me.Tab1.Text = "Etiket"
        Me.Tab1.UseVisualStyleBackColor = True
        '
        'Tab3
        '
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Controls.Add(Me.txtAciklama)
        Me.Tab3.Controls.Add(Me.lblAciklama)
        Me.Tab3.Controls.Add(Me.txtOlusturanLink)
        Me.Tab3.Controls.Add(Me.lblOlusturanLink)
        Me.Tab3.Controls.Add(Me.txtOlusturan)
        Me.Tab3.Controls.Add(Me.lblOlusturan)
        Me.Tab3.Controls.Add(Me.txtKitapAdi)
        Me.Tab3.Controls.Add(Me.lblKitapAdi)
        Me.Tab3.Location = New System.Drawing.Point(4, 22)
        Me.Tab3.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab3.Size = New System.Drawing.Size(452, 264)
        Me.Tab3.TabIndex = 4
        Me.Tab3.Text = "Bilgi"
        Me.Tab3.UseVisualStyleBackColor = True
        '
        'TabSifre
        '
        Me.TabSifre.Name = "TabSifre"
        Me.TabSifre.Controls.Add(Me.PanelSifreOkuma)
        Me.TabSifre.Controls.Add(Me.PanelSifreDegistirme)
        Me.TabSifre.Location = New System.Drawing.Point(4, 22)
        Me.TabSifre.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSifre.Size = New System.Drawing.Size(452, 264)
        Me.TabSifre.TabIndex = 5
        Me.TabSifre.Text = "Şifre"
        Me.TabSifre.UseVisualStyleBackColor = True
        '
        'TabFtp
        '
        Me.TabFtp.Name = "TabFtp"
        Me.TabFtp.Controls.Add(Me.PanelFtp)
        Me.TabFtp.Controls.Add(Me.rbFtpOzel)
        Me.TabFtp.Controls.Add(Me.rbFtpVarsayilan)
        Me.TabFtp.Location = New System.Drawing.Point(4, 22)
        Me.TabFtp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFtp.Size = New System.Drawing.Size(452, 264)
        Me.TabFtp.TabIndex = 6
        Me.TabFtp.Text = "Güncelleme"
        Me.TabFtp.UseVisualStyleBackColor = True
        '
        'picEtiket
        '
        Me.picEtiket.Name = "picEtiket"
        Me.picEtiket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picEtiket.Location = New System.Drawing.Point(150, 12)
        Me.picEtiket.Size = New System.Drawing.Size(200, 200)
        Me.picEtiket.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEtiket.TabIndex = 7
        Me.picEtiket.TabStop = False
        '
        'btnEtiketYukle
        '
        Me.btnEtiketYukle.Name = "btnEtiketYukle"
        Me.btnEtiketYukle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEtiketYukle.Location = New System.Drawing.Point(150, 222)
        Me.btnEtiketYukle.Size = New System.Drawing.Size(92, 24)
        Me.btnEtiketYukle.TabIndex = 8
        Me.btnEtiketYukle.Text = "Yükle"
        Me.btnEtiketYukle.UseVisualStyleBackColor = True
        '
        'btnEtiketSil
        '
        Me.btnEtiketSil.Name = "btnEtiketSil"
        Me.btnEtiketSil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEtiketSil.Location = New System.Drawing.Point(258, 222)
        Me.btnEtiketSil.Size = New System.Drawing.Size(92, 24)
        Me.btnEtiketSil.TabIndex = 9
        Me.btnEtiketSil.Text = "Sil"
        Me.btnEtiketSil.UseVisualStyleBackColor = True
        '
        'PanSifre
        '
        Me.PanSifre.Name = "PanSifre"
        Me.PanSifre.Controls.Add(Me.txtSifre)
        Me.PanSifre.Controls.Add(Me.btnSifre)
        Me.PanSifre.Location = New System.Drawing.Point(4, 190)
        Me.PanSifre.Size = New System.Drawing.Size(140, 58)
        Me.PanSifre.TabIndex = 10
        Me.PanSifre.Visible = False
        '
        'btnSifre
        '
        Me.btnSifre.Name = "btnSifre"
        Me.btnSifre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSifre.Location = New System.Drawing.Point(6, 3)
        Me.btnSifre.Size = New System.Drawing.Size(124, 22)
        Me.btnSifre.TabIndex = 11
        Me.btnSifre.Text = "Kilidi Aç"
        Me.btnSifre.UseVisualStyleBackColor = True
        '
        'txtSifre
        '
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.Location = New System.Drawing.Point(6, 31)
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre.Size = New System.Drawing.Size(124, 20)
        Me.txtSifre.TabIndex = 12
        '
        'lblKitapAdi
        '
        Me.lblKitapAdi.Name = "lblKitapAdi"
        Me.lblKitapAdi.AutoSize = True
        Me.lblKitapAdi.Location = New System.Drawing.Point(12, 19)
        Me.lblKitapAdi.Size = New System.Drawing.Size(60, 13)
        Me.lblKitapAdi.TabIndex = 13
        Me.lblKitapAdi.Text = "Kitap Adı"
        '
        'txtKitapAdi
        '
        Me.txtKitapAdi.Name = "txtKitapAdi"
        Me.txtKitapAdi.Location = New System.Drawing.Point(120, 16)
        Me.txtKitapAdi.Size = New System.Drawing.Size(316, 20)
        Me.txtKitapAdi.TabIndex = 14
        '
        'lblOlusturan
        '
        Me.lblOlusturan.Name = "lblOlusturan"
        Me.lblOlusturan.AutoSize = True
        Me.lblOlusturan.Location = New System.Drawing.Point(12, 51)
        Me.lblOlusturan.Size = New System.Drawing.Size(60, 13)
        Me.lblOlusturan.TabIndex = 15
        Me.lblOlusturan.Text = "Oluşturan"
        '
        'txtOlusturan
        '
        Me.txtOlusturan.Name = "txtOlusturan"
        Me.txtOlusturan.Location = New System.Drawing.Point(120, 48)
        Me.txtOlusturan.Size = New System.Drawing.Size(316, 20)
        Me.txtOlusturan.TabIndex = 16
        '
        'lblOlusturanLink
        '
        Me.lblOlusturanLink.Name = "lblOlusturanLink"
        Me.lblOlusturanLink.AutoSize = True
        Me.lblOlusturanLink.Location = New System.Drawing.Point(12, 83)
        Me.lblOlusturanLink.Size = New System.Drawing.Size(60, 13)
        Me.lblOlusturanLink.TabIndex = 17
        Me.lblOlusturanLink.Text = "Web Sitesi"
        '
        'txtOlusturanLink
        '
        Me.txtOlusturanLink.Name = "txtOlusturanLink"
        Me.txtOlusturanLink.Location = New System.Drawing.Point(120, 80)
        Me.txtOlusturanLink.Size = New System.Drawing.Size(316, 20)
        Me.txtOlusturanLink.TabIndex = 18
        '
        'lblAciklama
        '
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.AutoSize = True
        Me.lblAciklama.Location = New System.Drawing.Point(12, 115)
        Me.lblAciklama.Size = New System.Drawing.Size(60, 13)
        Me.lblAciklama.TabIndex = 19
        Me.lblAciklama.Text = "Açıklama"
        '
        'txtAciklama
        '
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Location = New System.Drawing.Point(120, 112)
        Me.txtAciklama.Multiline = True
        Me.txtAciklama.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAciklama.Size = New System.Drawing.Size(316, 110)
        Me.txtAciklama.TabIndex = 20
        '
        'PanelSifreDegistirme
        '
        Me.PanelSifreDegistirme.Name = "PanelSifreDegistirme"
        Me.PanelSifreDegistirme.Controls.Add(Me.txtSifreDegistirme2)
        Me.PanelSifreDegistirme.Controls.Add(Me.Label16)
        Me.PanelSifreDegistirme.Controls.Add(Me.txtSifreDegistirme1)
        Me.PanelSifreDegistirme.Controls.Add(Me.Label17)
        Me.PanelSifreDegistirme.Location = New System.Drawing.Point(12, 12)
        Me.PanelSifreDegistirme.Size = New System.Drawing.Size(424, 106)
        Me.PanelSifreDegistirme.TabIndex = 21
        Me.PanelSifreDegistirme.TabStop = False
        Me.PanelSifreDegistirme.Text = "Düzenleme Şifresi"
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 31)
        Me.Label17.Size = New System.Drawing.Size(28, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Şifre"
        '
        'txtSifreDegistirme1
        '
        Me.txtSifreDegistirme1.Name = "txtSifreDegistirme1"
        Me.txtSifreDegistirme1.Location = New System.Drawing.Point(120, 28)
        Me.txtSifreDegistirme1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreDegistirme1.Size = New System.Drawing.Size(200, 20)
        Me.txtSifreDegistirme1.TabIndex = 23
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 65)
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Şifre Tekrar"
        '
        'txtSifreDegistirme2
        '
        Me.txtSifreDegistirme2.Name = "txtSifreDegistirme2"
        Me.txtSifreDegistirme2.Location = New System.Drawing.Point(120, 62)
        Me.txtSifreDegistirme2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreDegistirme2.Size = New System.Drawing.Size(200, 20)
        Me.txtSifreDegistirme2.TabIndex = 25
        '
        'PanelSifreOkuma
        '
        Me.PanelSifreOkuma.Name = "PanelSifreOkuma"
        Me.PanelSifreOkuma.Controls.Add(Me.txtSifreOkuma2)
        Me.PanelSifreOkuma.Controls.Add(Me.Label1)
        Me.PanelSifreOkuma.Controls.Add(Me.txtSifreOkuma1)
        Me.PanelSifreOkuma.Controls.Add(Me.Label12)
        Me.PanelSifreOkuma.Location = New System.Drawing.Point(12, 130)
        Me.PanelSifreOkuma.Size = New System.Drawing.Size(424, 106)
        Me.PanelSifreOkuma.TabIndex = 26
        Me.PanelSifreOkuma.TabStop = False
        Me.PanelSifreOkuma.Text = "Okuma Şifresi"
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 31)
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Şifre"
        '
        'txtSifreOkuma1
        '
        Me.txtSifreOkuma1.Name = "txtSifreOkuma1"
        Me.txtSifreOkuma1.Location = New System.Drawing.Point(120, 28)
        Me.txtSifreOkuma1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreOkuma1.Size = New System.Drawing.Size(200, 20)
        Me.txtSifreOkuma1.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 65)
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Şifre Tekrar"
        '
        'txtSifreOkuma2
        '
        Me.txtSifreOkuma2.Name = "txtSifreOkuma2"
        Me.txtSifreOkuma2.Location = New System.Drawing.Point(120, 62)
        Me.txtSifreOkuma2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifreOkuma2.Size = New System.Drawing.Size(200, 20)
        Me.txtSifreOkuma2.TabIndex = 30
        '
        'rbFtpVarsayilan
        '
        Me.rbFtpVarsayilan.Name = "rbFtpVarsayilan"
        Me.rbFtpVarsayilan.AutoSize = True
        Me.rbFtpVarsayilan.Location = New System.Drawing.Point(16, 16)
        Me.rbFtpVarsayilan.Size = New System.Drawing.Size(200, 17)
        Me.rbFtpVarsayilan.TabIndex = 31
        Me.rbFtpVarsayilan.Text = "Programın güncelleme sunucusu"
        Me.rbFtpVarsayilan.UseVisualStyleBackColor = True
        '
        'rbFtpOzel
        '
        Me.rbFtpOzel.Name = "rbFtpOzel"
        Me.rbFtpOzel.AutoSize = True
        Me.rbFtpOzel.Location = New System.Drawing.Point(16, 42)
        Me.rbFtpOzel.Size = New System.Drawing.Size(200, 17)
        Me.rbFtpOzel.TabIndex = 32
        Me.rbFtpOzel.Text = "Kitabın kendi FTP sunucusu"
        Me.rbFtpOzel.UseVisualStyleBackColor = True
        '
        'PanelFtp
        '
        Me.PanelFtp.Name = "PanelFtp"
        Me.PanelFtp.Controls.Add(Me.txtFtpKlasor)
        Me.PanelFtp.Controls.Add(Me.lblFtpKlasor)
        Me.PanelFtp.Controls.Add(Me.txtFtpSifre)
        Me.PanelFtp.Controls.Add(Me.lblFtpSifre)
        Me.PanelFtp.Controls.Add(Me.txtFtpKullanici)
        Me.PanelFtp.Controls.Add(Me.lblFtpKullanici)
        Me.PanelFtp.Location = New System.Drawing.Point(12, 70)
        Me.PanelFtp.Size = New System.Drawing.Size(424, 120)
        Me.PanelFtp.TabIndex = 33
        Me.PanelFtp.TabStop = False
        Me.PanelFtp.Text = "FTP"
        '
        'lblFtpKullanici
        '
        Me.lblFtpKullanici.Name = "lblFtpKullanici"
        Me.lblFtpKullanici.AutoSize = True
        Me.lblFtpKullanici.Location = New System.Drawing.Point(16, 27)
        Me.lblFtpKullanici.Size = New System.Drawing.Size(50, 13)
        Me.lblFtpKullanici.TabIndex = 34
        Me.lblFtpKullanici.Text = "Kullanıcı"
        '
        'txtFtpKullanici
        '
        Me.txtFtpKullanici.Name = "txtFtpKullanici"
        Me.txtFtpKullanici.Location = New System.Drawing.Point(120, 24)
        Me.txtFtpKullanici.Size = New System.Drawing.Size(280, 20)
        Me.txtFtpKullanici.TabIndex = 35
        '
        'lblFtpSifre
        '
        Me.lblFtpSifre.Name = "lblFtpSifre"
        Me.lblFtpSifre.AutoSize = True
        Me.lblFtpSifre.Location = New System.Drawing.Point(16, 57)
        Me.lblFtpSifre.Size = New System.Drawing.Size(50, 13)
        Me.lblFtpSifre.TabIndex = 36
        Me.lblFtpSifre.Text = "Şifre"
        '
        'txtFtpSifre
        '
        Me.txtFtpSifre.Name = "txtFtpSifre"
        Me.txtFtpSifre.Location = New System.Drawing.Point(120, 54)
        Me.txtFtpSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtFtpSifre.Size = New System.Drawing.Size(280, 20)
        Me.txtFtpSifre.TabIndex = 37
        '
        'lblFtpKlasor
        '
        Me.lblFtpKlasor.Name = "lblFtpKlasor"
        Me.lblFtpKlasor.AutoSize = True
        Me.lblFtpKlasor.Location = New System.Drawing.Point(16, 87)
        Me.lblFtpKlasor.Size = New System.Drawing.Size(50, 13)
        Me.lblFtpKlasor.TabIndex = 38
        Me.lblFtpKlasor.Text = "Klasör"
        '
        'txtFtpKlasor
        '
        Me.txtFtpKlasor.Name = "txtFtpKlasor"
        Me.txtFtpKlasor.Location = New System.Drawing.Point(120, 84)
        Me.txtFtpKlasor.Size = New System.Drawing.Size(280, 20)
        Me.txtFtpKlasor.TabIndex = 39
        '
        'btnTamam
        '
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(248, 340)
        Me.btnTamam.Size = New System.Drawing.Size(109, 28)
        Me.btnTamam.TabIndex = 40
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnÇık
        '
        Me.btnÇık.Name = "btnÇık"
        Me.btnÇık.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnÇık.Location = New System.Drawing.Point(363, 340)
        Me.btnÇık.Size = New System.Drawing.Size(109, 28)
        Me.btnÇık.TabIndex = 41
        Me.btnÇık.Text = "İptal"
        Me.btnÇık.UseVisualStyleBackColor = False
        '
        'frmOzellikKitap
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnÇık
        Me.ClientSize = New System.Drawing.Size(484, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnÇık)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.TabTaban)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmOzellikKitap"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kitap Özellikleri"
        CType(Me.picEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFtp.ResumeLayout(False)
        Me.PanelFtp.PerformLayout()
        Me.PanelSifreOkuma.ResumeLayout(False)
        Me.PanelSifreOkuma.PerformLayout()
        Me.PanelSifreDegistirme.ResumeLayout(False)
        Me.PanelSifreDegistirme.PerformLayout()
        Me.PanSifre.ResumeLayout(False)
        Me.PanSifre.PerformLayout()
        Me.TabFtp.ResumeLayout(False)
        Me.TabFtp.PerformLayout()
        Me.TabSifre.ResumeLayout(False)
        Me.Tab3.ResumeLayout(False)
        Me.Tab3.PerformLayout()
        Me.Tab1.ResumeLayout(False)
        Me.TabTaban.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents TabTaban As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab3 As System.Windows.Forms.TabPage
    Friend WithEvents TabSifre As System.Windows.Forms.TabPage
    Friend WithEvents TabFtp As System.Windows.Forms.TabPage
    Friend WithEvents picEtiket As System.Windows.Forms.PictureBox
    Friend WithEvents btnEtiketYukle As System.Windows.Forms.Button
    Friend WithEvents btnEtiketSil As System.Windows.Forms.Button
    Friend WithEvents PanSifre As System.Windows.Forms.Panel
    Friend WithEvents btnSifre As System.Windows.Forms.Button
    Friend WithEvents txtSifre As System.Windows.Forms.TextBox
    Friend WithEvents lblKitapAdi As System.Windows.Forms.Label
    Friend WithEvents txtKitapAdi As System.Windows.Forms.TextBox
    Friend WithEvents lblOlusturan As System.Windows.Forms.Label
    Friend WithEvents txtOlusturan As System.Windows.Forms.TextBox
    Friend WithEvents lblOlusturanLink As System.Windows.Forms.Label
    Friend WithEvents txtOlusturanLink As System.Windows.Forms.TextBox
    Friend WithEvents lblAciklama As System.Windows.Forms.Label
    Friend WithEvents txtAciklama As System.Windows.Forms.TextBox
    Friend WithEvents PanelSifreDegistirme As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSifreDegistirme1 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSifreDegistirme2 As System.Windows.Forms.TextBox
    Friend WithEvents PanelSifreOkuma As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSifreOkuma1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSifreOkuma2 As System.Windows.Forms.TextBox
    Friend WithEvents rbFtpVarsayilan As System.Windows.Forms.RadioButton
    Friend WithEvents rbFtpOzel As System.Windows.Forms.RadioButton
    Friend WithEvents PanelFtp As System.Windows.Forms.GroupBox
    Friend WithEvents lblFtpKullanici As System.Windows.Forms.Label
    Friend WithEvents txtFtpKullanici As System.Windows.Forms.TextBox
    Friend WithEvents lblFtpSifre As System.Windows.Forms.Label
    Friend WithEvents txtFtpSifre As System.Windows.Forms.TextBox
    Friend WithEvents lblFtpKlasor As System.Windows.Forms.Label
    Friend WithEvents txtFtpKlasor As System.Windows.Forms.TextBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnÇık As System.Windows.Forms.Button
End Class
