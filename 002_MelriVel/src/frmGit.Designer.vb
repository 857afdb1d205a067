<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGit))
        Me.rbSoru = New System.Windows.Forms.RadioButton()
        Me.rbSayfa = New System.Windows.Forms.RadioButton()
        Me.txtGit = New System.Windows.Forms.TextBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PicSol = New System.Windows.Forms.PictureBox()
        Me.PicAlt = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.btnGit = New System.Windows.Forms.Button()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbSoru
        '
        Me.rbSoru.AutoSize = True
        Me.rbSoru.Location = New System.Drawing.Point(27, 78)
        Me.rbSoru.Name = "rbSoru"
        Me.rbSoru.Size = New System.Drawing.Size(47, 17)
        Me.rbSoru.TabIndex = 0
        Me.rbSoru.Text = "Soru"
        Me.rbSoru.UseVisualStyleBackColor = True
        '
        'rbSayfa
        '
        Me.rbSayfa.AutoSize = True
        Me.rbSayfa.Location = New System.Drawing.Point(27, 55)
        Me.rbSayfa.Name = "rbSayfa"
        Me.rbSayfa.Size = New System.Drawing.Size(52, 17)
        Me.rbSayfa.TabIndex = 1
        Me.rbSayfa.Text = "Sayfa"
        Me.rbSayfa.UseVisualStyleBackColor = True
        '
        'txtGit
        '
        Me.txtGit.Location = New System.Drawing.Point(85, 65)
        Me.txtGit.Name = "txtGit"
        Me.txtGit.Size = New System.Drawing.Size(176, 20)
        Me.txtGit.TabIndex = 2
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(12, 12)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(264, 31)
        Me.lblBaslik.TabIndex = 128
        Me.lblBaslik.Text = "Sayfa veya Soruya Git"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(276, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(12, 136)
        Me.PictureBox6.TabIndex = 125
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 12)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(12, 136)
        Me.PicSol.TabIndex = 126
        Me.PicSol.TabStop = False
        '
        'PicAlt
        '
        Me.PicAlt.BackgroundImage = CType(resources.GetObject("PicAlt.BackgroundImage"), System.Drawing.Image)
        Me.PicAlt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicAlt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PicAlt.Location = New System.Drawing.Point(0, 148)
        Me.PicAlt.Name = "PicAlt"
        Me.PicAlt.Size = New System.Drawing.Size(288, 12)
        Me.PicAlt.TabIndex = 124
        Me.PicAlt.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(288, 12)
        Me.PictureBox3.TabIndex = 127
        Me.PictureBox3.TabStop = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(142, 112)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(119, 28)
        Me.btnIptal.TabIndex = 130
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'btnGit
        '
        Me.btnGit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGit.Location = New System.Drawing.Point(27, 112)
        Me.btnGit.Name = "btnGit"
        Me.btnGit.Size = New System.Drawing.Size(109, 28)
        Me.btnGit.TabIndex = 129
        Me.btnGit.Text = "Git"
        Me.btnGit.UseVisualStyleBackColor = False
        '
        'frmGit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnGit)
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PicAlt)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.txtGit)
        Me.Controls.Add(Me.rbSayfa)
        Me.Controls.Add(Me.rbSoru)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmGit"
        Me.TopMost = True
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbSoru As System.Windows.Forms.RadioButton
    Friend WithEvents rbSayfa As System.Windows.Forms.RadioButton
    Friend WithEvents txtGit As System.Windows.Forms.TextBox
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PicAlt As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents btnGit As System.Windows.Forms.Button
End Class
