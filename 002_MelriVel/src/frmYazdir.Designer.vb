<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYazdir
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
        Me.lblBilgi = New System.Windows.Forms.Label()
        Me.Bar = New System.Windows.Forms.ProgressBar()
        Me.btnIptal = New System.Windows.Forms.Button()
        Me.eskiRtfKontrol = New AxRichTextLib.AxRichTextBox()
        Me.yeniRtfKontrol = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(400, 31)
        Me.lblBaslik.TabIndex = 0
        Me.lblBaslik.Text = "Yazdırılıyor"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBilgi
        '
        Me.lblBilgi.Location = New System.Drawing.Point(15, 40)
        Me.lblBilgi.Name = "lblBilgi"
        Me.lblBilgi.Size = New System.Drawing.Size(370, 30)
        Me.lblBilgi.TabIndex = 1
        Me.lblBilgi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar
        '
        Me.Bar.Location = New System.Drawing.Point(15, 76)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(370, 20)
        Me.Bar.TabIndex = 2
        '
        'btnIptal
        '
        Me.btnIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIptal.Location = New System.Drawing.Point(120, 106)
        Me.btnIptal.Name = "btnIptal"
        Me.btnIptal.Size = New System.Drawing.Size(160, 28)
        Me.btnIptal.TabIndex = 3
        Me.btnIptal.Text = "İptal"
        Me.btnIptal.UseVisualStyleBackColor = False
        '
        'eskiRtfKontrol
        '
        Me.eskiRtfKontrol.Location = New System.Drawing.Point(15, 150)
        Me.eskiRtfKontrol.Name = "eskiRtfKontrol"
        Me.eskiRtfKontrol.Size = New System.Drawing.Size(180, 60)
        Me.eskiRtfKontrol.TabIndex = 4
        Me.eskiRtfKontrol.Visible = False
        '
        'yeniRtfKontrol
        '
        Me.yeniRtfKontrol.Location = New System.Drawing.Point(205, 150)
        Me.yeniRtfKontrol.Name = "yeniRtfKontrol"
        Me.yeniRtfKontrol.Size = New System.Drawing.Size(180, 60)
        Me.yeniRtfKontrol.TabIndex = 5
        Me.yeniRtfKontrol.Visible = False
        '
        'frmYazdir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 145)
        Me.ControlBox = False
        Me.Controls.Add(Me.yeniRtfKontrol)
        Me.Controls.Add(Me.eskiRtfKontrol)
        Me.Controls.Add(Me.btnIptal)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.lblBilgi)
        Me.Controls.Add(Me.lblBaslik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmYazdir"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Yazdırılıyor"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents lblBilgi As System.Windows.Forms.Label
    Friend WithEvents Bar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnIptal As System.Windows.Forms.Button
    ' Off-screen helpers for ClassSoru's copying of question text into Word.
    Friend WithEvents eskiRtfKontrol As AxRichTextLib.AxRichTextBox
    Friend WithEvents yeniRtfKontrol As System.Windows.Forms.RichTextBox
End Class
