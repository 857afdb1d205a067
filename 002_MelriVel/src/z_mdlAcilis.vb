''' <summary>
''' Runs the program's startup sequence: AcilisAyarlari resolves folder paths and server or client
''' mode, starts MySQL, positions objects, fills the lookup tables, builds the database connections,
''' then creates the shared helper objects and sets the initial UI. DizileriSetle fills the shared
''' answer-order tables CevapKar2 to CevapKar8 and the message text arrays, and seeds the random
''' number generator. KlasörYollarınıOluştur must run before BağlantılarOluşsun, because
''' BağlantılarOluşsun reads YolKlasor.MysqlData. BağlantılarOluşsun ends the process with End if
''' the MySQL connection, the required data files or the settings connection fail, so in that case
''' nothing after it in AcilisAyarlari runs.
''' </summary>
Module z_mdlAcilis

    ''' <summary>
    ''' B.ProgramYükleniyor stays True for the whole sequence. B.ProgramYüklendi is set only after
    ''' every step has returned, including the wait for the server in client mode. If
    ''' BağlantılarOluşsun ends the process, neither flag is changed back.
    ''' </summary>
    Sub AcilisAyarlari()
        Dim i As Integer
        Dim durum As Boolean = False

        B.ProgramYükleniyor = True
        ' Must stay first. It fills YolKlasor and sets ProgramTipi; BağlantılarOluşsun reads
        ' YolKlasor.MysqlData, and the client check near the end reads ProgramTipi.
        KlasörYollarınıOluştur()
        MysqlBaşlat()
        NesneleriKonumlandir()
        DizileriSetle()
        ' On failure this step ends the process, so the lines after it only run once the
        ' connection objects have been built, the two data files were found and the settings
        ' connection was opened.
        BağlantılarOluşsun()
        AyarlarVeritabanınıGerekirseGüncelle()

        ' All three version numbers start at 1 on every launch.
        Versiyonlar.KitapDosyası = 1
        Versiyonlar.TestDosyası = 1
        Versiyonlar.Bebek = 1
        ' Gives each of the ten slots 0 to 9 of EklenenSoru.Secenekler2 its own new, empty
        ' MemoryStream, so every slot in that range holds a stream after startup. No slot above 9
        ' is touched here.
        For i = 0 To 9
            EklenenSoru.Secenekler2(i) = New IO.MemoryStream
        Next
        ' These shared helper objects are created after BağlantılarOluşsun, so they only come into
        ' existence once that step has succeeded.
        Yazdır = New ClassYazdırma
        Test = New ClassTest
        Gorunum = New ClassGorunum
        SunucuClient = New ClassSunucuClient

        ' The toolbar, status bar and top menu text colors are set to black before
        ' Gonder.AracCubuguAyarlariniYap configures the toolbar.
        frmTaban.AracCubugu.ForeColor = Color.Black
        frmTaban.DurumCubugu.ForeColor = Color.Black
        frmTaban.MenuUst.ForeColor = Color.Black

        Gonder.AracCubuguAyarlariniYap()

        ' Set before GenelEtiketleriYukle and BaslangicGörünümü run, so any read of db.MaxSoru
        ' during those calls sees 2.
        db.MaxSoru = 2
        GenelEtiketleriYukle()
        BaslangicGörünümü()
        AltiÇizilecekKelimeleriBelirle()
        İşletimSistemiTipiniTespitEt()
        ' Only a client waits here. ProgramTipi comes from the presence of mod.ini, checked in
        ' KlasörYollarınıOluştur, and the loading flags below change only after this wait returns.
        If ProgramTipi = enmProgram.Client Then
            ServerdanBağlanMesajıBekle()
        End If
        B.ProgramYükleniyor = False
        B.ProgramYüklendi = True
    End Sub

    ''' <summary>
    ''' Fills fixed tables. For each n from 8 down to 2, CevapKarn gets rows 0 to 15, and each row
    ''' places the 1-based values 1 to n across columns 0 to n-1 in some order. Row 0 of every table
    ''' is the natural order 1, 2, ..., n. The method then fills the error and section message
    ''' arrays and seeds the generator with Randomize.
    ''' </summary>
    Public Sub DizileriSetle()
        ' Example: row 1 of this table reads 1,5,4,8,2,7,3,6, so column 1 holds 5 and column 7
        ' holds 6. No value repeats within any of the 16 rows of this table.
        CevapKar8(0, 0) = 1
        CevapKar8(0, 1) = 2
        CevapKar8(0, 2) = 3
        CevapKar8(0, 3) = 4
        CevapKar8(0, 4) = 5
        CevapKar8(0, 5) = 6
        CevapKar8(0, 6) = 7
        CevapKar8(0, 7) = 8
        CevapKar8(1, 0) = 1
        CevapKar8(1, 1) = 5
        CevapKar8(1, 2) = 4
        CevapKar8(1, 3) = 8
        CevapKar8(1, 4) = 2
        CevapKar8(1, 5) = 7
        CevapKar8(1, 6) = 3
        CevapKar8(1, 7) = 6
        CevapKar8(2, 0) = 1
        CevapKar8(2, 1) = 8
        CevapKar8(2, 2) = 7
        CevapKar8(2, 3) = 5
        CevapKar8(2, 4) = 3
        CevapKar8(2, 5) = 4
        CevapKar8(2, 6) = 2
        CevapKar8(2, 7) = 6
        CevapKar8(3, 0) = 2
        CevapKar8(3, 1) = 5
        CevapKar8(3, 2) = 4
        CevapKar8(3, 3) = 6
        CevapKar8(3, 4) = 7
        CevapKar8(3, 5) = 1
        CevapKar8(3, 6) = 3
        CevapKar8(3, 7) = 8
        CevapKar8(4, 0) = 2
        CevapKar8(4, 1) = 8
        CevapKar8(4, 2) = 7
        CevapKar8(4, 3) = 3
        CevapKar8(4, 4) = 5
        CevapKar8(4, 5) = 6
        CevapKar8(4, 6) = 1
        CevapKar8(4, 7) = 4
        CevapKar8(5, 0) = 3
        CevapKar8(5, 1) = 5
        CevapKar8(5, 2) = 4
        CevapKar8(5, 3) = 1
        CevapKar8(5, 4) = 8
        CevapKar8(5, 5) = 6
        CevapKar8(5, 6) = 2
        CevapKar8(5, 7) = 7
        CevapKar8(6, 0) = 3
        CevapKar8(6, 1) = 8
        CevapKar8(6, 2) = 7
        CevapKar8(6, 3) = 1
        CevapKar8(6, 4) = 2
        CevapKar8(6, 5) = 4
        CevapKar8(6, 6) = 5
        CevapKar8(6, 7) = 6
        CevapKar8(7, 0) = 4
        CevapKar8(7, 1) = 5
        CevapKar8(7, 2) = 2
        CevapKar8(7, 3) = 8
        CevapKar8(7, 4) = 1
        CevapKar8(7, 5) = 7
        CevapKar8(7, 6) = 3
        CevapKar8(7, 7) = 6
        CevapKar8(8, 0) = 4
        CevapKar8(8, 1) = 8
        CevapKar8(8, 2) = 6
        CevapKar8(8, 3) = 5
        CevapKar8(8, 4) = 2
        CevapKar8(8, 5) = 3
        CevapKar8(8, 6) = 1
        CevapKar8(8, 7) = 7
        CevapKar8(9, 0) = 5
        CevapKar8(9, 1) = 4
        CevapKar8(9, 2) = 2
        CevapKar8(9, 3) = 6
        CevapKar8(9, 4) = 7
        CevapKar8(9, 5) = 1
        CevapKar8(9, 6) = 3
        CevapKar8(9, 7) = 8
        CevapKar8(10, 0) = 5
        CevapKar8(10, 1) = 8
        CevapKar8(10, 2) = 6
        CevapKar8(10, 3) = 2
        CevapKar8(10, 4) = 4
        CevapKar8(10, 5) = 7
        CevapKar8(10, 6) = 1
        CevapKar8(10, 7) = 3
        CevapKar8(11, 0) = 6
        CevapKar8(11, 1) = 4
        CevapKar8(11, 2) = 2
        CevapKar8(11, 3) = 1
        CevapKar8(11, 4) = 8
        CevapKar8(11, 5) = 5
        CevapKar8(11, 6) = 3
        CevapKar8(11, 7) = 7
        CevapKar8(12, 0) = 6
        CevapKar8(12, 1) = 8
        CevapKar8(12, 2) = 5
        CevapKar8(12, 3) = 1
        CevapKar8(12, 4) = 2
        CevapKar8(12, 5) = 3
        CevapKar8(12, 6) = 4
        CevapKar8(12, 7) = 7
        CevapKar8(13, 0) = 7
        CevapKar8(13, 1) = 4
        CevapKar8(13, 2) = 1
        CevapKar8(13, 3) = 8
        CevapKar8(13, 4) = 2
        CevapKar8(13, 5) = 6
        CevapKar8(13, 6) = 3
        CevapKar8(13, 7) = 5
        CevapKar8(14, 0) = 7
        CevapKar8(14, 1) = 8
        CevapKar8(14, 2) = 4
        CevapKar8(14, 3) = 5
        CevapKar8(14, 4) = 2
        CevapKar8(14, 5) = 3
        CevapKar8(14, 6) = 1
        CevapKar8(14, 7) = 6
        CevapKar8(15, 0) = 8
        CevapKar8(15, 1) = 4
        CevapKar8(15, 2) = 1
        CevapKar8(15, 3) = 5
        CevapKar8(15, 4) = 6
        CevapKar8(15, 5) = 2
        CevapKar8(15, 6) = 3
        CevapKar8(15, 7) = 7

        ' Same layout with seven columns. Row 3, for instance, is 2,1,4,5,3,6,7, and every row
        ' here uses each of 1 to 7 exactly once.
        CevapKar7(0, 0) = 1
        CevapKar7(0, 1) = 2
        CevapKar7(0, 2) = 3
        CevapKar7(0, 3) = 4
        CevapKar7(0, 4) = 5
        CevapKar7(0, 5) = 6
        CevapKar7(0, 6) = 7
        CevapKar7(1, 0) = 1
        CevapKar7(1, 1) = 4
        CevapKar7(1, 2) = 2
        CevapKar7(1, 3) = 5
        CevapKar7(1, 4) = 7
        CevapKar7(1, 5) = 3
        CevapKar7(1, 6) = 6
        CevapKar7(2, 0) = 1
        CevapKar7(2, 1) = 6
        CevapKar7(2, 2) = 2
        CevapKar7(2, 3) = 7
        CevapKar7(2, 4) = 4
        CevapKar7(2, 5) = 3
        CevapKar7(2, 6) = 5
        CevapKar7(3, 0) = 2
        CevapKar7(3, 1) = 1
        CevapKar7(3, 2) = 4
        CevapKar7(3, 3) = 5
        CevapKar7(3, 4) = 3
        CevapKar7(3, 5) = 6
        CevapKar7(3, 6) = 7
        CevapKar7(4, 0) = 2
        CevapKar7(4, 1) = 4
        CevapKar7(4, 2) = 3
        CevapKar7(4, 3) = 6
        CevapKar7(4, 4) = 7
        CevapKar7(4, 5) = 1
        CevapKar7(4, 6) = 5
        CevapKar7(5, 0) = 2
        CevapKar7(5, 1) = 6
        CevapKar7(5, 2) = 4
        CevapKar7(5, 3) = 1
        CevapKar7(5, 4) = 5
        CevapKar7(5, 5) = 3
        CevapKar7(5, 6) = 7
        CevapKar7(6, 0) = 3
        CevapKar7(6, 1) = 1
        CevapKar7(6, 2) = 5
        CevapKar7(6, 3) = 6
        CevapKar7(6, 4) = 2
        CevapKar7(6, 5) = 4
        CevapKar7(6, 6) = 7
        CevapKar7(7, 0) = 3
        CevapKar7(7, 1) = 4
        CevapKar7(7, 2) = 5
        CevapKar7(7, 3) = 7
        CevapKar7(7, 4) = 6
        CevapKar7(7, 5) = 1
        CevapKar7(7, 6) = 2
        CevapKar7(8, 0) = 3
        CevapKar7(8, 1) = 6
        CevapKar7(8, 2) = 5
        CevapKar7(8, 3) = 2
        CevapKar7(8, 4) = 4
        CevapKar7(8, 5) = 1
        CevapKar7(8, 6) = 7
        CevapKar7(9, 0) = 4
        CevapKar7(9, 1) = 1
        CevapKar7(9, 2) = 6
        CevapKar7(9, 3) = 7
        CevapKar7(9, 4) = 2
        CevapKar7(9, 5) = 3
        CevapKar7(9, 6) = 5
        CevapKar7(10, 0) = 4
        CevapKar7(10, 1) = 3
        CevapKar7(10, 2) = 7
        CevapKar7(10, 3) = 1
        CevapKar7(10, 4) = 6
        CevapKar7(10, 5) = 2
        CevapKar7(10, 6) = 5
        CevapKar7(11, 0) = 4
        CevapKar7(11, 1) = 6
        CevapKar7(11, 2) = 7
        CevapKar7(11, 3) = 3
        CevapKar7(11, 4) = 2
        CevapKar7(11, 5) = 1
        CevapKar7(11, 6) = 5
        CevapKar7(12, 0) = 5
        CevapKar7(12, 1) = 2
        CevapKar7(12, 2) = 1
        CevapKar7(12, 3) = 3
        CevapKar7(12, 4) = 4
        CevapKar7(12, 5) = 6
        CevapKar7(12, 6) = 7
        CevapKar7(13, 0) = 5
        CevapKar7(13, 1) = 4
        CevapKar7(13, 2) = 1
        CevapKar7(13, 3) = 3
        CevapKar7(13, 4) = 7
        CevapKar7(13, 5) = 2
        CevapKar7(13, 6) = 6
        CevapKar7(14, 0) = 5
        CevapKar7(14, 1) = 7
        CevapKar7(14, 2) = 1
        CevapKar7(14, 3) = 6
        CevapKar7(14, 4) = 3
        CevapKar7(14, 5) = 2
        CevapKar7(14, 6) = 4
        CevapKar7(15, 0) = 6
        CevapKar7(15, 1) = 2
        CevapKar7(15, 2) = 3
        CevapKar7(15, 3) = 4
        CevapKar7(15, 4) = 1
        CevapKar7(15, 5) = 5
        CevapKar7(15, 6) = 7

        ' Six columns. Rows 0 to 4 start with 1, rows 5 to 9 with 2, rows 10 to 14 with 3, and row
        ' 15 is 4,1,5,3,6,2.
        CevapKar6(0, 0) = 1
        CevapKar6(0, 1) = 2
        CevapKar6(0, 2) = 3
        CevapKar6(0, 3) = 4
        CevapKar6(0, 4) = 5
        CevapKar6(0, 5) = 6
        CevapKar6(1, 0) = 1
        CevapKar6(1, 1) = 3
        CevapKar6(1, 2) = 2
        CevapKar6(1, 3) = 4
        CevapKar6(1, 4) = 6
        CevapKar6(1, 5) = 5
        CevapKar6(2, 0) = 1
        CevapKar6(2, 1) = 4
        CevapKar6(2, 2) = 2
        CevapKar6(2, 3) = 5
        CevapKar6(2, 4) = 3
        CevapKar6(2, 5) = 6
        CevapKar6(3, 0) = 1
        CevapKar6(3, 1) = 5
        CevapKar6(3, 2) = 2
        CevapKar6(3, 3) = 4
        CevapKar6(3, 4) = 6
        CevapKar6(3, 5) = 3
        CevapKar6(4, 0) = 1
        CevapKar6(4, 1) = 6
        CevapKar6(4, 2) = 2
        CevapKar6(4, 3) = 5
        CevapKar6(4, 4) = 3
        CevapKar6(4, 5) = 4
        CevapKar6(5, 0) = 2
        CevapKar6(5, 1) = 1
        CevapKar6(5, 2) = 3
        CevapKar6(5, 3) = 6
        CevapKar6(5, 4) = 5
        CevapKar6(5, 5) = 4
        CevapKar6(6, 0) = 2
        CevapKar6(6, 1) = 3
        CevapKar6(6, 2) = 4
        CevapKar6(6, 3) = 1
        CevapKar6(6, 4) = 5
        CevapKar6(6, 5) = 6
        CevapKar6(7, 0) = 2
        CevapKar6(7, 1) = 4
        CevapKar6(7, 2) = 3
        CevapKar6(7, 3) = 1
        CevapKar6(7, 4) = 6
        CevapKar6(7, 5) = 5
        CevapKar6(8, 0) = 2
        CevapKar6(8, 1) = 5
        CevapKar6(8, 2) = 3
        CevapKar6(8, 3) = 4
        CevapKar6(8, 4) = 1
        CevapKar6(8, 5) = 6
        CevapKar6(9, 0) = 2
        CevapKar6(9, 1) = 6
        CevapKar6(9, 2) = 3
        CevapKar6(9, 3) = 4
        CevapKar6(9, 4) = 5
        CevapKar6(9, 5) = 1
        CevapKar6(10, 0) = 3
        CevapKar6(10, 1) = 1
        CevapKar6(10, 2) = 4
        CevapKar6(10, 3) = 6
        CevapKar6(10, 4) = 2
        CevapKar6(10, 5) = 5
        CevapKar6(11, 0) = 3
        CevapKar6(11, 1) = 2
        CevapKar6(11, 2) = 4
        CevapKar6(11, 3) = 6
        CevapKar6(11, 4) = 5
        CevapKar6(11, 5) = 1
        CevapKar6(12, 0) = 3
        CevapKar6(12, 1) = 4
        CevapKar6(12, 2) = 5
        CevapKar6(12, 3) = 1
        CevapKar6(12, 4) = 2
        CevapKar6(12, 5) = 6
        CevapKar6(13, 0) = 3
        CevapKar6(13, 1) = 5
        CevapKar6(13, 2) = 4
        CevapKar6(13, 3) = 1
        CevapKar6(13, 4) = 6
        CevapKar6(13, 5) = 2
        CevapKar6(14, 0) = 3
        CevapKar6(14, 1) = 6
        CevapKar6(14, 2) = 4
        CevapKar6(14, 3) = 2
        CevapKar6(14, 4) = 1
        CevapKar6(14, 5) = 5
        CevapKar6(15, 0) = 4
        CevapKar6(15, 1) = 1
        CevapKar6(15, 2) = 5
        CevapKar6(15, 3) = 3
        CevapKar6(15, 4) = 6
        CevapKar6(15, 5) = 2

        ' Five columns, grouped like the six-column table: rows 0 to 4 start with 1, rows 5 to 9
        ' with 2, rows 10 to 14 with 3, and row 15 is 4,1,3,5,2.
        CevapKar5(0, 0) = 1
        CevapKar5(0, 1) = 2
        CevapKar5(0, 2) = 3
        CevapKar5(0, 3) = 4
        CevapKar5(0, 4) = 5
        CevapKar5(1, 0) = 1
        CevapKar5(1, 1) = 2
        CevapKar5(1, 2) = 5
        CevapKar5(1, 3) = 4
        CevapKar5(1, 4) = 3
        CevapKar5(2, 0) = 1
        CevapKar5(2, 1) = 3
        CevapKar5(2, 2) = 5
        CevapKar5(2, 3) = 2
        CevapKar5(2, 4) = 4
        CevapKar5(3, 0) = 1
        CevapKar5(3, 1) = 4
        CevapKar5(3, 2) = 3
        CevapKar5(3, 3) = 5
        CevapKar5(3, 4) = 2
        CevapKar5(4, 0) = 1
        CevapKar5(4, 1) = 5
        CevapKar5(4, 2) = 3
        CevapKar5(4, 3) = 2
        CevapKar5(4, 4) = 4
        CevapKar5(5, 0) = 2
        CevapKar5(5, 1) = 1
        CevapKar5(5, 2) = 3
        CevapKar5(5, 3) = 5
        CevapKar5(5, 4) = 4
        CevapKar5(6, 0) = 2
        CevapKar5(6, 1) = 3
        CevapKar5(6, 2) = 1
        CevapKar5(6, 3) = 4
        CevapKar5(6, 4) = 5
        CevapKar5(7, 0) = 2
        CevapKar5(7, 1) = 3
        CevapKar5(7, 2) = 5
        CevapKar5(7, 3) = 4
        CevapKar5(7, 4) = 1
        CevapKar5(8, 0) = 2
        CevapKar5(8, 1) = 4
        CevapKar5(8, 2) = 5
        CevapKar5(8, 3) = 1
        CevapKar5(8, 4) = 3
        CevapKar5(9, 0) = 2
        CevapKar5(9, 1) = 5
        CevapKar5(9, 2) = 3
        CevapKar5(9, 3) = 4
        CevapKar5(9, 4) = 1
        CevapKar5(10, 0) = 3
        CevapKar5(10, 1) = 1
        CevapKar5(10, 2) = 4
        CevapKar5(10, 3) = 2
        CevapKar5(10, 4) = 5
        CevapKar5(11, 0) = 3
        CevapKar5(11, 1) = 2
        CevapKar5(11, 2) = 1
        CevapKar5(11, 3) = 5
        CevapKar5(11, 4) = 4
        CevapKar5(12, 0) = 3
        CevapKar5(12, 1) = 4
        CevapKar5(12, 2) = 1
        CevapKar5(12, 3) = 2
        CevapKar5(12, 4) = 5
        CevapKar5(13, 0) = 3
        CevapKar5(13, 1) = 4
        CevapKar5(13, 2) = 5
        CevapKar5(13, 3) = 2
        CevapKar5(13, 4) = 1
        CevapKar5(14, 0) = 3
        CevapKar5(14, 1) = 5
        CevapKar5(14, 2) = 4
        CevapKar5(14, 3) = 1
        CevapKar5(14, 4) = 2
        CevapKar5(15, 0) = 4
        CevapKar5(15, 1) = 1
        CevapKar5(15, 2) = 3
        CevapKar5(15, 3) = 5
        CevapKar5(15, 4) = 2

        ' Rows 0 to 5 are all six orderings that begin with 1, and rows 6 to 9 are four of those
        ' that begin with 2. Rows 10 to 12 begin with 4 and rows 13 to 15 with 3. No two of the 16
        ' rows are equal.
        CevapKar4(0, 0) = 1
        CevapKar4(0, 1) = 2
        CevapKar4(0, 2) = 3
        CevapKar4(0, 3) = 4
        CevapKar4(1, 0) = 1
        CevapKar4(1, 1) = 2
        CevapKar4(1, 2) = 4
        CevapKar4(1, 3) = 3
        CevapKar4(2, 0) = 1
        CevapKar4(2, 1) = 3
        CevapKar4(2, 2) = 2
        CevapKar4(2, 3) = 4
        CevapKar4(3, 0) = 1
        CevapKar4(3, 1) = 3
        CevapKar4(3, 2) = 4
        CevapKar4(3, 3) = 2
        CevapKar4(4, 0) = 1
        CevapKar4(4, 1) = 4
        CevapKar4(4, 2) = 2
        CevapKar4(4, 3) = 3
        CevapKar4(5, 0) = 1
        CevapKar4(5, 1) = 4
        CevapKar4(5, 2) = 3
        CevapKar4(5, 3) = 2
        CevapKar4(6, 0) = 2
        CevapKar4(6, 1) = 1
        CevapKar4(6, 2) = 3
        CevapKar4(6, 3) = 4
        CevapKar4(7, 0) = 2
        CevapKar4(7, 1) = 1
        CevapKar4(7, 2) = 4
        CevapKar4(7, 3) = 3
        CevapKar4(8, 0) = 2
        CevapKar4(8, 1) = 3
        CevapKar4(8, 2) = 1
        CevapKar4(8, 3) = 4
        CevapKar4(9, 0) = 2
        CevapKar4(9, 1) = 3
        CevapKar4(9, 2) = 4
        CevapKar4(9, 3) = 1
        CevapKar4(10, 0) = 4
        CevapKar4(10, 1) = 2
        CevapKar4(10, 2) = 1
        CevapKar4(10, 3) = 3
        CevapKar4(11, 0) = 4
        CevapKar4(11, 1) = 3
        CevapKar4(11, 2) = 1
        CevapKar4(11, 3) = 2
        CevapKar4(12, 0) = 4
        CevapKar4(12, 1) = 3
        CevapKar4(12, 2) = 2
        CevapKar4(12, 3) = 1
        CevapKar4(13, 0) = 3
        CevapKar4(13, 1) = 1
        CevapKar4(13, 2) = 4
        CevapKar4(13, 3) = 2
        CevapKar4(14, 0) = 3
        CevapKar4(14, 1) = 2
        CevapKar4(14, 2) = 1
        CevapKar4(14, 3) = 4
        CevapKar4(15, 0) = 3
        CevapKar4(15, 1) = 2
        CevapKar4(15, 2) = 4
        CevapKar4(15, 3) = 1

        ' Three values allow only six orderings, so 16 rows must repeat. Row 6 equals row 5
        ' (3,2,1), rows 7 to 11 repeat rows 1 to 5, and rows 12 to 15 repeat rows 0 to 3.
        CevapKar3(0, 0) = 1
        CevapKar3(0, 1) = 2
        CevapKar3(0, 2) = 3
        CevapKar3(1, 0) = 1
        CevapKar3(1, 1) = 3
        CevapKar3(1, 2) = 2
        CevapKar3(2, 0) = 2
        CevapKar3(2, 1) = 1
        CevapKar3(2, 2) = 3
        CevapKar3(3, 0) = 2
        CevapKar3(3, 1) = 3
        CevapKar3(3, 2) = 1
        CevapKar3(4, 0) = 3
        CevapKar3(4, 1) = 1
        CevapKar3(4, 2) = 2
        CevapKar3(5, 0) = 3
        CevapKar3(5, 1) = 2
        CevapKar3(5, 2) = 1
        CevapKar3(6, 0) = 3
        CevapKar3(6, 1) = 2
        CevapKar3(6, 2) = 1
        CevapKar3(7, 0) = 1
        CevapKar3(7, 1) = 3
        CevapKar3(7, 2) = 2
        CevapKar3(8, 0) = 2
        CevapKar3(8, 1) = 1
        CevapKar3(8, 2) = 3
        CevapKar3(9, 0) = 2
        CevapKar3(9, 1) = 3
        CevapKar3(9, 2) = 1
        CevapKar3(10, 0) = 3
        CevapKar3(10, 1) = 1
        CevapKar3(10, 2) = 2
        CevapKar3(11, 0) = 3
        CevapKar3(11, 1) = 2
        CevapKar3(11, 2) = 1
        CevapKar3(12, 0) = 1
        CevapKar3(12, 1) = 2
        CevapKar3(12, 2) = 3
        CevapKar3(13, 0) = 1
        CevapKar3(13, 1) = 3
        CevapKar3(13, 2) = 2
        CevapKar3(14, 0) = 2
        CevapKar3(14, 1) = 1
        CevapKar3(14, 2) = 3
        CevapKar3(15, 0) = 2
        CevapKar3(15, 1) = 3
        CevapKar3(15, 2) = 1

        ' Row 0 is 1,2 and row 1 is 2,1.
        CevapKar2(0, 0) = 1
        CevapKar2(0, 1) = 2
        CevapKar2(1, 0) = 2
        CevapKar2(1, 1) = 1

        ' Each even row from 2 to 14 is written twice, and the second pair, 1,2, is the value that
        ' remains. Odd rows 3 to 15 end as 2,1. The net result is that the table alternates 1,2
        ' and 2,1 by row parity, matching rows 0 and 1.
        CevapKar2(2, 0) = 2
        CevapKar2(2, 1) = 1
        CevapKar2(2, 0) = 1
        CevapKar2(2, 1) = 2
        CevapKar2(3, 0) = 2
        CevapKar2(3, 1) = 1
        CevapKar2(4, 0) = 2
        CevapKar2(4, 1) = 1
        CevapKar2(4, 0) = 1
        CevapKar2(4, 1) = 2
        CevapKar2(5, 0) = 2
        CevapKar2(5, 1) = 1
        CevapKar2(6, 0) = 2
        CevapKar2(6, 1) = 1
        CevapKar2(6, 0) = 1
        CevapKar2(6, 1) = 2
        CevapKar2(7, 0) = 2
        CevapKar2(7, 1) = 1
        CevapKar2(8, 0) = 2
        CevapKar2(8, 1) = 1
        CevapKar2(8, 0) = 1
        CevapKar2(8, 1) = 2
        CevapKar2(9, 0) = 2
        CevapKar2(9, 1) = 1
        CevapKar2(10, 0) = 2
        CevapKar2(10, 1) = 1
        CevapKar2(10, 0) = 1
        CevapKar2(10, 1) = 2
        CevapKar2(11, 0) = 2
        CevapKar2(11, 1) = 1
        CevapKar2(12, 0) = 2
        CevapKar2(12, 1) = 1
        CevapKar2(12, 0) = 1
        CevapKar2(12, 1) = 2
        CevapKar2(13, 0) = 2
        CevapKar2(13, 1) = 1
        CevapKar2(14, 0) = 2
        CevapKar2(14, 1) = 1
        CevapKar2(14, 0) = 1
        CevapKar2(14, 1) = 2
        CevapKar2(15, 0) = 2
        CevapKar2(15, 1) = 1
        '-----------------------------------------------
        diziHataMesaji(0) = "Zaten ilk sayfadasınız."
        ' diziHataMesaji holds eight fixed Turkish user messages at indexes 0 to 7. They cover
        ' already being on the first or last page, no questions found in a topic, an unmarked
        ' correct answer, adding a question before a subtopic exists, an expired test time and
        ' creating a question inside the basket. Index 3 says the correct answer can only be
        ' changed once the answer shuffling option is turned off.
        diziHataMesaji(1) = "Zaten son sayfadasınız."
        diziHataMesaji(2) = "Bu konuda hiçbir soru bulunamadı."
        diziHataMesaji(3) = "Doğru cevabı değiştirebilmek için ---cevapları karıştır--- seçeneğini iptal ediniz..."
        diziHataMesaji(4) = "Doğru cevabı işaretlemeden işlemi tamamlayamazsınız."
        diziHataMesaji(5) = "Alt konu oluşturmadan soru ekleyemezsiniz."
        diziHataMesaji(6) = "Testi cevaplamak için verilen süre doldu."
        diziHataMesaji(7) = "Sepet içerisinde yeni soru oluşturamazsınız."
        '-----------------------------------------------------------
        MsjEkleBolum(1, 0) = ""
        ' MsjEkleBolum is indexed as (level, step). By its texts, level 1, 2 and 3 stand for
        ' lesson, topic and subtopic. Step 0 asks the user to pick the parent from the list, step
        ' 1 asks for the new name, and step 2 reports that the limit is full. Level 0 is not
        ' filled here.
        MsjEkleBolum(2, 0) = "Konu hangi dersin altına eklenecekse onu listeden seçin."
        MsjEkleBolum(3, 0) = "AltKonu hangi ders ve konunun altına eklenecekse onu listeden seçin."

        MsjEkleBolum(1, 1) = "Eklenecek dersin adını text kutusuna yazın."
        MsjEkleBolum(2, 1) = "Eklenecek konunun adını text kutusuna yazın."
        MsjEkleBolum(3, 1) = "Eklenecek altkonunun adını text kutusuna yazın."

        MsjEkleBolum(1, 2) = "Daha fazla ders ekleyemezsiniz, limit doldu."
        MsjEkleBolum(2, 2) = "Daha fazla konu ekleyemezsiniz, limit doldu."
        MsjEkleBolum(3, 2) = "Daha fazla altkonu ekleyemezsiniz, limit doldu."
        '--------------------------------------------
        MsjDeğiştirBolum(1, 0) = "Hangi dersin adı değştirilecekse onu listeden seçin"
        ' The rename texts use the same (level, step) layout: step 0 asks the user to pick the
        ' item to rename, step 1 asks for its new name, and step 2 is a confirmation question.
        MsjDeğiştirBolum(2, 0) = "Hangi konunun adı değştirilecekse onu listeden seçin"
        MsjDeğiştirBolum(3, 0) = "Hangi altkonunun adı değştirilecekse onu listeden seçin"

        MsjDeğiştirBolum(1, 1) = "Değiştirilecek dersin yeni adını text kutusuna yazın."
        MsjDeğiştirBolum(2, 1) = "Değiştirilecek konunun yeni adını text kutusuna yazın."
        MsjDeğiştirBolum(3, 1) = "Değiştirilecek altkonunun yeni adını text kutusuna yazın."

        ' These confirmation texts begin with a space and have no subject, so they read as a full
        ' question only with a name joined in front of them.
        MsjDeğiştirBolum(1, 2) = " dersinin adını değiştirmek istediğinizden emin misiniz?"
        MsjDeğiştirBolum(2, 2) = " konusunun adını değiştirmek istediğinizden emin misiniz?"
        MsjDeğiştirBolum(3, 2) = " altkonusunun adını değiştirmek istediğinizden emin misiniz?"
        '---------------------------------------------------
        MsjSilBolum(1, 0) = "Silinecek dersi listeden seçin"
        ' The delete texts fill steps 0 and 2 only; step 1 is not set for any level here. The
        ' level 1 and level 2 confirmations state that the lesson's topics, or the topic's
        ' subtopics, are deleted along with it.
        MsjSilBolum(2, 0) = "Silinecek konuyu listeden seçin"
        MsjSilBolum(3, 0) = "Silinecek altkonuyu listeden seçin"

        MsjSilBolum(1, 2) = " dersini ve tüm konularını silmek istediğinizden emin misiniz?"
        MsjSilBolum(2, 2) = " konusunu ve tüm altkonularını silmek istediğinizden emin misiniz?"
        MsjSilBolum(3, 2) = " altkonusunu silmek istediğinizden emin misiniz?"
        ' Randomize seeds the VB Rnd generator from the system timer, so Rnd sequences differ
        ' between runs.
        Randomize()

    End Sub

    ''' <summary>
    ''' Fills YolKlasor and YolDosya with the folder paths the rest of startup uses, and decides
    ''' ProgramTipi. It only builds strings and checks for one file; no folder is created here.
    ''' </summary>
    Private Sub KlasörYollarınıOluştur()
        YolKlasor.Program = Application.StartupPath
        YolKlasor.Resimler = YolKlasor.Program & "\Resimler\smiley\"
        YolKlasor.Logo = YolKlasor.Resimler & "\Logo\"

        ' The MySQL program files and the data folder both sit under the machine-wide common
        ' application data folder rather than under the install folder. MysqlData is where
        ' BağlantılarOluşsun looks for the ayarlar and soru_sepeti data files.
        YolKlasor.MysqlFiles = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Talvolix\MelriVel\MysqlFiles"
        YolKlasor.MysqlBin = YolKlasor.MysqlFiles & "\bin"
        YolKlasor.MysqlData = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Talvolix\MelriVel\Kitap ve Testler"
        ' Answers, tests and books all default to the current user's desktop. db.VeriTabanıKlasörü
        ' takes the books folder, so it starts as the desktop too.
        YolKlasor.Cevaplar = My.Computer.FileSystem.SpecialDirectories.Desktop
        YolKlasor.Testler = My.Computer.FileSystem.SpecialDirectories.Desktop
        YolKlasor.Kitaplar = My.Computer.FileSystem.SpecialDirectories.Desktop
        YolKlasor.Zip7ProgramYolu = YolKlasor.Program & "\7za.exe"

        db.VeriTabanıKlasörü = YolKlasor.Kitaplar

        YolDosya.SoruSepeti = "soru_sepeti"

        ' If mod.ini sits next to the executable, this instance runs as the server. Otherwise it
        ' is a client: it shows the connection status label on frmTaban, and AcilisAyarlari later
        ' waits for the server's message before finishing.
        If IO.File.Exists(YolKlasor.Program & "\" & "mod.ini") Then
            ProgramTipi = enmProgram.Server
        Else
            ProgramTipi = enmProgram.Client
            frmTaban.lblBaglantiDurumu.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Builds one MySqlConnection, data adapter, DataSet named "Set" and text command for each of
    ''' db, dbx and dbGonder, plus a second command, KomutX, for db. It then requires MysqleBağlan
    ''' to succeed and the two data files to exist. Finally it builds and opens the Ayar connection
    ''' to the ayarlar database.
    ''' </summary>
    Private Sub BağlantılarOluşsun()
        Try

            db.con = New MySql.Data.MySqlClient.MySqlConnection()
            dbx.con = New MySql.Data.MySqlClient.MySqlConnection()
            dbGonder.con = New MySql.Data.MySqlClient.MySqlConnection()

            db.da = New MySql.Data.MySqlClient.MySqlDataAdapter
            dbx.da = New MySql.Data.MySqlClient.MySqlDataAdapter
            dbGonder.da = New MySql.Data.MySqlClient.MySqlDataAdapter

            db.ds = New DataSet("Set")
            dbx.ds = New DataSet("Set")
            dbGonder.ds = New DataSet("Set")

            db.Komut = New MySql.Data.MySqlClient.MySqlCommand
            db.KomutX = New MySql.Data.MySqlClient.MySqlCommand
            dbx.Komut = New MySql.Data.MySqlClient.MySqlCommand
            dbGonder.Komut = New MySql.Data.MySqlClient.MySqlCommand

            ' Each command is bound to its own object's connection, and db.KomutX reuses db.con,
            ' so db's two commands share one connection. None of these three connections gets a
            ' connection string in this method.
            db.Komut.Connection = db.con
            db.KomutX.Connection = db.con
            dbx.Komut.Connection = dbx.con
            dbGonder.Komut.Connection = dbGonder.con

            db.Komut.CommandType = CommandType.Text
            db.KomutX.CommandType = CommandType.Text
            dbx.Komut.CommandType = CommandType.Text
            dbGonder.Komut.CommandType = CommandType.Text

            ' The process is stopped here if MysqleBağlan returns anything other than True, or if
            ' ayarlar.MYD or soru_sepeti\sorular.MYD is missing under YolKlasor.MysqlData. In
            ' either case it shows a message with code 4, waits 2000 ms and ends the process with
            ' End, so no later startup step runs. .MYD files hold MyISAM table data.
            If MysqleBağlan() = True Then
                ' Both files must exist. For example, if ayarlar.MYD is present but sorular.MYD is
                ' not, the Else branch runs and the program ends.
                If My.Computer.FileSystem.FileExists(YolKlasor.MysqlData & "\ayarlar\" & "ayarlar.MYD") = True And My.Computer.FileSystem.FileExists(YolKlasor.MysqlData & "\" & "soru_sepeti\sorular.MYD") = True Then
                    'Sorun Yok
                Else
                    GeçiciMesaj.Göster("", 4)
                    System.Threading.Thread.Sleep(2000)
                    End
                End If
            Else
                GeçiciMesaj.Göster("", 4)
                System.Threading.Thread.Sleep(2000)
                End
            End If

            ' The settings connection is the only one in this method given a connection string:
            ' the ayarlar database on localhost port 3506, user root, with the password taken from
            ' GenelSifre. It is opened at once, so a refused login throws into the Catch below.
            Ayar.con = New MySql.Data.MySqlClient.MySqlConnection("Database=ayarlar;server=localhost;port=3506;User Id=root;Pwd=" & GenelSifre)
            Ayar.da = New MySql.Data.MySqlClient.MySqlDataAdapter
            Ayar.ds = New DataSet("Set")
            Ayar.Komut = New MySql.Data.MySqlClient.MySqlCommand
            Ayar.Komut.CommandType = CommandType.Text
            Ayar.Komut.Connection = Ayar.con
            Ayar.con.Open()

        Catch ex As Exception
            ' Any exception in this method, including a failed Open of the settings connection,
            ' shows its message with code 2, waits 2000 ms and ends the process.
            GeçiciMesaj.Göster(ex.Message, 2)
            System.Threading.Thread.Sleep(2000)
            End
        End Try
    End Sub


End Module
