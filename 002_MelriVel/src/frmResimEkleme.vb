''' <summary>
''' A small picture editor: open a file or paste the clipboard, draw on it with the mouse, then
''' put the result into the question being edited (through the clipboard, as the other picture
''' tools do).
''' </summary>
Public Class frmResimEkleme

    ''' <summary>
    ''' Every stroke is drawn with this one pen. The colour button and the width list change it in
    ''' place, so strokes drawn later use the new values while strokes already in the bitmap keep
    ''' theirs.
    ''' </summary>
    Private Kalem As New Pen(Color.Black, 2)
    ''' <summary>
    ''' Where the last segment ended. Each MouseMove draws from here to the cursor and then moves
    ''' it, so a drag becomes a chain of short joined lines.
    ''' </summary>
    Private SonNokta As Point
    ''' <summary>
    ''' True only between a left-button press on the picture and the next MouseUp.
    ''' </summary>
    Private Çiziliyor As Boolean

    Private Sub frmResimEkleme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' While the editor is open, the editor's "from file" button loads the file here.
        frmEkleSoru.ResimÇekmeNeredenTıklandı = frmEkleSoru.ResimÇekmeNereden.ResimDüzenleme
        ' Setting the index raises SelectedIndexChanged, which sets the pen width from the item
        ' text. So item 1 decides the starting width, not the 2 the pen was built with.
        tsKalinlik.SelectedIndex = 1
        tsEkle.Text = Dil.Ekle
        tsKapat.Text = Dil.Kapat
        tsTemizle.Text = Dil.Temizle
        ' A blank bitmap goes through YeniResim so the canvas starts as 400 by 300 white.
        ' YeniResim draws its own copy, which is why the blank can be disposed here.
        Using Boş As New Bitmap(400, 300)
            YeniResim(Boş)
        End Using
    End Sub

    ''' <summary>
    ''' Undoes the target set in Load, so the editor's file button stops sending files here once
    ''' this form is gone.
    ''' </summary>
    Private Sub frmResimEkleme_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmEkleSoru.ResimÇekmeNeredenTıklandı = frmEkleSoru.ResimÇekmeNereden.Sıfırla
    End Sub

    ''' <summary>
    ''' Shows a copy of the given picture on a white ground, so a file is not kept open and a
    ''' transparent picture gets a background.
    ''' </summary>
    Private Sub YeniResim(ByVal Kaynak As Image)
        ' The copy has the source's size, so an opened or pasted picture keeps its dimensions.
        ' picResim owns it from here on.
        Dim Resim As New Bitmap(Kaynak.Width, Kaynak.Height)
        Using Çizim As Graphics = Graphics.FromImage(Resim)
            Çizim.Clear(Color.White)
            Çizim.DrawImage(Kaynak, 0, 0, Kaynak.Width, Kaynak.Height)
        End Using
        ' The previous canvas is disposed before being replaced, so only the current bitmap is
        ' held.
        If picResim.Image IsNot Nothing Then picResim.Image.Dispose()
        picResim.Image = Resim
    End Sub

    Public Sub ResimAç()
        Dim opf As New OpenFileDialog
        opf.Filter = "Image Files (*.bmp, *.gif, *.jpg, *.png)|*.bmp;*.gif;*.jpg;*.png"
        If opf.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' Image.FromFile throws for a file it cannot read as an image. YeniResim only runs
                ' after a successful load, so on failure the canvas stays as it was and the
                ' message below is shown.
                Using Kaynak As Image = Image.FromFile(opf.FileName)
                    YeniResim(Kaynak)
                End Using
            Catch ex As Exception
                MessageBox.Show("Hatalı resim Yüklendi", "Resim Yükleme Hatası")
            End Try
        End If
    End Sub

    Private Sub tsAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAc.Click
        ResimAç()
    End Sub

    Private Sub tsYapistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsYapistir.Click
        ' A Nothing result is allowed by Using and skipped by the check, so the canvas does not
        ' change.
        Using Kaynak As Image = frmEkleSoru.PanodakiResmiAl()
            If Kaynak IsNot Nothing Then YeniResim(Kaynak)
        End Using
    End Sub

    Private Sub tsRenk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRenk.Click
        Dim dlgRenk As New ColorDialog
        dlgRenk.Color = Kalem.Color
        If dlgRenk.ShowDialog = Windows.Forms.DialogResult.OK Then Kalem.Color = dlgRenk.Color
    End Sub

    Private Sub tsKalinlik_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsKalinlik.SelectedIndexChanged
        ' Val reads the leading number of the item text, so an item such as "3 px" gives 3, and
        ' text with no leading number gives 0.
        Kalem.Width = Val(tsKalinlik.Text)
    End Sub

    Private Sub tsTemizle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTemizle.Click
        ' Clear paints the bitmap itself, so the strokes are also gone from the image that tsEkle
        ' sends, not only from the screen.
        Using Çizim As Graphics = Graphics.FromImage(picResim.Image)
            Çizim.Clear(Color.White)
        End Using
        picResim.Invalidate()
    End Sub

    Private Sub picResim_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picResim.MouseDown
        ' Only the left button starts a stroke; other buttons leave Çiziliyor as it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Çiziliyor = True
            SonNokta = e.Location
        End If
    End Sub

    Private Sub picResim_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picResim.MouseMove
        If Çiziliyor Then
            ' Strokes go into the bitmap, not onto the control's surface, so they survive repaints
            ' and are part of the image sent by tsEkle. Mouse positions are used directly as
            ' bitmap coordinates.
            Using Çizim As Graphics = Graphics.FromImage(picResim.Image)
                Çizim.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                Çizim.DrawLine(Kalem, SonNokta, e.Location)
            End Using
            SonNokta = e.Location
            picResim.Invalidate()
        End If
    End Sub

    Private Sub picResim_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picResim.MouseUp
        Çiziliyor = False
    End Sub

    Private Sub tsEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEkle.Click
        ' The order matters. The image goes to the clipboard first. Close then runs FormClosed,
        ' which resets the capture target, and only after that does EkleVeDuzenleİşlemBitti run.
        frmEkleSoru.ResmiPanoyaKoy(picResim.Image)
        Me.Close()
        frmEkleSoru.EkleVeDuzenleİşlemBitti()
    End Sub

    Private Sub tsKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsKapat.Click
        Me.Close()
    End Sub
End Class
