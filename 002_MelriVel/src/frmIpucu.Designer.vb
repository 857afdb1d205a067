<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIpucu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIpucu))
        Me.txtNot = New System.Windows.Forms.TextBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnÇık = New System.Windows.Forms.Button()
        Me.PicAlt = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PicSol = New System.Windows.Forms.PictureBox()
        Me.btnSil = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblBaslik = New System.Windows.Forms.Label()
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNot
        '
        Me.txtNot.Location = New System.Drawing.Point(18, 46)
        Me.txtNot.Multiline = True
        Me.txtNot.Name = "txtNot"
        Me.txtNot.Size = New System.Drawing.Size(392, 243)
        Me.txtNot.TabIndex = 0
        '
        'btnTamam
        '
        Me.btnTamam.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(18, 295)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(91, 32)
        Me.btnTamam.TabIndex = 39
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'btnÇık
        '
        Me.btnÇık.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnÇık.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnÇık.Location = New System.Drawing.Point(315, 295)
        Me.btnÇık.Name = "btnÇık"
        Me.btnÇık.Size = New System.Drawing.Size(95, 32)
        Me.btnÇık.TabIndex = 38
        Me.btnÇık.Text = "İptal"
        Me.btnÇık.UseVisualStyleBackColor = True
        '
        'PicAlt
        '
        Me.PicAlt.BackgroundImage = CType(resources.GetObject("PicAlt.BackgroundImage"), System.Drawing.Image)
        Me.PicAlt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicAlt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PicAlt.Location = New System.Drawing.Point(0, 334)
        Me.PicAlt.Name = "PicAlt"
        Me.PicAlt.Size = New System.Drawing.Size(428, 12)
        Me.PicAlt.TabIndex = 46
        Me.PicAlt.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox6.Location = New System.Drawing.Point(416, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(12, 322)
        Me.PictureBox6.TabIndex = 47
        Me.PictureBox6.TabStop = False
        '
        'PicSol
        '
        Me.PicSol.BackgroundImage = CType(resources.GetObject("PicSol.BackgroundImage"), System.Drawing.Image)
        Me.PicSol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicSol.Location = New System.Drawing.Point(0, 12)
        Me.PicSol.Name = "PicSol"
        Me.PicSol.Size = New System.Drawing.Size(12, 322)
        Me.PicSol.TabIndex = 48
        Me.PicSol.TabStop = False
        '
        'btnSil
        '
        Me.btnSil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSil.Location = New System.Drawing.Point(163, 295)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(91, 32)
        Me.btnSil.TabIndex = 50
        Me.btnSil.Text = "Sil"
        Me.btnSil.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(428, 12)
        Me.PictureBox3.TabIndex = 122
        Me.PictureBox3.TabStop = False
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(12, 12)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(404, 31)
        Me.lblBaslik.TabIndex = 123
        Me.lblBaslik.Text = "İPUCU"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmIpucu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnÇık
        Me.ClientSize = New System.Drawing.Size(428, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBaslik)
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PicSol)
        Me.Controls.Add(Me.txtNot)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.btnÇık)
        Me.Controls.Add(Me.PicAlt)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIpucu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmNotDefteri"
        Me.TopMost = True
        CType(Me.PicAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNot As System.Windows.Forms.TextBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnÇık As System.Windows.Forms.Button
    Friend WithEvents PicAlt As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSol As System.Windows.Forms.PictureBox
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
End Class
