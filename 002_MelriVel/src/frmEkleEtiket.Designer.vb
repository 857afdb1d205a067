<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEkleEtiket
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
        Me.list = New System.Windows.Forms.ListBox()
        Me.txtEtiket = New System.Windows.Forms.TextBox()
        Me.btnEkle = New System.Windows.Forms.Button()
        Me.btnAdDegistir = New System.Windows.Forms.Button()
        Me.btnSil = New System.Windows.Forms.Button()
        Me.btnKapat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(344, 31)
        Me.lblBaslik.TabIndex = 10
        Me.lblBaslik.Text = "Etiketler"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'list
        '
        Me.list.FormattingEnabled = True
        Me.list.Location = New System.Drawing.Point(12, 42)
        Me.list.Name = "list"
        Me.list.Size = New System.Drawing.Size(190, 212)
        Me.list.Sorted = True
        Me.list.TabIndex = 0
        '
        'txtEtiket
        '
        Me.txtEtiket.Location = New System.Drawing.Point(12, 262)
        Me.txtEtiket.MaxLength = 100
        Me.txtEtiket.Name = "txtEtiket"
        Me.txtEtiket.Size = New System.Drawing.Size(190, 20)
        Me.txtEtiket.TabIndex = 1
        '
        'btnEkle
        '
        Me.btnEkle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEkle.Location = New System.Drawing.Point(214, 42)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(118, 28)
        Me.btnEkle.TabIndex = 2
        Me.btnEkle.Text = "Ekle"
        Me.btnEkle.UseVisualStyleBackColor = False
        '
        'btnAdDegistir
        '
        Me.btnAdDegistir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdDegistir.Location = New System.Drawing.Point(214, 76)
        Me.btnAdDegistir.Name = "btnAdDegistir"
        Me.btnAdDegistir.Size = New System.Drawing.Size(118, 28)
        Me.btnAdDegistir.TabIndex = 3
        Me.btnAdDegistir.Text = "Adını Değiştir"
        Me.btnAdDegistir.UseVisualStyleBackColor = False
        '
        'btnSil
        '
        Me.btnSil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSil.Location = New System.Drawing.Point(214, 110)
        Me.btnSil.Name = "btnSil"
        Me.btnSil.Size = New System.Drawing.Size(118, 28)
        Me.btnSil.TabIndex = 4
        Me.btnSil.Text = "Sil"
        Me.btnSil.UseVisualStyleBackColor = False
        '
        'btnKapat
        '
        Me.btnKapat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKapat.Location = New System.Drawing.Point(214, 256)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(118, 28)
        Me.btnKapat.TabIndex = 5
        Me.btnKapat.Text = "Kapat"
        Me.btnKapat.UseVisualStyleBackColor = False
        '
        'frmEkleEtiket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(344, 296)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnKapat)
        Me.Controls.Add(Me.btnSil)
        Me.Controls.Add(Me.btnAdDegistir)
        Me.Controls.Add(Me.btnEkle)
        Me.Controls.Add(Me.txtEtiket)
        Me.Controls.Add(Me.list)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmEkleEtiket"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Etiketler"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents list As System.Windows.Forms.ListBox
    Friend WithEvents txtEtiket As System.Windows.Forms.TextBox
    Friend WithEvents btnEkle As System.Windows.Forms.Button
    Friend WithEvents btnAdDegistir As System.Windows.Forms.Button
    Friend WithEvents btnSil As System.Windows.Forms.Button
    Friend WithEvents btnKapat As System.Windows.Forms.Button
End Class
