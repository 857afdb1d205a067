<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.panTaban = New System.Windows.Forms.TableLayoutPanel()
        Me.panelSolSoru = New System.Windows.Forms.Panel()
        Me.SoruTaslak1 = New MelriVel.UC_SoruTaslak()
        Me.picAraTel = New System.Windows.Forms.PictureBox()
        Me.panelSagSoru = New System.Windows.Forms.Panel()
        Me.SoruTaslak4 = New MelriVel.UC_SoruTaslak()
        Me.AltlikSol = New MelriVel.UC_Altlik()
        Me.AltlikSag = New MelriVel.UC_Altlik()
        Me.Filtre = New MelriVel.ctlFiltre()
        Me.panTaban.SuspendLayout()
        Me.panelSolSoru.SuspendLayout()
        CType(Me.picAraTel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelSagSoru.SuspendLayout()
        Me.SuspendLayout()
        '
        'panTaban
        '
        ' Columns: left margin, left page, spiral (40), right page, right margin. A test collapses
        ' columns 2 and 3 (mdlPanelGörünüm.vb), so the left page takes the whole width.
        Me.panTaban.ColumnCount = 5
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.panTaban.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.panTaban.Controls.Add(Me.panelSolSoru, 1, 0)
        Me.panTaban.Controls.Add(Me.picAraTel, 2, 0)
        Me.panTaban.Controls.Add(Me.panelSagSoru, 3, 0)
        Me.panTaban.Controls.Add(Me.AltlikSol, 1, 1)
        Me.panTaban.Controls.Add(Me.AltlikSag, 3, 1)
        Me.panTaban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTaban.Location = New System.Drawing.Point(220, 0)
        Me.panTaban.Margin = New System.Windows.Forms.Padding(0)
        Me.panTaban.Name = "panTaban"
        Me.panTaban.RowCount = 2
        Me.panTaban.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panTaban.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.panTaban.Size = New System.Drawing.Size(780, 600)
        Me.panTaban.TabIndex = 0
        '
        'panelSolSoru
        '
        Me.panelSolSoru.Controls.Add(Me.SoruTaslak1)
        Me.panelSolSoru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSolSoru.Location = New System.Drawing.Point(10, 0)
        Me.panelSolSoru.Margin = New System.Windows.Forms.Padding(0)
        Me.panelSolSoru.Name = "panelSolSoru"
        Me.panelSolSoru.Size = New System.Drawing.Size(360, 570)
        Me.panelSolSoru.TabIndex = 0
        '
        'SoruTaslak1
        '
        Me.SoruTaslak1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SoruTaslak1.Location = New System.Drawing.Point(0, 0)
        Me.SoruTaslak1.Name = "SoruTaslak1"
        Me.SoruTaslak1.Size = New System.Drawing.Size(360, 570)
        Me.SoruTaslak1.TabIndex = 0
        Me.SoruTaslak1.TipTaslakNo = 1
        '
        'picAraTel
        '
        Me.picAraTel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Tile
        Me.picAraTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAraTel.Location = New System.Drawing.Point(370, 0)
        Me.picAraTel.Margin = New System.Windows.Forms.Padding(0)
        Me.picAraTel.Name = "picAraTel"
        Me.panTaban.SetRowSpan(Me.picAraTel, 2)
        Me.picAraTel.Size = New System.Drawing.Size(40, 600)
        Me.picAraTel.TabIndex = 1
        Me.picAraTel.TabStop = False
        '
        'panelSagSoru
        '
        Me.panelSagSoru.Controls.Add(Me.SoruTaslak4)
        Me.panelSagSoru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelSagSoru.Location = New System.Drawing.Point(410, 0)
        Me.panelSagSoru.Margin = New System.Windows.Forms.Padding(0)
        Me.panelSagSoru.Name = "panelSagSoru"
        Me.panelSagSoru.Size = New System.Drawing.Size(360, 570)
        Me.panelSagSoru.TabIndex = 2
        '
        'SoruTaslak4
        '
        Me.SoruTaslak4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SoruTaslak4.Location = New System.Drawing.Point(0, 0)
        Me.SoruTaslak4.Name = "SoruTaslak4"
        Me.SoruTaslak4.Size = New System.Drawing.Size(360, 570)
        Me.SoruTaslak4.TabIndex = 0
        Me.SoruTaslak4.TipTaslakNo = 4
        '
        'AltlikSol
        '
        Me.AltlikSol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AltlikSol.Location = New System.Drawing.Point(10, 570)
        Me.AltlikSol.Margin = New System.Windows.Forms.Padding(0)
        Me.AltlikSol.Name = "AltlikSol"
        Me.AltlikSol.Size = New System.Drawing.Size(360, 30)
        Me.AltlikSol.Sol = True
        Me.AltlikSol.TabIndex = 3
        Me.AltlikSol.Visible = False
        '
        'AltlikSag
        '
        Me.AltlikSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AltlikSag.Location = New System.Drawing.Point(410, 570)
        Me.AltlikSag.Margin = New System.Windows.Forms.Padding(0)
        Me.AltlikSag.Name = "AltlikSag"
        Me.AltlikSag.Size = New System.Drawing.Size(360, 30)
        Me.AltlikSag.TabIndex = 4
        Me.AltlikSag.Visible = False
        '
        'Filtre
        '
        Me.Filtre.AutoScroll = True
        Me.Filtre.Dock = System.Windows.Forms.DockStyle.Left
        Me.Filtre.Location = New System.Drawing.Point(0, 0)
        Me.Filtre.Name = "Filtre"
        Me.Filtre.Size = New System.Drawing.Size(220, 600)
        Me.Filtre.TabIndex = 1
        Me.Filtre.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.panTaban)
        Me.Controls.Add(Me.Filtre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panTaban.ResumeLayout(False)
        Me.panelSolSoru.ResumeLayout(False)
        CType(Me.picAraTel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelSagSoru.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panTaban As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelSolSoru As System.Windows.Forms.Panel
    Friend WithEvents SoruTaslak1 As MelriVel.UC_SoruTaslak
    Friend WithEvents picAraTel As System.Windows.Forms.PictureBox
    Friend WithEvents panelSagSoru As System.Windows.Forms.Panel
    Friend WithEvents SoruTaslak4 As MelriVel.UC_SoruTaslak
    Friend WithEvents AltlikSol As MelriVel.UC_Altlik
    Friend WithEvents AltlikSag As MelriVel.UC_Altlik
    Friend WithEvents Filtre As MelriVel.ctlFiltre
End Class
