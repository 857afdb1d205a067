<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHakkında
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHakkında))
        Me.lblAlt = New System.Windows.Forms.Label
        Me.lblTesekkur = New System.Windows.Forms.Label
        Me.lblAdSoyad = New System.Windows.Forms.Label
        Me.PicSol = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnTamam = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Version = New System.Windows.Forms.Label
        Me.lblOgrenci = New System.Windows.Forms.Label
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAlt
        '
        Me.lblAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAlt.ForeColor = System.Drawing.Color.White
        Me.lblAlt.Location = New System.Drawing.Point(245, 201)
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Size = New System.Drawing.Size(402, 40)
        Me.lblAlt.TabIndex = 13
        Me.lblAlt.Text = resources.GetString("lblAlt.Text")
        '
        'lblTesekkur
        '
        Me.lblTesekkur.ForeColor = System.Drawing.Color.White
        Me.lblTesekkur.Location = New System.Drawing.Point(236, 71)
        Me.lblTesekkur.Name = "lblTesekkur"
        Me.lblTesekkur.Size = New System.Drawing.Size(515, 87)
        Me.lblTesekkur.TabIndex = 4
        Me.lblTesekkur.Text = resources.GetString("lblTesekkur.Text")
        Me.lblTesekkur.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdSoyad
        '
        Me.lblAdSoyad.ForeColor = System.Drawing.Color.White
        Me.lblAdSoyad.Location = New System.Drawing.Point(667, 149)
        Me.lblAdSoyad.Name = "lblAdSoyad"
        Me.lblAdSoyad.Size = New System.Drawing.Size(73, 21)
        Me.lblAdSoyad.TabIndex = 124
        Me.lblAdSoyad.Text = "A. ÖRNEK"
        Me.lblAdSoyad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 6)
        Me.PicSol.Margin = New System.Windows.Forms.Padding(0)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(6, 250)
        Me.PicSol.TabIndex = 129
        Me.PicSol.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(757, 6)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(6, 250)
        Me.PictureBox6.TabIndex = 128
        Me.PictureBox6.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 256)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(763, 6)
        Me.PictureBox2.TabIndex = 130
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(763, 6)
        Me.PictureBox3.TabIndex = 131
        Me.PictureBox3.TabStop = False
        '
        'btnTamam
        '
        Me.btnTamam.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.ForeColor = System.Drawing.Color.White
        Me.btnTamam.Location = New System.Drawing.Point(653, 211)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(98, 24)
        Me.btnTamam.TabIndex = 132
        Me.btnTamam.Text = "Kapat"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(221, 238)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'Version
        '
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(306, 9)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(365, 42)
        Me.Version.TabIndex = 1
        Me.Version.Text = "LanteNix"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOgrenci
        '
        Me.lblOgrenci.AutoSize = True
        Me.lblOgrenci.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblOgrenci.ForeColor = System.Drawing.Color.White
        Me.lblOgrenci.Location = New System.Drawing.Point(306, 102)
        Me.lblOgrenci.Name = "lblOgrenci"
        Me.lblOgrenci.Size = New System.Drawing.Size(377, 20)
        Me.lblOgrenci.TabIndex = 136
        Me.lblOgrenci.Text = "Soru Bankası, Test Hazırlama ve Paylaşma Programı"
        '
        'frmHakkında
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.btnTamam
        Me.ClientSize = New System.Drawing.Size(763, 262)
        Me.Controls.Add(Me.lblOgrenci)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblAlt)
        Me.Controls.Add(Me.lblAdSoyad)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.lblTesekkur)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHakkında"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmHakkında"
        Me.TopMost = True
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAlt As System.Windows.Forms.Label
    Friend WithEvents lblTesekkur As System.Windows.Forms.Label
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdSoyad As System.Windows.Forms.Label
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents lblOgrenci As System.Windows.Forms.Label
End Class
