<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestAc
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
        Me.panOrta = New System.Windows.Forms.Panel()
        Me.lblBaslik = New System.Windows.Forms.Label()
        Me.listeTestler = New System.Windows.Forms.ListBox()
        Me.btnAc = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.btnGozat = New System.Windows.Forms.Button()
        Me.panOrta.SuspendLayout()
        Me.SuspendLayout()
        '
        'panOrta
        '
        Me.panOrta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.panOrta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOrta.Controls.Add(Me.lblBaslik)
        Me.panOrta.Controls.Add(Me.listeTestler)
        Me.panOrta.Controls.Add(Me.btnAc)
        Me.panOrta.Controls.Add(Me.btnIptal)
        Me.panOrta.Controls.Add(Me.btnGozat)
        Me.panOrta.Location = New System.Drawing.Point(200, 60)
        Me.panOrta.Name = "panOrta"
        Me.panOrta.Size = New System.Drawing.Size(400, 420)
        Me.panOrta.TabIndex = 0
        '
        'lblBaslik
        '
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(398, 36)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Kayıtlı Testler"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listeTestler
        '
        Me.listeTestler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listeTestler.FormattingEnabled = True
        Me.listeTestler.IntegralHeight = False
        Me.listeTestler.Location = New System.Drawing.Point(20, 46)
        Me.listeTestler.Name = "listeTestler"
        Me.listeTestler.Size = New System.Drawing.Size(358, 270)
        Me.listeTestler.Sorted = True
        Me.listeTestler.TabIndex = 1
        '
        'btnAc
        '
        Me.btnAc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAc.Location = New System.Drawing.Point(20, 330)
        Me.btnAc.Name = "btnAc"
        Me.btnAc.Size = New System.Drawing.Size(170, 30)
        Me.btnAc.TabIndex = 2
        Me.btnAc.Text = "Aç"
        Me.btnAc.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(208, 330)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(170, 30)
        Me.btnIptal.TabIndex = 3
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'btnGozat
        '
        Me.btnGozat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGozat.Location = New System.Drawing.Point(20, 370)
        Me.btnGozat.Name = "btnGozat"
        Me.btnGozat.Size = New System.Drawing.Size(358, 30)
        Me.btnGozat.TabIndex = 4
        Me.btnGozat.Text = "Gözat..."
        Me.btnGozat.UseVisualStyleBackColor = False
        '
        'frmTestAc
        '
        Me.AcceptButton = Me.btnAc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnIptal
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.panOrta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTestAc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Kayıtlı Testler"
        Me.panOrta.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panOrta As System.Windows.Forms.Panel
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents listeTestler As System.Windows.Forms.ListBox
    Friend WithEvents btnAc As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    Friend WithEvents btnGozat As System.Windows.Forms.Button
End Class
