Imports MelriVel

''' <summary>Görünüm ayarları, dil, çubuklar ve tam ekran, tabla ve yarım pencere.</summary>
Public Class GorunumTestleri

    ''' <summary>
    ''' Each step runs through ProgramOturumu.Çalıştır as its own program session. The language
    ''' check is split in two so that the second session, which expects English captions right at
    ''' start-up, can pass only if the choice made in the first session was stored and read back.
    ''' </summary>
    <Fact>
    Public Sub DilDeğişimiMenüleriÇevirirVeYenidenAçılıştaKalır()
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(İngilizceyeGeç), True)
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(İngilizceAçılırTürkçeyeDöner), True)
    End Sub

    ''' <summary>
    ''' Both the stored setting Gorunum.Dil and the menu captions are checked, so the click must
    ''' change the setting and retranslate the menus at the same time.
    ''' </summary>
    Private Shared Sub İngilizceyeGeç()
        AçılışıBekle()
        Arayüzde(Sub() Ana().dil_English.PerformClick())
        Assert.Equal("English", Gorunum.Dil)
        Arayüzde(Sub()
                     Assert.Equal("Book", Ana().umKitap.Text)
                     Assert.Equal("Test", Ana().umTest.Text)
                 End Sub)
    End Sub

    ''' <summary>
    ''' The caption is read before anything is touched, so a failure here means the English choice
    ''' did not survive the restart. Switching back to Turkish then checks that translation also
    ''' works in the other direction.
    ''' </summary>
    Private Shared Sub İngilizceAçılırTürkçeyeDöner()
        AçılışıBekle()
        Assert.Equal("Book", Arayüzden(Function() Ana().umKitap.Text))
        Arayüzde(Sub() Ana().dil_Türkçe.PerformClick())
        Assert.Equal("Kitap", Arayüzden(Function() Ana().umKitap.Text))
    End Sub

    <Fact>
    Public Sub GörünümAyarıKaydedilirVeSıfırlanır()
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(ZorlukSimgesiniAç), True)
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(AyarKaldıSıfırla), True)
    End Sub

    ''' <summary>
    ''' The click is started with ArayüzdeBaşlat, as for every click in these tests that opens a
    ''' window later awaited by name. The half-second sleep gives the settings window time to finish
    ''' loading before its controls are changed.
    ''' </summary>
    Private Shared Function AyarPenceresi(ByVal menü As ToolStripMenuItem) As frmGorunumAyarları
        ArayüzdeBaşlat(Sub() menü.PerformClick())
        Dim ayar As frmGorunumAyarları = CType(PencereBekle("frmGorunumAyarları"), frmGorunumAyarları)
        Threading.Thread.Sleep(500)
        Return ayar
    End Function

    ''' <summary>
    ''' Turning on the difficulty display and pressing OK must leave Gorunum.Zorluk nonzero, and
    ''' AyarKaldıSıfırla reads that value back in the next session.
    ''' </summary>
    Private Shared Sub ZorlukSimgesiniAç()
        AçılışıBekle()
        Dim ayar As frmGorunumAyarları = AyarPenceresi(Arayüzden(Function() Ana().mAyarlarGörünüm))
        Arayüzde(Sub()
                     ayar.chkZorlukTipi.Checked = True
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Assert.NotEqual(0, CInt(Gorunum.Zorluk))
    End Sub

    ''' <summary>
    ''' Opening through the reset menu item must land on the reset tab with the saved checkbox still
    ''' ticked. After reset and OK, Zorluk returns to 0 and the text colour returns to white; the
    ''' colours are compared as ARGB integers.
    ''' </summary>
    Private Shared Sub AyarKaldıSıfırla()
        AçılışıBekle()
        Assert.NotEqual(0, CInt(Gorunum.Zorluk))
        Dim ayar As frmGorunumAyarları = AyarPenceresi(Arayüzden(Function() Ana().mAyarlarSıfırla))
        Arayüzde(Sub()
                     Assert.Same(ayar.TabSifirla, ayar.TabTaban.SelectedTab)
                     Assert.True(ayar.chkZorlukTipi.Checked)
                     ayar.btnSıfırla.PerformClick()
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Assert.Equal(0, CInt(Gorunum.Zorluk))
        Assert.Equal(Drawing.Color.White.ToArgb, Gorunum.RenkYazi)
    End Sub

    <Fact>
    Public Sub AraçÇubuğuGizlenirVeTamEkranÇubuklarıKapatır()
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(Çubuklar), True)
    End Sub

    ''' <summary>
    ''' Toggling the toolbar twice must flip its visibility each time, keep Gorunum.CubukArac
    ''' nonzero exactly when the toolbar is shown, and end where it started. Full-screen bars mode
    ''' hides the toolbar and status bar and disables the toolbar item so the toolbar cannot be
    ''' re-shown. Leaving that mode restores the toolbar to its starting state.
    ''' </summary>
    Private Shared Sub Çubuklar()
        AçılışıBekle()
        Arayüzde(Sub()
                     Dim açık As Boolean = Ana().AltlikAracCubugu.Visible
                     Ana().tsMaracCubugu.PerformClick()
                     Assert.NotEqual(açık, Ana().AltlikAracCubugu.Visible)
                     Assert.Equal(Ana().AltlikAracCubugu.Visible, Gorunum.CubukArac <> 0)
                     Ana().tsMaracCubugu.PerformClick()
                     Assert.Equal(açık, Ana().AltlikAracCubugu.Visible)

                     Ana().tsMCubukTamEkran.PerformClick()
                     Assert.False(Ana().AltlikAracCubugu.Visible)
                     Assert.False(Ana().DurumCubugu.Visible)
                     Assert.False(Ana().tsMaracCubugu.Enabled)
                     Ana().tsMCubukTamEkran.PerformClick()
                     Assert.Equal(açık, Ana().AltlikAracCubugu.Visible)
                     Assert.True(Ana().tsMaracCubugu.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TablayaİnerGeriGelirVeYarımPencereOlur()
        ProgramOturumu.Çalıştır(GetType(GorunumTestleri), NameOf(TablaVeYarımPencere), True)
    End Sub

    ''' <summary>
    ''' Sending the form to the tray hides it and shows the notify icon, and the notify menu's show
    ''' item swaps both back. The half-window command needs Normal state and a width of half the
    ''' primary screen's working area using integer division, so a 1366-pixel-wide area gives 683.
    ''' </summary>
    Private Shared Sub TablaVeYarımPencere()
        AçılışıBekle()
        Arayüzde(Sub()
                     Ana().mKomutlarTabla.PerformClick()
                     Assert.False(Ana().Visible)
                     Assert.True(Ana().Notify.Visible)
                     Ana().NotifyMenuGöster.PerformClick()
                     Assert.True(Ana().Visible)
                     Assert.False(Ana().Notify.Visible)
                     Ana().mKomutlarYarim.PerformClick()
                     Assert.Equal(FormWindowState.Normal, Ana().WindowState)
                     Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width \ 2, Ana().Width)
                 End Sub)
    End Sub
End Class
