<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYAzdirmaAyari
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
        Me.Grid = New System.Windows.Forms.PropertyGrid()
        Me.panAlt = New System.Windows.Forms.Panel()
        Me.btnTamam = New System.Windows.Forms.Button()
        Me.panAlt.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBaslik
        '
        Me.lblBaslik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaslik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBaslik.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblBaslik.Location = New System.Drawing.Point(0, 0)
        Me.lblBaslik.Name = "lblBaslik"
        Me.lblBaslik.Size = New System.Drawing.Size(434, 31)
        Me.lblBaslik.TabIndex = 10
        Me.lblBaslik.Text = "Yazdırma Ayarları"
        Me.lblBaslik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(0, 31)
        Me.Grid.Name = "Grid"
        Me.Grid.PropertySort = System.Windows.Forms.PropertySort.Categorized
        Me.Grid.Size = New System.Drawing.Size(434, 443)
        Me.Grid.TabIndex = 0
        Me.Grid.ToolbarVisible = False
        '
        'panAlt
        '
        Me.panAlt.Controls.Add(Me.btnTamam)
        Me.panAlt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panAlt.Location = New System.Drawing.Point(0, 474)
        Me.panAlt.Name = "panAlt"
        Me.panAlt.Size = New System.Drawing.Size(434, 44)
        Me.panAlt.TabIndex = 1
        '
        'btnTamam
        '
        Me.btnTamam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTamam.Location = New System.Drawing.Point(313, 8)
        Me.btnTamam.Name = "btnTamam"
        Me.btnTamam.Size = New System.Drawing.Size(109, 28)
        Me.btnTamam.TabIndex = 0
        Me.btnTamam.Text = "Tamam"
        Me.btnTamam.UseVisualStyleBackColor = False
        '
        'frmYAzdirmaAyari
        '
        Me.AcceptButton = Me.btnTamam
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTamam
        Me.ClientSize = New System.Drawing.Size(434, 518)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.panAlt)
        Me.Controls.Add(Me.lblBaslik)
        Me.MinimizeBox = False
        Me.Name = "frmYAzdirmaAyari"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Yazdırma Ayarları"
        Me.panAlt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBaslik As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.PropertyGrid
    Friend WithEvents panAlt As System.Windows.Forms.Panel
    Friend WithEvents btnTamam As System.Windows.Forms.Button
End Class
