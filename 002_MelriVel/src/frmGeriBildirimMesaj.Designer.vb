<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeriBildirimMesaj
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeriBildirimMesaj))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Pic = New System.Windows.Forms.PictureBox
        Me.tmrSureSiniri = New System.Windows.Forms.Timer(Me.components)
        Me.picYanlis = New System.Windows.Forms.PictureBox
        Me.picDogru = New System.Windows.Forms.PictureBox
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYanlis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDogru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 43)
        Me.Label1.TabIndex = 62
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic
        '
        Me.Pic.Location = New System.Drawing.Point(82, 12)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(70, 70)
        Me.Pic.TabIndex = 63
        Me.Pic.TabStop = False
        '
        'tmrSureSiniri
        '
        Me.tmrSureSiniri.Enabled = True
        Me.tmrSureSiniri.Interval = 750
        '
        'picYanlis
        '
        Me.picYanlis.Image = CType(resources.GetObject("picYanlis.Image"), System.Drawing.Image)
        Me.picYanlis.Location = New System.Drawing.Point(462, 93)
        Me.picYanlis.Name = "picYanlis"
        Me.picYanlis.Size = New System.Drawing.Size(70, 70)
        Me.picYanlis.TabIndex = 123
        Me.picYanlis.TabStop = False
        '
        'picDogru
        '
        Me.picDogru.Image = CType(resources.GetObject("picDogru.Image"), System.Drawing.Image)
        Me.picDogru.Location = New System.Drawing.Point(558, 93)
        Me.picDogru.Name = "picDogru"
        Me.picDogru.Size = New System.Drawing.Size(67, 69)
        Me.picDogru.TabIndex = 124
        Me.picDogru.TabStop = False
        '
        'frmGeriBildirimMesaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 148)
        Me.Controls.Add(Me.picDogru)
        Me.Controls.Add(Me.picYanlis)
        Me.Controls.Add(Me.Pic)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGeriBildirimMesaj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYanlis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDogru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents tmrSureSiniri As System.Windows.Forms.Timer
    Friend WithEvents picYanlis As System.Windows.Forms.PictureBox
    Friend WithEvents picDogru As System.Windows.Forms.PictureBox
End Class
