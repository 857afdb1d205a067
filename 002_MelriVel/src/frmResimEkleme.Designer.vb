<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResimEkleme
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
        Me.AracCubugu = New System.Windows.Forms.ToolStrip()
        Me.tsAc = New System.Windows.Forms.ToolStripButton()
        Me.tsYapistir = New System.Windows.Forms.ToolStripButton()
        Me.tsAyrac1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsRenk = New System.Windows.Forms.ToolStripButton()
        Me.tsKalinlik = New System.Windows.Forms.ToolStripComboBox()
        Me.tsTemizle = New System.Windows.Forms.ToolStripButton()
        Me.tsAyrac2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsEkle = New System.Windows.Forms.ToolStripButton()
        Me.tsKapat = New System.Windows.Forms.ToolStripButton()
        Me.panResim = New System.Windows.Forms.Panel()
        Me.picResim = New System.Windows.Forms.PictureBox()
        CType(Me.picResim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AracCubugu.SuspendLayout()
        Me.panResim.SuspendLayout()
        Me.SuspendLayout()
        '
        'AracCubugu
        '
        Me.AracCubugu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAc, Me.tsYapistir, Me.tsAyrac1, Me.tsRenk, Me.tsKalinlik, Me.tsTemizle, Me.tsAyrac2, Me.tsEkle, Me.tsKapat})
        Me.AracCubugu.Location = New System.Drawing.Point(0, 0)
        Me.AracCubugu.Name = "AracCubugu"
        Me.AracCubugu.Size = New System.Drawing.Size(784, 25)
        Me.AracCubugu.TabIndex = 0
        '
        'tsAc
        '
        Me.tsAc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsAc.Name = "tsAc"
        Me.tsAc.Text = "Aç"
        '
        'tsYapistir
        '
        Me.tsYapistir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsYapistir.Name = "tsYapistir"
        Me.tsYapistir.Text = "Yapıştır"
        '
        'tsAyrac1
        '
        Me.tsAyrac1.Name = "tsAyrac1"
        '
        'tsRenk
        '
        Me.tsRenk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsRenk.Name = "tsRenk"
        Me.tsRenk.Text = "Renk"
        '
        'tsKalinlik
        '
        Me.tsKalinlik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsKalinlik.Items.AddRange(New Object() {"1", "2", "3", "5", "8"})
        Me.tsKalinlik.Name = "tsKalinlik"
        Me.tsKalinlik.Size = New System.Drawing.Size(50, 25)
        '
        'tsTemizle
        '
        Me.tsTemizle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsTemizle.Name = "tsTemizle"
        Me.tsTemizle.Text = "Temizle"
        '
        'tsAyrac2
        '
        Me.tsAyrac2.Name = "tsAyrac2"
        '
        'tsEkle
        '
        Me.tsEkle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsEkle.Name = "tsEkle"
        Me.tsEkle.Text = "Soruya Ekle"
        '
        'tsKapat
        '
        Me.tsKapat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsKapat.Name = "tsKapat"
        Me.tsKapat.Text = "Kapat"
        '
        'panResim
        '
        Me.panResim.Controls.Add(Me.picResim)
        Me.panResim.AutoScroll = True
        Me.panResim.BackColor = System.Drawing.Color.Gray
        Me.panResim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panResim.Location = New System.Drawing.Point(0, 25)
        Me.panResim.Name = "panResim"
        Me.panResim.Size = New System.Drawing.Size(784, 537)
        Me.panResim.TabIndex = 1
        '
        'picResim
        '
        Me.picResim.BackColor = System.Drawing.Color.White
        Me.picResim.Cursor = System.Windows.Forms.Cursors.Cross
        Me.picResim.Location = New System.Drawing.Point(0, 0)
        Me.picResim.Name = "picResim"
        Me.picResim.Size = New System.Drawing.Size(400, 300)
        Me.picResim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picResim.TabIndex = 0
        Me.picResim.TabStop = False
        '
        'frmResimEkleme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.panResim)
        Me.Controls.Add(Me.AracCubugu)
        Me.ShowIcon = False
        Me.Text = "Resim Düzenleme"
        Me.Name = "frmResimEkleme"
        CType(Me.picResim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panResim.ResumeLayout(False)
        Me.panResim.PerformLayout()
        Me.AracCubugu.ResumeLayout(False)
        Me.AracCubugu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AracCubugu As System.Windows.Forms.ToolStrip
    Friend WithEvents tsAc As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsYapistir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAyrac1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsRenk As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsKalinlik As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsTemizle As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsAyrac2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEkle As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsKapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents panResim As System.Windows.Forms.Panel
    Friend WithEvents picResim As System.Windows.Forms.PictureBox
End Class
