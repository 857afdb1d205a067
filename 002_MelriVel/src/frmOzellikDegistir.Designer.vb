<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOzellikDegistir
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
        Me.lblDeger = New System.Windows.Forms.Label()
        Me.cmbDeger = New System.Windows.Forms.ComboBox()
        Me.txtDeger = New System.Windows.Forms.TextBox()
        Me.panGeriBildirim = New System.Windows.Forms.Panel()
        Me.chkGeriBildirim = New System.Windows.Forms.CheckBox()
        Me.lblDogru = New System.Windows.Forms.Label()
        Me.txtDogru = New System.Windows.Forms.TextBox()
        Me.lblYanlis = New System.Windows.Forms.Label()
        Me.txtYanlis = New System.Windows.Forms.TextBox()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.panGeriBildirim.SuspendLayout()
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
        Me.lblBaslik.Text = "Tüm Sorularda Değiştir"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDeger
        '
        Me.lblDeger.AutoSize = True
        Me.lblDeger.Location = New System.Drawing.Point(15, 42)
        Me.lblDeger.Name = "lblDeger"
        Me.lblDeger.Size = New System.Drawing.Size(40, 13)
        Me.lblDeger.TabIndex = 1
        Me.lblDeger.Text = "Değer"
        '
        'cmbDeger
        '
        Me.cmbDeger.FormattingEnabled = True
        Me.cmbDeger.Location = New System.Drawing.Point(15, 60)
        Me.cmbDeger.Name = "cmbDeger"
        Me.cmbDeger.Size = New System.Drawing.Size(330, 21)
        Me.cmbDeger.TabIndex = 2
        '
        'txtDeger
        '
        Me.txtDeger.Location = New System.Drawing.Point(15, 60)
        Me.txtDeger.Multiline = True
        Me.txtDeger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDeger.Name = "txtDeger"
        Me.txtDeger.Size = New System.Drawing.Size(330, 110)
        Me.txtDeger.TabIndex = 3
        Me.txtDeger.Visible = False
        '
        'panGeriBildirim
        '
        Me.panGeriBildirim.Controls.Add(Me.chkGeriBildirim)
        Me.panGeriBildirim.Controls.Add(Me.lblDogru)
        Me.panGeriBildirim.Controls.Add(Me.txtDogru)
        Me.panGeriBildirim.Controls.Add(Me.lblYanlis)
        Me.panGeriBildirim.Controls.Add(Me.txtYanlis)
        Me.panGeriBildirim.Location = New System.Drawing.Point(15, 40)
        Me.panGeriBildirim.Name = "panGeriBildirim"
        Me.panGeriBildirim.Size = New System.Drawing.Size(330, 135)
        Me.panGeriBildirim.TabIndex = 4
        Me.panGeriBildirim.Visible = False
        '
        'chkGeriBildirim
        '
        Me.chkGeriBildirim.AutoSize = True
        Me.chkGeriBildirim.Location = New System.Drawing.Point(0, 0)
        Me.chkGeriBildirim.Name = "chkGeriBildirim"
        Me.chkGeriBildirim.Size = New System.Drawing.Size(80, 17)
        Me.chkGeriBildirim.TabIndex = 0
        Me.chkGeriBildirim.Text = "Geri Bildirim"
        Me.chkGeriBildirim.UseVisualStyleBackColor = True
        '
        'lblDogru
        '
        Me.lblDogru.AutoSize = True
        Me.lblDogru.Location = New System.Drawing.Point(0, 24)
        Me.lblDogru.Name = "lblDogru"
        Me.lblDogru.Size = New System.Drawing.Size(40, 13)
        Me.lblDogru.TabIndex = 1
        Me.lblDogru.Text = "Doğru"
        '
        'txtDogru
        '
        Me.txtDogru.Location = New System.Drawing.Point(0, 40)
        Me.txtDogru.Multiline = True
        Me.txtDogru.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDogru.Name = "txtDogru"
        Me.txtDogru.Size = New System.Drawing.Size(330, 34)
        Me.txtDogru.TabIndex = 2
        '
        'lblYanlis
        '
        Me.lblYanlis.AutoSize = True
        Me.lblYanlis.Location = New System.Drawing.Point(0, 80)
        Me.lblYanlis.Name = "lblYanlis"
        Me.lblYanlis.Size = New System.Drawing.Size(40, 13)
        Me.lblYanlis.TabIndex = 3
        Me.lblYanlis.Text = "Yanlış"
        '
        'txtYanlis
        '
        Me.txtYanlis.Location = New System.Drawing.Point(0, 96)
        Me.txtYanlis.Multiline = True
        Me.txtYanlis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtYanlis.Name = "txtYanlis"
        Me.txtYanlis.Size = New System.Drawing.Size(330, 34)
        Me.txtYanlis.TabIndex = 4
        '
        'btnTamam
        '
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(15, 185)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(160, 28)
        Me.btnTamam.TabIndex = 5
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(185, 185)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(160, 28)
        Me.btnIptal.TabIndex = 6
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'frmOzellikDegistir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.btnTamam)
        Me.Controls.Add(Me.panGeriBildirim)
        Me.Controls.Add(Me.txtDeger)
        Me.Controls.Add(Me.cmbDeger)
        Me.Controls.Add(Me.lblDeger)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmOzellikDegistir"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tüm Sorularda Değiştir"
        Me.TopMost = True
        Me.panGeriBildirim.ResumeLayout(False)
        Me.panGeriBildirim.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblDeger As System.Windows.Forms.Label
    Friend WithEvents cmbDeger As System.Windows.Forms.ComboBox
    Friend WithEvents txtDeger As System.Windows.Forms.TextBox
    Friend WithEvents panGeriBildirim As System.Windows.Forms.Panel
    Friend WithEvents chkGeriBildirim As System.Windows.Forms.CheckBox
    Friend WithEvents lblDogru As System.Windows.Forms.Label
    Friend WithEvents txtDogru As System.Windows.Forms.TextBox
    Friend WithEvents lblYanlis As System.Windows.Forms.Label
    Friend WithEvents txtYanlis As System.Windows.Forms.TextBox
    Friend WithEvents btnTamam As System.Windows.Forms.Button
    Friend WithEvents btnIptal As System.Windows.Forms.Button
End Class
