<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuncellemePaketiYazari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGuncellemePaketiYazari))
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PicSol = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.pic0 = New System.Windows.Forms.PictureBox()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.lblBasarili = New System.Windows.Forms.Label()
        Me.btn_tamam = New System.Windows.Forms.Button()
        Me.btnIptal2 = New System.Windows.Forms.Button()
        Me.pan2 = New System.Windows.Forms.Panel()
        Me.picSoru = New System.Windows.Forms.PictureBox()
        Me.picTamam = New System.Windows.Forms.PictureBox()
        Me.pan1 = New System.Windows.Forms.Panel()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.lblMesaj = New System.Windows.Forms.Label()
        Me.btnIptal1 = New System.Windows.Forms.Button()
        Me.btnPan1_ileri = New System.Windows.Forms.Button()
        Me.picHata = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan2.SuspendLayout()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan1.SuspendLayout()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(876, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 412)
        Me.PictureBox6.TabIndex = 163
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 5)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(5, 412)
        Me.PicSol.TabIndex = 164
        Me.PicSol.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 417)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(881, 5)
        Me.PictureBox2.TabIndex = 165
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
        Me.PictureBox7.Size = New System.Drawing.Size(881, 5)
        Me.PictureBox7.TabIndex = 166
        Me.PictureBox7.TabStop = False
        '
        'lblBaslik
        '
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(11, 11)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(258, 43)
        Me.lblBaslik.TabIndex = 167
        Me.lblBaslik.Text = "Eklediğim Soruları Kitap Sahibine Gönder"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(23, 102)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(199, 18)
        Me.progressBar1.TabIndex = 146
        Me.progressBar1.Visible = False
        '
        'pic0
        '
        Me.pic0.Image = CType(resources.GetObject("pic0.Image"), System.Drawing.Image)
        Me.pic0.Location = New System.Drawing.Point(193, 22)
        Me.pic0.Name = "pic0"
        Me.pic0.Size = New System.Drawing.Size(25, 25)
        Me.pic0.TabIndex = 136
        Me.pic0.TabStop = False
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Location = New System.Drawing.Point(20, 30)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(121, 13)
        Me.lbl0.TabIndex = 123
        Me.lbl0.Text = "Yeni Paket oluşturuluyor"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(20, 63)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(135, 13)
        Me.lbl1.TabIndex = 125
        Me.lbl1.Text = "Yeni Paket ftpye yükleniyor"
        Me.lbl1.Visible = False
        '
        'pic1
        '
        Me.pic1.Image = CType(resources.GetObject("pic1.Image"), System.Drawing.Image)
        Me.pic1.Location = New System.Drawing.Point(193, 56)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(25, 25)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic1.TabIndex = 137
        Me.pic1.TabStop = False
        Me.pic1.Visible = False
        '
        'lblBasarili
        '
        Me.lblBasarili.AutoSize = True
        Me.lblBasarili.Location = New System.Drawing.Point(55, 179)
        Me.lblBasarili.Name = "lblBasarili"
        Me.lblBasarili.Size = New System.Drawing.Size(135, 13)
        Me.lblBasarili.TabIndex = 150
        Me.lblBasarili.Text = "Sorular başarıyla gönderildi."
        Me.lblBasarili.Visible = False
        '
        'btn_tamam
        '
        Me.btn_tamam.BackColor = System.Drawing.Color.Transparent
        Me.btn_tamam.Enabled = False
        Me.btn_tamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_tamam.Location = New System.Drawing.Point(184, 314)
        Me.btn_tamam.Name = "btn_tamam"
        Me.btn_tamam.Size = New System.Drawing.Size(52, 28)
        Me.btn_tamam.TabIndex = 149
        Me.btn_tamam.Text = "Tamam"
        Me.btn_tamam.UseVisualStyleBackColor = False
        '
        'btnIptal2
        '
        Me.btnIptal2.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal2.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal2.Name = "btnIptal2"
        Me.btnIptal2.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal2.TabIndex = 151
        Me.btnIptal2.Text = "İptal"
        Me.btnIptal2.UseVisualStyleBackColor = False
        '
        'pan2
        '
        Me.pan2.Controls.Add(Me.btnIptal2)
        Me.pan2.Controls.Add(Me.btn_tamam)
        Me.pan2.Controls.Add(Me.lblBasarili)
        Me.pan2.Controls.Add(Me.pic1)
        Me.pan2.Controls.Add(Me.lbl1)
        Me.pan2.Controls.Add(Me.lbl0)
        Me.pan2.Controls.Add(Me.pic0)
        Me.pan2.Controls.Add(Me.progressBar1)
        Me.pan2.Location = New System.Drawing.Point(601, 46)
        Me.pan2.Name = "pan2"
        Me.pan2.Size = New System.Drawing.Size(244, 349)
        Me.pan2.TabIndex = 170
        '
        'picSoru
        '
        Me.picSoru.Image = CType(resources.GetObject("picSoru.Image"), System.Drawing.Image)
        Me.picSoru.Location = New System.Drawing.Point(457, 277)
        Me.picSoru.Name = "picSoru"
        Me.picSoru.Size = New System.Drawing.Size(25, 25)
        Me.picSoru.TabIndex = 173
        Me.picSoru.TabStop = False
        '
        'picTamam
        '
        Me.picTamam.Image = CType(resources.GetObject("picTamam.Image"), System.Drawing.Image)
        Me.picTamam.Location = New System.Drawing.Point(457, 235)
        Me.picTamam.Name = "picTamam"
        Me.picTamam.Size = New System.Drawing.Size(25, 25)
        Me.picTamam.TabIndex = 172
        Me.picTamam.TabStop = False
        '
        'pan1
        '
        Me.pan1.Controls.Add(Me.lbl6)
        Me.pan1.Controls.Add(Me.pic6)
        Me.pan1.Controls.Add(Me.lblMesaj)
        Me.pan1.Controls.Add(Me.btnIptal1)
        Me.pan1.Controls.Add(Me.btnPan1_ileri)
        Me.pan1.Location = New System.Drawing.Point(18, 51)
        Me.pan1.Name = "pan1"
        Me.pan1.Size = New System.Drawing.Size(244, 349)
        Me.pan1.TabIndex = 174
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Location = New System.Drawing.Point(20, 39)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(133, 13)
        Me.lbl6.TabIndex = 142
        Me.lbl6.Text = "Güncelleme Bilgileri alınıyor"
        Me.lbl6.Visible = False
        '
        'pic6
        '
        Me.pic6.Image = CType(resources.GetObject("pic6.Image"), System.Drawing.Image)
        Me.pic6.Location = New System.Drawing.Point(171, 33)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(25, 25)
        Me.pic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic6.TabIndex = 144
        Me.pic6.TabStop = False
        Me.pic6.Visible = False
        '
        'lblMesaj
        '
        Me.lblMesaj.Location = New System.Drawing.Point(8, 89)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(228, 98)
        Me.lblMesaj.TabIndex = 141
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIptal1
        '
        Me.btnIptal1.BackColor = System.Drawing.Color.Transparent
        Me.btnIptal1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal1.Location = New System.Drawing.Point(8, 314)
        Me.btnIptal1.Name = "btnIptal1"
        Me.btnIptal1.Size = New System.Drawing.Size(52, 28)
        Me.btnIptal1.TabIndex = 140
        Me.btnIptal1.Text = "İptal"
        Me.btnIptal1.UseVisualStyleBackColor = False
        '
        'btnPan1_ileri
        '
        Me.btnPan1_ileri.AccessibleDescription = ""
        Me.btnPan1_ileri.BackColor = System.Drawing.Color.Transparent
        Me.btnPan1_ileri.Enabled = False
        Me.btnPan1_ileri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPan1_ileri.Location = New System.Drawing.Point(184, 314)
        Me.btnPan1_ileri.Name = "btnPan1_ileri"
        Me.btnPan1_ileri.Size = New System.Drawing.Size(52, 28)
        Me.btnPan1_ileri.TabIndex = 139
        Me.btnPan1_ileri.Text = "İleri"
        Me.btnPan1_ileri.UseVisualStyleBackColor = False
        '
        'picHata
        '
        Me.picHata.Image = CType(resources.GetObject("picHata.Image"), System.Drawing.Image)
        Me.picHata.Location = New System.Drawing.Point(457, 318)
        Me.picHata.Name = "picHata"
        Me.picHata.Size = New System.Drawing.Size(25, 25)
        Me.picHata.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHata.TabIndex = 175
        Me.picHata.TabStop = False
        '
        'frmGuncellemePaketiYazari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 422)
        Me.Controls.Add(Me.picHata)
        Me.Controls.Add(Me.pan1)
        Me.Controls.Add(Me.picSoru)
        Me.Controls.Add(Me.picTamam)
        Me.Controls.Add(Me.pan2)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGuncellemePaketiYazari"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGuncellemePaketiYazari"
        Me.TopMost = True
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan2.ResumeLayout(False)
        Me.pan2.PerformLayout()
        CType(Me.picSoru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTamam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan1.ResumeLayout(False)
        Me.pan1.PerformLayout()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents pic0 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBasarili As System.Windows.Forms.Label
    Friend WithEvents btn_tamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal2 As System.Windows.Forms.Button
    Friend WithEvents pan2 As System.Windows.Forms.Panel
    Friend WithEvents picSoru As System.Windows.Forms.PictureBox
    Friend WithEvents picTamam As System.Windows.Forms.PictureBox
    Friend WithEvents pan1 As System.Windows.Forms.Panel
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnPan1_ileri As System.Windows.Forms.Button
    Friend WithEvents btnIptal1 As System.Windows.Forms.Button
    Friend WithEvents lbl6 As Label
    Friend WithEvents pic6 As PictureBox
    Friend WithEvents picHata As PictureBox
End Class
