Imports System.Threading
Imports MelriVel

''' <summary>Başlangıç, çıkış, açılış şifresi ve şifre pencereleri.</summary>
Public Class BaslangicTestleri

    <Fact>
    Public Sub ÖğretmenSürümüAyarlarlaVeSürümMenüleriyleAçılır()
        ' The scenario is passed by name to ProgramOturumu.Çalıştır; the True flag here goes with
        ' the enmProgram.Server assertion in ÖğretmenAçılışı.
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(ÖğretmenAçılışı), True)
    End Sub

    Private Shared Sub ÖğretmenAçılışı()
        AçılışıBekle()
        Assert.Equal(enmProgram.Server, ProgramTipi)
        Assert.Equal("Türkçe", Gorunum.Dil)
        Arayüzde(Sub()
                     Assert.True(Ana().umKitap.Available)
                     Assert.True(Ana().umSunucu.Available)
                     Assert.Equal("Kitap", Ana().umKitap.Text)
                     ' The connection status label is hidden in the True-flag run but expected
                     ' visible in the False-flag run.
                     Assert.False(Ana().lblBaglantiDurumu.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ÖğrenciSürümüKısaMenülerleAçılır()
        ' The False flag goes with the enmProgram.Client assertion and the reduced menu checks in
        ' ÖğrenciAçılışı.
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(ÖğrenciAçılışı), False)
    End Sub

    Private Shared Sub ÖğrenciAçılışı()
        AçılışıBekle()
        Assert.Equal(enmProgram.Client, ProgramTipi)
        Arayüzde(Sub()
                     Assert.False(Ana().umKitap.Available)
                     Assert.False(Ana().umSunucu.Available)
                     Assert.True(Ana().umTest.Available)
                     Assert.False(Ana().mTestOluştur.Available)
                     Assert.True(Ana().lblBaglantiDurumu.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ÇıkışBağlantılarıVeVeritabanınıKapatır()
        Try
            ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(Çıkış), True)
        Finally
            Process.Start("bash", """" & DepoKökü() & "/stubs/melrivel"" --db-only").WaitForExit()
        End Try
        Assert.True(VeritabanıÇalışıyor())
    End Sub

    Private Shared Sub Çıkış()
        AçılışıBekle()
        Assert.Equal(ConnectionState.Open, Ayar.con.State)
        ' The main window is held in a local so that IsDisposed can still be checked after the
        ' exit click.
        Dim pencere As frmTaban = Arayüzden(Function() Ana())
        Arayüzde(Sub() pencere.mKitapCikis.PerformClick())
        Assert.True(pencere.IsDisposed)
        Assert.Equal(ConnectionState.Closed, Ayar.con.State)
        ' Database shutdown is polled every 200 ms for up to 30 seconds instead of being asserted
        ' immediately after the exit click.
        Dim son As Date = Date.Now.AddSeconds(30)
        While VeritabanıÇalışıyor() AndAlso Date.Now < son
            Thread.Sleep(200)
        End While
        Assert.False(VeritabanıÇalışıyor(), "MysqlKapat veritabanını durdurur")
    End Sub

    <Fact>
    Public Sub İlkAçılışPenceresiBirKezGelir()
        ' The three sessions run in order and share only what the first one writes to the ayarlar
        ' table, so they cannot be split into separate tests.
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(İlkAçılışıSıfırla), True)
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(İlkAçılışGelir), True)
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(İlkAçılışGelmez), True)
    End Sub

    Private Shared Sub İlkAçılışıSıfırla()
        AçılışıBekle()
        Mysql_Veritabani.BilgiSetleString("ayarlar", "Kimlik", "SifreDegistirme", "", "1")
    End Sub

    Private Shared Sub İlkAçılışGelir()
        ' AçılışıBekle's Boolean result is expected True in the session right after the reset and
        ' False in the next one.
        Assert.True(AçılışıBekle(), "SifreDegistirme boşken ilk açılış penceresi gelir")
    End Sub

    Private Shared Sub İlkAçılışGelmez()
        Assert.False(AçılışıBekle())
    End Sub

    <Fact>
    Public Sub AçılışŞifresiKaydedilirVeSonrakiAçılıştaSorulur()
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(ŞifreyiKoy), True)
        ProgramOturumu.Çalıştır(GetType(BaslangicTestleri), NameOf(ŞifreyleAç), True)
    End Sub

    Private Shared Sub ŞifreyiKoy()
        AçılışıBekle()
        ' The click is started rather than awaited, because it opens the settings window that
        ' PencereBekle then waits for and the test fills in.
        ArayüzdeBaşlat(Sub() Ana().mAyarlarAçılışŞifresi.PerformClick())
        Dim ayar As frmGorunumAyarları = CType(PencereBekle("frmGorunumAyarları"), frmGorunumAyarları)
        Arayüzde(Sub()
                     Assert.Same(ayar.TabSifre, ayar.TabTaban.SelectedTab)
                     ayar.txtSifre1.Text = "kalem42"
                     ayar.txtSifre2.Text = "kalem24"
                     ayar.TabTaban.SelectedIndex = 0
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Assert.Equal("", AçılışŞifresi)
        Arayüzde(Sub()
                     Assert.False(ayar.IsDisposed, "farklı iki şifre kaydedilmez")
                     Assert.Same(ayar.TabSifre, ayar.TabTaban.SelectedTab)
                     ayar.txtSifre2.Text = "kalem42"
                     ayar.btnTamam.PerformClick()
                 End Sub)
        Dim saklanan As String = Mysql_Veritabani.BilgiGetirYoksaAlanOluştur("ayarlar", "Kimlik", "AcilisSifresi", "string", "")
        ' The stored value must differ from the typed text, while the in-memory AçılışŞifresi
        ' holds the plain "kalem42".
        Assert.NotEqual("kalem42", saklanan)
        Assert.Equal("kalem42", AçılışŞifresi)
    End Sub

    Private Shared Sub ŞifreyleAç()
        ' A new session shows the password prompt first, so it is awaited directly and not after
        ' AçılışıBekle.
        Dim giriş As frmGirisSifresi = CType(PencereBekle("frmGirisSifresi"), frmGirisSifresi)
        Try
            Arayüzde(Sub()
                         giriş.txtSifre.Text = "yanlış"
                         giriş.btnGit.PerformClick()
                     End Sub)
            Assert.True(Arayüzden(Function() giriş.Visible), "yanlış şifre reddedilir")
            Arayüzde(Sub()
                         giriş.txtSifre.Text = "kalem42"
                         giriş.btnGit.PerformClick()
                     End Sub)
            AçılışıBekle()
            Assert.True(Arayüzden(Function() Ana().Visible AndAlso Not giriş.Visible))
        Finally
            ' Clears the opening password even if an assertion above fails.
            AçılışŞifresi = ""
        End Try
    End Sub
End Class
