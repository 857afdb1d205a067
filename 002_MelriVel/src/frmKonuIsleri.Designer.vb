<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKonuIsleri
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
        Me.lblKonular = New System.Windows.Forms.Label()
        Me.listeKonular = New System.Windows.Forms.ListBox()
        Me.lblAd = New System.Windows.Forms.Label()
        Me.txtAd = New System.Windows.Forms.TextBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(360, 31)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Konu İşleri"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKonular
        '
        Me.lblKonular.AutoSize = True
        Me.lblKonular.Location = New System.Drawing.Point(15, 40)
        Me.lblKonular.Name = "lblKonular"
        Me.lblKonular.Size = New System.Drawing.Size(45, 13)
        Me.lblKonular.TabIndex = 1
        Me.lblKonular.Text = "Konular"
        '
        'listeKonular
        '
        Me.listeKonular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listeKonular.FormattingEnabled = True
        Me.listeKonular.Location = New System.Drawing.Point(15, 58)
        Me.listeKonular.Name = "listeKonular"
        Me.listeKonular.Size = New System.Drawing.Size(330, 158)
        Me.listeKonular.TabIndex = 2
        '
        'lblAd
        '
        Me.lblAd.AutoSize = True
        Me.lblAd.Location = New System.Drawing.Point(15, 226)
        Me.lblAd.Name = "lblAd"
        Me.lblAd.Size = New System.Drawing.Size(50, 13)
        Me.lblAd.TabIndex = 3
        Me.lblAd.Text = "Konu Adı"
        '
        'txtAd
        '
        Me.txtAd.Location = New System.Drawing.Point(15, 244)
        Me.txtAd.Name = "txtAd"
        Me.txtAd.Size = New System.Drawing.Size(330, 20)
        Me.txtAd.TabIndex = 4
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(15, 278)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(160, 28)
        Me.btnTamam.TabIndex = 5
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(185, 278)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(160, 28)
        Me.btnIptal.TabIndex = 6
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'frmKonuIsleri
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.txtAd)
        Me.Controls.Add(Me.lblAd)
        Me.Controls.Add(Me.listeKonular)
        Me.Controls.Add(Me.lblKonular)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmKonuIsleri"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Konu İşleri"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblKonular As System.Windows.Forms.Label
    Friend WithEvents listeKonular As System.Windows.Forms.ListBox
    Friend WithEvents lblAd As System.Windows.Forms.Label
    Friend WithEvents txtAd As System.Windows.Forms.TextBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
