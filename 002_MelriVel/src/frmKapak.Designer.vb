<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKapak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKapak))
        Me.panKapak = New System.Windows.Forms.TableLayoutPanel
        Me.picGolge2 = New System.Windows.Forms.PictureBox
        Me.picGolge1 = New System.Windows.Forms.PictureBox
        Me.PanelUst = New System.Windows.Forms.TableLayoutPanel
        Me.PanelResim = New System.Windows.Forms.TableLayoutPanel
        Me.PicEtiket = New System.Windows.Forms.PictureBox
        Me.PanAnahtar = New System.Windows.Forms.Panel
        Me.PicAnahtar = New System.Windows.Forms.PictureBox
        Me.txtSifre = New System.Windows.Forms.TextBox
        Me.panKısayollar = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblAc = New System.Windows.Forms.Label
        Me.lblGrupSayisi = New System.Windows.Forms.Label
        Me.lblKitapLink = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelTextBoxTutucu = New System.Windows.Forms.Panel
        Me.PanTxt1 = New System.Windows.Forms.Panel
        Me.txtKull1 = New System.Windows.Forms.TextBox
        Me.LblKull1 = New System.Windows.Forms.Label
        Me.PanTxt2 = New System.Windows.Forms.Panel
        Me.txtKull2 = New System.Windows.Forms.TextBox
        Me.LblKull2 = New System.Windows.Forms.Label
        Me.PanTxt3 = New System.Windows.Forms.Panel
        Me.txtKull3 = New System.Windows.Forms.TextBox
        Me.LblKull3 = New System.Windows.Forms.Label
        Me.PanTxt4 = New System.Windows.Forms.Panel
        Me.txtKull4 = New System.Windows.Forms.TextBox
        Me.LblKull4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.panelCombo = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblKonu = New System.Windows.Forms.Label
        Me.cmbKonular = New System.Windows.Forms.ComboBox
        Me.txtTaban = New System.Windows.Forms.TextBox
        Me.PanKapakUst = New System.Windows.Forms.TableLayoutPanel
        Me.picGolge5 = New System.Windows.Forms.PictureBox
        Me.tblOrtaCizgi = New System.Windows.Forms.TableLayoutPanel
        Me.picGolge3 = New System.Windows.Forms.PictureBox
        Me.picAraTel = New System.Windows.Forms.PictureBox
        Me.picGolge4 = New System.Windows.Forms.PictureBox
        Me.picGolgeSag = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.tblAlt = New System.Windows.Forms.TableLayoutPanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.panKapak.SuspendLayout()
        CType(Me.picGolge2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGolge1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUst.SuspendLayout()
        Me.PanelResim.SuspendLayout()
        CType(Me.PicEtiket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAnahtar.SuspendLayout()
        CType(Me.PicAnahtar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panKısayollar.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelTextBoxTutucu.SuspendLayout()
        Me.PanTxt1.SuspendLayout()
        Me.PanTxt2.SuspendLayout()
        Me.PanTxt3.SuspendLayout()
        Me.PanTxt4.SuspendLayout()
        Me.panelCombo.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanKapakUst.SuspendLayout()
        CType(Me.picGolge5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblOrtaCizgi.SuspendLayout()
        CType(Me.picGolge3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAraTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGolge4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGolgeSag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblAlt.SuspendLayout()
        Me.SuspendLayout()
        '
        'panKapak
        '
        Me.panKapak.BackColor = System.Drawing.Color.Transparent
        Me.panKapak.ColumnCount = 1
        Me.panKapak.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panKapak.Controls.Add(Me.picGolge2, 0, 3)
        Me.panKapak.Controls.Add(Me.picGolge1, 0, 0)
        Me.panKapak.Controls.Add(Me.PanelUst, 0, 1)
        Me.panKapak.Controls.Add(Me.Panel1, 0, 2)
        Me.panKapak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panKapak.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.panKapak.Location = New System.Drawing.Point(40, 0)
        Me.panKapak.Margin = New System.Windows.Forms.Padding(0)
        Me.panKapak.Name = "panKapak"
        Me.panKapak.RowCount = 4
        Me.panKapak.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.panKapak.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 240.0!))
        Me.panKapak.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panKapak.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.panKapak.Size = New System.Drawing.Size(353, 512)
        Me.panKapak.TabIndex = 38
        '
        'picGolge2
        '
        Me.picGolge2.BackColor = System.Drawing.Color.Gray
        Me.picGolge2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolge2.Location = New System.Drawing.Point(0, 509)
        Me.picGolge2.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolge2.Name = "picGolge2"
        Me.picGolge2.Size = New System.Drawing.Size(353, 3)
        Me.picGolge2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGolge2.TabIndex = 50
        Me.picGolge2.TabStop = False
        '
        'picGolge1
        '
        Me.picGolge1.BackColor = System.Drawing.Color.Gray
        Me.picGolge1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolge1.Location = New System.Drawing.Point(0, 0)
        Me.picGolge1.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolge1.Name = "picGolge1"
        Me.picGolge1.Size = New System.Drawing.Size(353, 3)
        Me.picGolge1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGolge1.TabIndex = 49
        Me.picGolge1.TabStop = False
        '
        'PanelUst
        '
        Me.PanelUst.BackColor = System.Drawing.Color.Transparent
        Me.PanelUst.ColumnCount = 1
        Me.PanelUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PanelUst.Controls.Add(Me.PanelResim, 0, 1)
        Me.PanelUst.Controls.Add(Me.lblAc, 0, 3)
        Me.PanelUst.Controls.Add(Me.lblGrupSayisi, 0, 2)
        Me.PanelUst.Controls.Add(Me.lblKitapLink, 0, 0)
        Me.PanelUst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUst.Location = New System.Drawing.Point(0, 3)
        Me.PanelUst.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelUst.Name = "PanelUst"
        Me.PanelUst.RowCount = 4
        Me.PanelUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.PanelUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.PanelUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PanelUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PanelUst.Size = New System.Drawing.Size(353, 240)
        Me.PanelUst.TabIndex = 48
        '
        'PanelResim
        '
        Me.PanelResim.ColumnCount = 3
        Me.PanelResim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelResim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.PanelResim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelResim.Controls.Add(Me.PicEtiket, 1, 0)
        Me.PanelResim.Controls.Add(Me.PanAnahtar, 0, 0)
        Me.PanelResim.Controls.Add(Me.panKısayollar, 2, 0)
        Me.PanelResim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResim.Location = New System.Drawing.Point(0, 30)
        Me.PanelResim.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelResim.Name = "PanelResim"
        Me.PanelResim.RowCount = 1
        Me.PanelResim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PanelResim.Size = New System.Drawing.Size(353, 160)
        Me.PanelResim.TabIndex = 1
        '
        'PicEtiket
        '
        Me.PicEtiket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicEtiket.InitialImage = CType(resources.GetObject("PicEtiket.InitialImage"), System.Drawing.Image)
        Me.PicEtiket.Location = New System.Drawing.Point(96, 0)
        Me.PicEtiket.Margin = New System.Windows.Forms.Padding(0)
        Me.PicEtiket.Name = "PicEtiket"
        Me.PicEtiket.Size = New System.Drawing.Size(160, 160)
        Me.PicEtiket.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEtiket.TabIndex = 0
        Me.PicEtiket.TabStop = False
        '
        'PanAnahtar
        '
        Me.PanAnahtar.Controls.Add(Me.PicAnahtar)
        Me.PanAnahtar.Controls.Add(Me.txtSifre)
        Me.PanAnahtar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanAnahtar.Location = New System.Drawing.Point(0, 0)
        Me.PanAnahtar.Margin = New System.Windows.Forms.Padding(0)
        Me.PanAnahtar.Name = "PanAnahtar"
        Me.PanAnahtar.Size = New System.Drawing.Size(96, 160)
        Me.PanAnahtar.TabIndex = 2
        Me.PanAnahtar.Visible = False
        '
        'PicAnahtar
        '
        Me.PicAnahtar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAnahtar.Image = CType(resources.GetObject("PicAnahtar.Image"), System.Drawing.Image)
        Me.PicAnahtar.Location = New System.Drawing.Point(28, 0)
        Me.PicAnahtar.Margin = New System.Windows.Forms.Padding(20, 0, 20, 20)
        Me.PicAnahtar.Name = "PicAnahtar"
        Me.PicAnahtar.Size = New System.Drawing.Size(26, 26)
        Me.PicAnahtar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAnahtar.TabIndex = 1
        Me.PicAnahtar.TabStop = False
        '
        'txtSifre
        '
        Me.txtSifre.Location = New System.Drawing.Point(13, 37)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSifre.Size = New System.Drawing.Size(83, 20)
        Me.txtSifre.TabIndex = 109
        Me.txtSifre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'panKısayollar
        '
        Me.panKısayollar.Controls.Add(Me.Panel3)
        Me.panKısayollar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panKısayollar.Location = New System.Drawing.Point(256, 0)
        Me.panKısayollar.Margin = New System.Windows.Forms.Padding(0)
        Me.panKısayollar.Name = "panKısayollar"
        Me.panKısayollar.Size = New System.Drawing.Size(97, 160)
        Me.panKısayollar.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(97, 26)
        Me.Panel3.TabIndex = 111
        '
        'lblAc
        '
        Me.lblAc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblAc.Location = New System.Drawing.Point(0, 215)
        Me.lblAc.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAc.Name = "lblAc"
        Me.lblAc.Size = New System.Drawing.Size(353, 25)
        Me.lblAc.TabIndex = 0
        Me.lblAc.Text = "AÇ"
        Me.lblAc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGrupSayisi
        '
        Me.lblGrupSayisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGrupSayisi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGrupSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblGrupSayisi.Location = New System.Drawing.Point(0, 190)
        Me.lblGrupSayisi.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGrupSayisi.Name = "lblGrupSayisi"
        Me.lblGrupSayisi.Size = New System.Drawing.Size(353, 25)
        Me.lblGrupSayisi.TabIndex = 2
        Me.lblGrupSayisi.Text = "A"
        Me.lblGrupSayisi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKitapLink
        '
        Me.lblKitapLink.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblKitapLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKitapLink.Location = New System.Drawing.Point(3, 0)
        Me.lblKitapLink.Name = "lblKitapLink"
        Me.lblKitapLink.Size = New System.Drawing.Size(347, 30)
        Me.lblKitapLink.TabIndex = 3
        Me.lblKitapLink.Text = "Label2"
        Me.lblKitapLink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelTextBoxTutucu)
        Me.Panel1.Controls.Add(Me.panelCombo)
        Me.Panel1.Controls.Add(Me.txtTaban)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(10, 253)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(333, 246)
        Me.Panel1.TabIndex = 1
        '
        'PanelTextBoxTutucu
        '
        Me.PanelTextBoxTutucu.Controls.Add(Me.PanTxt1)
        Me.PanelTextBoxTutucu.Controls.Add(Me.PanTxt2)
        Me.PanelTextBoxTutucu.Controls.Add(Me.PanTxt3)
        Me.PanelTextBoxTutucu.Controls.Add(Me.PanTxt4)
        Me.PanelTextBoxTutucu.Controls.Add(Me.Label1)
        Me.PanelTextBoxTutucu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTextBoxTutucu.Location = New System.Drawing.Point(0, -4)
        Me.PanelTextBoxTutucu.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTextBoxTutucu.Name = "PanelTextBoxTutucu"
        Me.PanelTextBoxTutucu.Size = New System.Drawing.Size(333, 115)
        Me.PanelTextBoxTutucu.TabIndex = 50
        Me.PanelTextBoxTutucu.Visible = False
        '
        'PanTxt1
        '
        Me.PanTxt1.Controls.Add(Me.txtKull1)
        Me.PanTxt1.Controls.Add(Me.LblKull1)
        Me.PanTxt1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanTxt1.Location = New System.Drawing.Point(0, 6)
        Me.PanTxt1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.PanTxt1.Name = "PanTxt1"
        Me.PanTxt1.Size = New System.Drawing.Size(333, 24)
        Me.PanTxt1.TabIndex = 0
        '
        'txtKull1
        '
        Me.txtKull1.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKull1.Location = New System.Drawing.Point(56, 0)
        Me.txtKull1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtKull1.Name = "txtKull1"
        Me.txtKull1.Size = New System.Drawing.Size(163, 20)
        Me.txtKull1.TabIndex = 1
        '
        'LblKull1
        '
        Me.LblKull1.AutoSize = True
        Me.LblKull1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblKull1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKull1.Location = New System.Drawing.Point(0, 0)
        Me.LblKull1.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKull1.Name = "LblKull1"
        Me.LblKull1.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.LblKull1.Size = New System.Drawing.Size(56, 21)
        Me.LblKull1.TabIndex = 0
        Me.LblKull1.Text = "LblKull1"
        '
        'PanTxt2
        '
        Me.PanTxt2.Controls.Add(Me.txtKull2)
        Me.PanTxt2.Controls.Add(Me.LblKull2)
        Me.PanTxt2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanTxt2.Location = New System.Drawing.Point(0, 30)
        Me.PanTxt2.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.PanTxt2.Name = "PanTxt2"
        Me.PanTxt2.Size = New System.Drawing.Size(333, 24)
        Me.PanTxt2.TabIndex = 1
        '
        'txtKull2
        '
        Me.txtKull2.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKull2.Location = New System.Drawing.Point(56, 0)
        Me.txtKull2.Margin = New System.Windows.Forms.Padding(0)
        Me.txtKull2.Name = "txtKull2"
        Me.txtKull2.Size = New System.Drawing.Size(163, 20)
        Me.txtKull2.TabIndex = 1
        '
        'LblKull2
        '
        Me.LblKull2.AutoSize = True
        Me.LblKull2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblKull2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKull2.Location = New System.Drawing.Point(0, 0)
        Me.LblKull2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKull2.Name = "LblKull2"
        Me.LblKull2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.LblKull2.Size = New System.Drawing.Size(56, 21)
        Me.LblKull2.TabIndex = 0
        Me.LblKull2.Text = "LblKull2"
        '
        'PanTxt3
        '
        Me.PanTxt3.Controls.Add(Me.txtKull3)
        Me.PanTxt3.Controls.Add(Me.LblKull3)
        Me.PanTxt3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanTxt3.Location = New System.Drawing.Point(0, 54)
        Me.PanTxt3.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.PanTxt3.Name = "PanTxt3"
        Me.PanTxt3.Size = New System.Drawing.Size(333, 24)
        Me.PanTxt3.TabIndex = 2
        '
        'txtKull3
        '
        Me.txtKull3.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKull3.Location = New System.Drawing.Point(56, 0)
        Me.txtKull3.Margin = New System.Windows.Forms.Padding(0)
        Me.txtKull3.Name = "txtKull3"
        Me.txtKull3.Size = New System.Drawing.Size(163, 20)
        Me.txtKull3.TabIndex = 1
        '
        'LblKull3
        '
        Me.LblKull3.AutoSize = True
        Me.LblKull3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblKull3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKull3.Location = New System.Drawing.Point(0, 0)
        Me.LblKull3.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKull3.Name = "LblKull3"
        Me.LblKull3.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.LblKull3.Size = New System.Drawing.Size(56, 21)
        Me.LblKull3.TabIndex = 0
        Me.LblKull3.Text = "LblKull3"
        '
        'PanTxt4
        '
        Me.PanTxt4.Controls.Add(Me.txtKull4)
        Me.PanTxt4.Controls.Add(Me.LblKull4)
        Me.PanTxt4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanTxt4.Location = New System.Drawing.Point(0, 78)
        Me.PanTxt4.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.PanTxt4.Name = "PanTxt4"
        Me.PanTxt4.Size = New System.Drawing.Size(333, 24)
        Me.PanTxt4.TabIndex = 3
        '
        'txtKull4
        '
        Me.txtKull4.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKull4.Location = New System.Drawing.Point(56, 0)
        Me.txtKull4.Margin = New System.Windows.Forms.Padding(0)
        Me.txtKull4.Name = "txtKull4"
        Me.txtKull4.Size = New System.Drawing.Size(163, 20)
        Me.txtKull4.TabIndex = 1
        '
        'LblKull4
        '
        Me.LblKull4.AutoSize = True
        Me.LblKull4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblKull4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblKull4.Location = New System.Drawing.Point(0, 0)
        Me.LblKull4.Margin = New System.Windows.Forms.Padding(0)
        Me.LblKull4.Name = "LblKull4"
        Me.LblKull4.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.LblKull4.Size = New System.Drawing.Size(56, 21)
        Me.LblKull4.TabIndex = 0
        Me.LblKull4.Text = "LblKull4"
        Me.LblKull4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Location = New System.Drawing.Point(0, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "                                  "
        '
        'panelCombo
        '
        Me.panelCombo.ColumnCount = 2
        Me.panelCombo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.panelCombo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panelCombo.Controls.Add(Me.Panel2, 0, 0)
        Me.panelCombo.Controls.Add(Me.cmbKonular, 1, 0)
        Me.panelCombo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelCombo.Location = New System.Drawing.Point(0, 111)
        Me.panelCombo.Margin = New System.Windows.Forms.Padding(0)
        Me.panelCombo.Name = "panelCombo"
        Me.panelCombo.RowCount = 1
        Me.panelCombo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panelCombo.Size = New System.Drawing.Size(333, 26)
        Me.panelCombo.TabIndex = 52
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblKonu)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(50, 26)
        Me.Panel2.TabIndex = 53
        '
        'lblKonu
        '
        Me.lblKonu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblKonu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKonu.Location = New System.Drawing.Point(0, 0)
        Me.lblKonu.Margin = New System.Windows.Forms.Padding(0)
        Me.lblKonu.Name = "lblKonu"
        Me.lblKonu.Size = New System.Drawing.Size(53, 22)
        Me.lblKonu.TabIndex = 2
        Me.lblKonu.Text = "Konu: "
        Me.lblKonu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbKonular
        '
        Me.cmbKonular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbKonular.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbKonular.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKonular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbKonular.Items.AddRange(New Object() {"123", "454", "4564"})
        Me.cmbKonular.Location = New System.Drawing.Point(55, 2)
        Me.cmbKonular.Margin = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.cmbKonular.MaxDropDownItems = 10
        Me.cmbKonular.Name = "cmbKonular"
        Me.cmbKonular.Size = New System.Drawing.Size(278, 21)
        Me.cmbKonular.TabIndex = 1
        Me.cmbKonular.TabStop = False
        '
        'txtTaban
        '
        Me.txtTaban.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaban.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtTaban.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtTaban.Location = New System.Drawing.Point(0, 137)
        Me.txtTaban.Margin = New System.Windows.Forms.Padding(0)
        Me.txtTaban.Multiline = True
        Me.txtTaban.Name = "txtTaban"
        Me.txtTaban.ReadOnly = True
        Me.txtTaban.ShortcutsEnabled = False
        Me.txtTaban.Size = New System.Drawing.Size(333, 109)
        Me.txtTaban.TabIndex = 49
        Me.txtTaban.TabStop = False
        Me.txtTaban.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PanKapakUst
        '
        Me.PanKapakUst.ColumnCount = 3
        Me.PanKapakUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.PanKapakUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PanKapakUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.PanKapakUst.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PanKapakUst.Controls.Add(Me.picGolge5, 2, 0)
        Me.PanKapakUst.Controls.Add(Me.tblOrtaCizgi, 0, 0)
        Me.PanKapakUst.Controls.Add(Me.panKapak, 1, 0)
        Me.PanKapakUst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanKapakUst.Location = New System.Drawing.Point(397, 0)
        Me.PanKapakUst.Margin = New System.Windows.Forms.Padding(0)
        Me.PanKapakUst.Name = "PanKapakUst"
        Me.PanKapakUst.RowCount = 1
        Me.PanKapakUst.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PanKapakUst.Size = New System.Drawing.Size(398, 512)
        Me.PanKapakUst.TabIndex = 39
        '
        'picGolge5
        '
        Me.picGolge5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolge5.Image = CType(resources.GetObject("picGolge5.Image"), System.Drawing.Image)
        Me.picGolge5.Location = New System.Drawing.Point(393, 0)
        Me.picGolge5.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolge5.Name = "picGolge5"
        Me.picGolge5.Size = New System.Drawing.Size(5, 512)
        Me.picGolge5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGolge5.TabIndex = 40
        Me.picGolge5.TabStop = False
        '
        'tblOrtaCizgi
        '
        Me.tblOrtaCizgi.BackColor = System.Drawing.Color.Transparent
        Me.tblOrtaCizgi.ColumnCount = 1
        Me.tblOrtaCizgi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblOrtaCizgi.Controls.Add(Me.picGolge3, 0, 2)
        Me.tblOrtaCizgi.Controls.Add(Me.picAraTel, 0, 1)
        Me.tblOrtaCizgi.Controls.Add(Me.picGolge4, 0, 0)
        Me.tblOrtaCizgi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblOrtaCizgi.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tblOrtaCizgi.Location = New System.Drawing.Point(0, 0)
        Me.tblOrtaCizgi.Margin = New System.Windows.Forms.Padding(0)
        Me.tblOrtaCizgi.Name = "tblOrtaCizgi"
        Me.tblOrtaCizgi.RowCount = 3
        Me.tblOrtaCizgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.tblOrtaCizgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblOrtaCizgi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.tblOrtaCizgi.Size = New System.Drawing.Size(40, 512)
        Me.tblOrtaCizgi.TabIndex = 39
        '
        'picGolge3
        '
        Me.picGolge3.BackColor = System.Drawing.Color.Gray
        Me.picGolge3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolge3.Location = New System.Drawing.Point(0, 509)
        Me.picGolge3.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolge3.Name = "picGolge3"
        Me.picGolge3.Size = New System.Drawing.Size(40, 3)
        Me.picGolge3.TabIndex = 41
        Me.picGolge3.TabStop = False
        '
        'picAraTel
        '
        Me.picAraTel.AllowDrop = True
        Me.picAraTel.BackColor = System.Drawing.Color.Transparent
        Me.picAraTel.BackgroundImage = CType(resources.GetObject("picAraTel.BackgroundImage"), System.Drawing.Image)
        Me.picAraTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAraTel.Location = New System.Drawing.Point(0, 3)
        Me.picAraTel.Margin = New System.Windows.Forms.Padding(0)
        Me.picAraTel.Name = "picAraTel"
        Me.picAraTel.Size = New System.Drawing.Size(40, 506)
        Me.picAraTel.TabIndex = 43
        Me.picAraTel.TabStop = False
        '
        'picGolge4
        '
        Me.picGolge4.BackColor = System.Drawing.Color.Gray
        Me.picGolge4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolge4.Location = New System.Drawing.Point(0, 0)
        Me.picGolge4.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolge4.Name = "picGolge4"
        Me.picGolge4.Size = New System.Drawing.Size(40, 3)
        Me.picGolge4.TabIndex = 42
        Me.picGolge4.TabStop = False
        '
        'picGolgeSag
        '
        Me.picGolgeSag.BackColor = System.Drawing.Color.White
        Me.picGolgeSag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGolgeSag.Location = New System.Drawing.Point(0, 12)
        Me.picGolgeSag.Margin = New System.Windows.Forms.Padding(0)
        Me.picGolgeSag.Name = "picGolgeSag"
        Me.picGolgeSag.Size = New System.Drawing.Size(3, 607)
        Me.picGolgeSag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGolgeSag.TabIndex = 43
        Me.picGolgeSag.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 619)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(3, 12)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(3, 12)
        Me.PictureBox3.TabIndex = 42
        Me.PictureBox3.TabStop = False
        '
        'tblAlt
        '
        Me.tblAlt.ColumnCount = 2
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAlt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAlt.Controls.Add(Me.PanKapakUst, 1, 0)
        Me.tblAlt.Controls.Add(Me.Panel4, 0, 0)
        Me.tblAlt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAlt.Location = New System.Drawing.Point(0, 0)
        Me.tblAlt.Name = "tblAlt"
        Me.tblAlt.RowCount = 1
        Me.tblAlt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAlt.Size = New System.Drawing.Size(795, 512)
        Me.tblAlt.TabIndex = 40
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(397, 512)
        Me.Panel4.TabIndex = 40
        '
        'frmKapak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.tblAlt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKapak"
        Me.ShowInTaskbar = False
        Me.Text = "                                   "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panKapak.ResumeLayout(False)
        CType(Me.picGolge2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGolge1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUst.ResumeLayout(False)
        Me.PanelResim.ResumeLayout(False)
        CType(Me.PicEtiket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAnahtar.ResumeLayout(False)
        Me.PanAnahtar.PerformLayout()
        CType(Me.PicAnahtar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panKısayollar.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelTextBoxTutucu.ResumeLayout(False)
        Me.PanelTextBoxTutucu.PerformLayout()
        Me.PanTxt1.ResumeLayout(False)
        Me.PanTxt1.PerformLayout()
        Me.PanTxt2.ResumeLayout(False)
        Me.PanTxt2.PerformLayout()
        Me.PanTxt3.ResumeLayout(False)
        Me.PanTxt3.PerformLayout()
        Me.PanTxt4.ResumeLayout(False)
        Me.PanTxt4.PerformLayout()
        Me.panelCombo.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanKapakUst.ResumeLayout(False)
        CType(Me.picGolge5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblOrtaCizgi.ResumeLayout(False)
        CType(Me.picGolge3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAraTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGolge4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGolgeSag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblAlt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelUst As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelResim As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PicEtiket As System.Windows.Forms.PictureBox
    Friend WithEvents PanAnahtar As System.Windows.Forms.Panel
    Friend WithEvents PicAnahtar As System.Windows.Forms.PictureBox
    Friend WithEvents txtSifre As System.Windows.Forms.TextBox
    Friend WithEvents panKısayollar As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblAc As System.Windows.Forms.Label
    Friend WithEvents lblGrupSayisi As System.Windows.Forms.Label
    Friend WithEvents lblKitapLink As System.Windows.Forms.Label
    Friend WithEvents PanelTextBoxTutucu As System.Windows.Forms.Panel
    Friend WithEvents PanTxt1 As System.Windows.Forms.Panel
    Friend WithEvents txtKull1 As System.Windows.Forms.TextBox
    Friend WithEvents LblKull1 As System.Windows.Forms.Label
    Friend WithEvents PanTxt2 As System.Windows.Forms.Panel
    Friend WithEvents txtKull2 As System.Windows.Forms.TextBox
    Friend WithEvents LblKull2 As System.Windows.Forms.Label
    Friend WithEvents PanTxt3 As System.Windows.Forms.Panel
    Friend WithEvents txtKull3 As System.Windows.Forms.TextBox
    Friend WithEvents LblKull3 As System.Windows.Forms.Label
    Friend WithEvents PanTxt4 As System.Windows.Forms.Panel
    Friend WithEvents txtKull4 As System.Windows.Forms.TextBox
    Friend WithEvents LblKull4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents panelCombo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblKonu As System.Windows.Forms.Label
    Friend WithEvents cmbKonular As System.Windows.Forms.ComboBox
    Friend WithEvents txtTaban As System.Windows.Forms.TextBox
    Friend WithEvents panKapak As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanKapakUst As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblOrtaCizgi As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picGolge3 As System.Windows.Forms.PictureBox
    Friend WithEvents picAraTel As System.Windows.Forms.PictureBox
    Friend WithEvents picGolge4 As System.Windows.Forms.PictureBox
    Friend WithEvents picGolge1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGolge2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents picGolgeSag As System.Windows.Forms.PictureBox
    Friend WithEvents picGolge5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tblAlt As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
