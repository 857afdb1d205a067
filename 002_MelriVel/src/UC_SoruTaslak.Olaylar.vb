' Part of the question-draft user control that handles its mouse, menu and drag events, and moves
' rich-text content between memory streams, option boxes and the clipboard. Pressing the handle,
' top panel or number label stores the question's row, id, draft number and order number in shared
' selection fields and calls GenelSoru.işaretle(). It then starts a copy drag that carries the
' record row as text. The Isler* methods swap event wiring between book mode and test or review
' mode. The constructor runs the Load handler early so the option arrays exist before any outside
' call.
Imports AxRichTextLib
Imports System.IO

Partial Public Class UC_SoruTaslak
    Inherits System.Windows.Forms.UserControl

    Dim OlasilikSayisi As Byte = 14

    ''' <summary>
    ''' Off-screen scratch box; MemoryStreamdenClipboarda loads stored RTF into it so the clipboard
    ''' receives the box's Rtf text.
    ''' </summary>
    Dim HafızaRichTextBox As New RichTextBox
    ''' <summary>
    ''' Parallel ten-slot arrays for the option boxes and their labels, radio buttons, check boxes
    ''' and pictures, filled in the Load handler; the loops here use only indices 0 to 8.
    ''' </summary>
    Public Şıklar(9) As RichTextBox
    Public ŞıklarLbl(9) As Label
    Public rbButonlar(9) As RadioButton
    Public chkButonlar(9) As CheckBox
    Public resimlerDY(9) As PictureBox
    Dim DoğruCevapRengi As Color = Color.LimeGreen

    Private Sub AltSoruSepeti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AltSoruSepeti.Click
        Bebek.SayfaTazele()

        Gonder.Sepete(Soru.KayıtSatırı, True)
    End Sub

    Private Function WebAdresiDogrumu(ByVal Adres As String) As Boolean
        WebAdresiDogrumu = Adres.StartsWith("www.")

    End Function

    Public Sub GosterSagTikMenuleri(ByVal Durum As Boolean)
        If Durum = True Then
            ' Attaches the shared context menu to option boxes 0 to 8, or removes it when Durum is
            ' False.
            For i As Integer = 0 To 8 Step 1

                Şıklar(i).ContextMenuStrip = CMenu1
            Next
        Else
            For i As Integer = 0 To 8 Step 1

                Şıklar(i).ContextMenuStrip = Nothing
            Next
        End If
    End Sub

    Private Sub CMenu1_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenu1.Opened
        ' Records that the coming menu action started from this question's right-click menu.
        KonuTıklandı = enmKonuTıklandı.TekSoruyuGönderSağTıkMenüsünden

        ' Outside a running test or review, opening the menu also makes this question the current
        ' selection, the same way pressing the handle does.
        If Test.AçıkVeyaGözdenGeçiriliyor = False Then

            GenelSecilenSatirNo = Soru.KayıtSatırı
            GenelSecilenSoruId = Soru.id
            GenelSecilenTaslakNo = TipTaslakNo
            GenelSecilenSıraNo = SiraNo
            GenelSoru.işaretle()
        End If
        ' Etiketle ▸ Ekle: the tag menus add the clicked tag to this question (EtiketiSoruyaEkleme).
        Kitap.SecilenSoru = TipTaslakNo
        Bebek.EtiketişiNerdeYapılıyor = ClassBebek.enmEtiketişi.TekSoruda
        EtiketGenel.DropDown = cmsEtiketEkleGenel
        EtiketOzel.DropDown = cmsEtiketEkleOzel
    End Sub

    Private Sub tsMenuSil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsMenuSil.Click
        GenelSoru.Sil()
    End Sub

    ''' <summary>İşaretle menüsü: işaret yoksa koyar (255, toplu işaretleme gibi), varsa kaldırır; ayarlayıcılar kaydeder.</summary>
    Private Sub menuIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuIconKlasorum.Click, menuIconCozuldu.Click, menuIconOnemli.Click, menuIconYazdir.Click
        ' Each flag toggles between 0 and 255: 0 becomes 255, and any other value becomes 0. For
        ' example, IsaretleYazdir = 255 becomes 0 and the print icon hides.
        Select Case sender.Name
            Case "menuIconKlasorum"
                IsaretleKlasorum = If(IsaretleKlasorum = 0, 255, 0)
            Case "menuIconCozuldu"
                TipIsaretKalp = If(TipIsaretKalp = 0, 255, 0)
            Case "menuIconOnemli"
                TipOnemli = If(TipOnemli = 0, 255, 0)
            Case "menuIconYazdir"
                IsaretleYazdir = If(IsaretleYazdir = 0, 255, 0)
        End Select
        ' All four icons are refreshed, not only the one that was toggled, so every icon matches
        ' its flag afterwards.
        OnemliIsaretlePic.Visible = (TipOnemli <> 0)
        CozulduIsaretlePic.Visible = (TipIsaretKalp <> 0)
        YazdirIsaretlePic.Visible = (IsaretleYazdir <> 0)
        KlasorumIsaretlePic.Visible = (IsaretleKlasorum <> 0)
    End Sub

    Public Sub GosterTasima(ByVal Value As Boolean)
        PicTutacak.Visible = Value
        ' While the question basket is open, its menu item is disabled.
        If SoruSepeti.Açık = True Then
            tsMenuSoruSepeti.Enabled = False
        Else
            tsMenuSoruSepeti.Enabled = True
        End If

    End Sub

    Private Shared _SurukleImleci As Cursor

    ''' <summary>The drag cursor, made from Surukle3 on first use and kept: every drag feedback shows the same one.</summary>
    Friend Shared ReadOnly Property SurukleImleci As Cursor
        Get
            ' Built on first use and shared by every instance of the control.
            If _SurukleImleci Is Nothing Then _SurukleImleci = New Cursor(My.Resources.Surukle3.GetHicon())
            Return _SurukleImleci
        End Get
    End Property

    Private Sub PicTutacak_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles PicTutacak.GiveFeedback
        ' Without this, Windows would draw its standard drag cursor over the custom one.
        e.UseDefaultCursors = False

        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            Cursor.Current = SurukleImleci
        End If

    End Sub

    Private Sub PicTutacak_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicTutacak.MouseUp
        ' Puts the normal cursor back once the button is released.
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PicTutacak_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicTutacak.MouseDown
        ' Unlike PanelUst and LblSiraNo, the handle starts a drag without checking the test state.
        If e.Button = Windows.Forms.MouseButtons.Left Then

            GenelSecilenSatirNo = Soru.KayıtSatırı
            GenelSecilenSoruId = Soru.id
            GenelSecilenTaslakNo = TipTaslakNo
            GenelSecilenSıraNo = SiraNo
            GenelSoru.işaretle()

            ' The drag data is the question's record row as plain text, which rtbTaban_DragEnter
            ' accepts as a copy. DoDragDrop returns only after the drop ends or is cancelled.
            PicTutacak.DoDragDrop(Soru.KayıtSatırı.ToString, DragDropEffects.Copy)
            eskiRichTextBox.OLEDrag()

        End If
    End Sub

    Public Sub IslerKitap()
        ' Handlers are removed before they are added again. RemoveHandler on an unattached handler
        ' does nothing, so repeated calls never attach a handler twice.
        RemoveHandler PanelUst.MouseMove, AddressOf MouseUzerinde
        RemoveHandler PanelUst.MouseLeave, AddressOf MouseAyrildi
        RemoveHandler LblSiraNo.MouseMove, AddressOf MouseUzerinde
        RemoveHandler LblSiraNo.MouseLeave, AddressOf MouseAyrildi
        RemoveHandler LblSiraNo.DoubleClick, AddressOf SiraNoCiftTiklandi


        For i As Integer = 0 To 8 Step 1

            RemoveHandler Şıklar(i).Click, AddressOf TaslakUzerindeTusaTiklandi
            RemoveHandler Şıklar(i).DoubleClick, AddressOf SiraNoCiftTiklandi
        Next
        RemoveHandler LblSiraNo.Click, AddressOf TaslakUzerindeTusaTiklandi

        ' Book mode: hovering the top panel and number label calls MouseUzerinde and MouseAyrildi,
        ' and clicking the label or options calls TaslakUzerindeTusaTiklandi.
        AddHandler PanelUst.MouseMove, AddressOf MouseUzerinde
        AddHandler PanelUst.MouseLeave, AddressOf MouseAyrildi
        AddHandler LblSiraNo.MouseMove, AddressOf MouseUzerinde
        AddHandler LblSiraNo.MouseLeave, AddressOf MouseAyrildi
        AddHandler LblSiraNo.Click, AddressOf TaslakUzerindeTusaTiklandi

        For i As Integer = 0 To 8 Step 1

            AddHandler Şıklar(i).Click, AddressOf TaslakUzerindeTusaTiklandi
            AddHandler Şıklar(i).DoubleClick, AddressOf SiraNoCiftTiklandi
        Next

        PanelUst.Cursor = Cursors.Hand
        LblSiraNo.Cursor = Cursors.Hand
    End Sub

    Public Sub IslerTest()

        ' Test mode detaches the book-mode hover and click handlers and resets the hand cursor to
        ' the default.
        RemoveHandler PanelUst.MouseMove, AddressOf MouseUzerinde
        RemoveHandler PanelUst.MouseLeave, AddressOf MouseAyrildi
        RemoveHandler LblSiraNo.MouseMove, AddressOf MouseUzerinde
        RemoveHandler LblSiraNo.MouseLeave, AddressOf MouseAyrildi

        For i As Integer = 0 To 8 Step 1

            RemoveHandler Şıklar(i).Click, AddressOf TaslakUzerindeTusaTiklandi
            RemoveHandler Şıklar(i).DoubleClick, AddressOf SiraNoCiftTiklandi
        Next
        RemoveHandler LblSiraNo.Click, AddressOf TaslakUzerindeTusaTiklandi

        PanelUst.Cursor = Cursors.Default
        LblSiraNo.Cursor = Cursors.Default
    End Sub

    Public Sub IslerGozdenGecirme()

        ' Review mode ends in the same detached state as test mode.
        RemoveHandler PanelUst.MouseMove, AddressOf MouseUzerinde
        RemoveHandler PanelUst.MouseLeave, AddressOf MouseAyrildi
        RemoveHandler LblSiraNo.MouseMove, AddressOf MouseUzerinde
        RemoveHandler LblSiraNo.MouseLeave, AddressOf MouseAyrildi

        For i As Integer = 0 To 8 Step 1

            RemoveHandler Şıklar(i).Click, AddressOf TaslakUzerindeTusaTiklandi
            RemoveHandler Şıklar(i).DoubleClick, AddressOf SiraNoCiftTiklandi
        Next
        RemoveHandler LblSiraNo.Click, AddressOf TaslakUzerindeTusaTiklandi

        PanelUst.Cursor = Cursors.Default
        LblSiraNo.Cursor = Cursors.Default
    End Sub

    Private Sub rtbTaban_ContentsResized(ByVal sender As Object, ByVal e As System.Windows.Forms.ContentsResizedEventArgs) Handles rtbTaban.ContentsResized
        ' The base box grows to its content height only while a question is loading, so later
        ' edits do not resize it.
        If B.SoruYükleniyor = True Then

            sender.Height = e.NewRectangle.Height
        End If
    End Sub

    Private Sub rtbTaban_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles rtbTaban.DragEnter, Me.DragEnter
        ' Only text data is accepted, matching what the handle, panel and label put on the drag.
        If e.Data.GetDataPresent(DataFormats.Text) = True Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub rtbA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbA.MouseDown
        ' Option A keeps focus only during an open test, for a classic question that
        ' KlasikSoruHalaCevaplanabilirMi still allows. For example, SecenekTipi 3 always sends
        ' focus away, while SecenekTipi 0 keeps it if that check returns True. Outside a test,
        ' focus always moves to btnFocus.
        If Test.Açık = True Then
            If Soru.SecenekTipi > 0 And Soru.SecenekTipi < 16 Then
                frmTaban.btnFocus.Focus()
            Else
                If KlasikSoruHalaCevaplanabilirMi() = False Then
                    frmTaban.btnFocus.Focus()
                End If
            End If
        Else
            frmTaban.btnFocus.Focus()
        End If
    End Sub

    Private Sub rtbTıklandı(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbTaban.MouseDown, rtbB.MouseDown, rtbC.MouseDown, rtbD.MouseDown, rtbE.MouseDown, rtbF.MouseDown, rtbG.MouseDown, rtbH.MouseDown
        ' Clicking the base box or options B to H always sends focus to the hidden focus button.
        frmTaban.btnFocus.Focus()
    End Sub

    Private Sub Link_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Link.DoubleClick
        If WebAdresiDogrumu(TipOlusturanLink) = True Then

            ' Process.Start gives the address to the shell, which opens it in the default handler.
            Process.Start(TipOlusturanLink)
        End If
    End Sub

    Private Sub PicTutacak_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicTutacak.MouseMove
        ' The image at index 16 shows the handle in its hover state, and index 15 in its normal
        ' state.
        PicTutacak.BackgroundImage = imgList.Images(16)
    End Sub

    Private Sub PicTutacak_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicTutacak.MouseLeave
        PicTutacak.BackgroundImage = imgList.Images(15)
    End Sub

    Private Sub tsMenuCogalt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMenuCogalt.Click
        ' Only Yes duplicates the question; No and Cancel close the box with no change.
        If MsgBox(Soru.SiraNo.ToString & " numaraları soru çoğaltılsın mı?", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel) = vbYes Then
            GenelSoru.CogaltSimdi()
        End If
    End Sub

    Private Sub tsMenuKopyala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMenuKopyala.Click
        GenelSoru.KopyalaSimdi()
    End Sub

    Private Sub tsMenuYapistir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMenuYapistir.Click

        GenelSoru.YapıştırSimdi()
    End Sub

    Private Sub tsMenuKes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMenuKes.Click
        GenelSoru.KesSimdi()
    End Sub

    Private Sub PanelUst_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles PanelUst.GiveFeedback
        e.UseDefaultCursors = False
        If (e.Effect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            Cursor.Current = SurukleImleci
        End If
    End Sub

    Private Sub PanelUst_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelUst.MouseUp
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PanelUst_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelUst.MouseDown
        ' In a test or review, the top panel ignores presses. Otherwise, the left button selects
        ' the question and starts a drag, and any other button opens the editor.
        If Test.AçıkVeyaGözdenGeçiriliyor = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                GenelSecilenSatirNo = Soru.KayıtSatırı
                GenelSecilenSoruId = Soru.id
                GenelSecilenTaslakNo = TipTaslakNo
                GenelSecilenSıraNo = SiraNo
                GenelSoru.işaretle()

                PicTutacak.DoDragDrop(Soru.KayıtSatırı.ToString, DragDropEffects.Copy)
            Else
                tsMenuDuzenle_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub LblSiraNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblSiraNo.MouseDown
        If Test.AçıkVeyaGözdenGeçiriliyor = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                GenelSecilenSatirNo = Soru.KayıtSatırı
                GenelSecilenSoruId = Soru.id
                GenelSecilenTaslakNo = TipTaslakNo
                GenelSecilenSıraNo = SiraNo
                GenelSoru.işaretle()

                PicTutacak.DoDragDrop(Soru.KayıtSatırı.ToString, DragDropEffects.Copy)
            End If
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Diziler, form gösterilmeden önce de (GosterSagTikMenuleri, Şıklar(i).Text) kullanılır.
        UC_SoruTaslak_Load(Me, EventArgs.Empty)

        ' Add any initialization after the InitializeComponent() call.
        Soru.SoruYalniz2 = New MemoryStream
        Soru.Secenek.A2 = New MemoryStream
        Soru.Secenek.B2 = New MemoryStream
        Soru.Secenek.C2 = New MemoryStream
        Soru.Secenek.D2 = New MemoryStream
        Soru.Secenek.E2 = New MemoryStream
        Soru.Secenek.F2 = New MemoryStream
        Soru.Secenek.G2 = New MemoryStream
        Soru.Secenek.H2 = New MemoryStream
        Soru.Secenek.Klasik2 = New MemoryStream
        Soru.Secenek.KlasikCevapVerilen2 = New MemoryStream

    End Sub

    Private Sub tsMenuDuzenle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMenuDuzenle.Click
        ' A visible edit form is closed and disposed first, so the editor opens fresh for this
        ' draft.
        If frmEkleSoru.Visible Then frmEkleSoru.Dispose()
        GenelSoru.DüzenleTaslaktan(Soru.HangiTaslak)
    End Sub

    Private Function ObjedenMemoriStrime(ByRef Obje As Object) As MemoryStream
        Dim nsMemory As New MemoryStream

        ' Content of one byte or less counts as empty, and a DBNull or Nothing value gives an
        ' empty stream. Obje is late-bound and is written as a byte array.
        If IsDBNull(Obje) = False And Obje IsNot Nothing AndAlso Obje.Length > 1 Then

            nsMemory.Write(Obje, 0, Obje.Length)
            ' Rewinds the stream so the caller reads from the start.
            nsMemory.Position = 0
        End If

        ObjedenMemoriStrime = nsMemory
    End Function

    Public Sub MemoryStreamdenClipboarda(ByVal Veri As MemoryStream)
        ' The box is cleared first, so empty data leaves the clipboard with the RTF of an empty
        ' box rather than older content.
        HafızaRichTextBox.Text = ""
        If Veri.Length > 1 Then

            ' Rewinds the stream in case it was just written, because LoadFile reads from the
            ' current position.
            Veri.Position = 0

            HafızaRichTextBox.LoadFile(Veri, RichTextBoxStreamType.RichText)

        End If

        ' The clipboard receives the box's Rtf string in RTF format, not the raw stream bytes.
        Clipboard.SetData(DataFormats.Rtf, HafızaRichTextBox.Rtf)
    End Sub

    ''' <summary>
    ''' Loads the stream into option box Sıra, which must index Şıklar (0 to 9); the box stays
    ''' cleared when the stream holds one byte or less.
    ''' </summary>
    Public Sub MemoryStreamdenClipboarda2(ByRef Veri As MemoryStream, ByVal Sıra As Integer)
        Şıklar(Sıra).Clear()

        If Veri.Length > 1 Then

            Veri.Position = 0

            Şıklar(Sıra).LoadFile(Veri, RichTextBoxStreamType.RichText)

        End If


    End Sub

End Class
