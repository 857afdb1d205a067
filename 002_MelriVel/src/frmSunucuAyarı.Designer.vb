<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSunucuAyarı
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nmPort = New System.Windows.Forms.NumericUpDown()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        CType(Me.nmPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(288, 31)
        Me.lblBaslik.TabIndex = 10
        Me.lblBaslik.Text = "Sunucu Ayarları"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Sunucu Portu"
        '
        'nmPort
        '
        Me.nmPort.Location = New System.Drawing.Point(130, 50)
        Me.nmPort.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.nmPort.Minimum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.nmPort.Name = "nmPort"
        Me.nmPort.Size = New System.Drawing.Size(131, 20)
        Me.nmPort.TabIndex = 0
        Me.nmPort.Value = New Decimal(New Integer() {40000, 0, 0, 0})
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(27, 90)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(109, 28)
        Me.btnTamam.TabIndex = 1
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(142, 90)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(119, 28)
        Me.btnIptal.TabIndex = 2
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'frmSunucuAyarı
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(288, 136)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.nmPort)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSunucuAyarı"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sunucu Ayarları"
        CType(Me.nmPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nmPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
