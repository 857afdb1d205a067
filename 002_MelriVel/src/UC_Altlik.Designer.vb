<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Altlik
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnSol = New System.Windows.Forms.Button()
        Me.btnSag = New System.Windows.Forms.Button()
        Me.lblSayfa = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSol
        '
        Me.btnSol.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSol.Location = New System.Drawing.Point(0, 0)
        Me.btnSol.Name = "btnSol"
        Me.btnSol.Size = New System.Drawing.Size(40, 28)
        Me.btnSol.TabIndex = 0
        Me.btnSol.TabStop = False
        Me.btnSol.Text = "<"
        Me.btnSol.UseVisualStyleBackColor = False
        Me.btnSol.Visible = False
        '
        'btnSag
        '
        Me.btnSag.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSag.Location = New System.Drawing.Point(260, 0)
        Me.btnSag.Name = "btnSag"
        Me.btnSag.Size = New System.Drawing.Size(40, 28)
        Me.btnSag.TabIndex = 1
        Me.btnSag.TabStop = False
        Me.btnSag.Text = ">"
        Me.btnSag.UseVisualStyleBackColor = False
        Me.btnSag.Visible = False
        '
        'lblSayfa
        '
        Me.lblSayfa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSayfa.Location = New System.Drawing.Point(40, 0)
        Me.lblSayfa.Name = "lblSayfa"
        Me.lblSayfa.Size = New System.Drawing.Size(220, 28)
        Me.lblSayfa.TabIndex = 2
        Me.lblSayfa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UC_Altlik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSayfa)
        Me.Controls.Add(Me.btnSag)
        Me.Controls.Add(Me.btnSol)
        Me.Name = "UC_Altlik"
        Me.Size = New System.Drawing.Size(300, 28)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSol As System.Windows.Forms.Button
    Friend WithEvents btnSag As System.Windows.Forms.Button
    Friend WithEvents lblSayfa As System.Windows.Forms.Label
End Class
