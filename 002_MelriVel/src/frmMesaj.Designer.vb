<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMesaj
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnTamam = New System.Windows.Forms.Button
        Me.lblMesaj = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnTamam)
        Me.Panel1.Controls.Add(Me.lblMesaj)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(701, 110)
        Me.Panel1.TabIndex = 0
        '
        'btnTamam
        '
        Me.btnTamam.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(270, 58)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(167, 23)
        Me.btnTamam.TabIndex = 1
        Me.btnTamam.TabStop = False
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = True
        '
        'lblMesaj
        '
        Me.lblMesaj.Location = New System.Drawing.Point(3, 18)
        Me.lblMesaj.Name = "lblMesaj"
        Me.lblMesaj.Size = New System.Drawing.Size(697, 19)
        Me.lblMesaj.TabIndex = 0
        Me.lblMesaj.Text = "Mesaj buraya yazılacak"
        Me.lblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMesaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTamam
        Me.ClientSize = New System.Drawing.Size(701, 110)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMesaj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmMesaj"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMesaj As System.Windows.Forms.Label
    Friend WithEvents btnTamam As System.Windows.Forms.Button
End Class
