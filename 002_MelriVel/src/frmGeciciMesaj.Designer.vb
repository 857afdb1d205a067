<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeçiciMesaj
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
        Me.components = New System.ComponentModel.Container()
        Me.LblMesaj = New System.Windows.Forms.Label()
        Me.tmrSureSiniri = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblMesaj
        '
        Me.LblMesaj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMesaj.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblMesaj.ForeColor = System.Drawing.Color.White
        Me.LblMesaj.Location = New System.Drawing.Point(12, 9)
        Me.LblMesaj.Name = "LblMesaj"
        Me.LblMesaj.Size = New System.Drawing.Size(429, 125)
        Me.LblMesaj.TabIndex = 0
        Me.LblMesaj.Text = "Geçici Mesaj buraya yazılacak"
        Me.LblMesaj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmGeçiciMesaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(453, 142)
        Me.Controls.Add(Me.LblMesaj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGeçiciMesaj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmGeçiciMesaj"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMesaj As System.Windows.Forms.Label
    Friend WithEvents tmrSureSiniri As System.Windows.Forms.Timer
End Class
