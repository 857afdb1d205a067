''' <summary>
''' Manages the program's MySQL work over one shared connection, Bağlantı. It connects, switches the
''' current database with USE, creates empty book, test, update and answer databases with their
''' tables and first rows, upgrades existing databases step by step, reads and writes single fields,
''' and drops temporary databases. Most methods first call Kullan so the unqualified table names in
''' their SQL resolve in the right database, then build SQL text in the module-level Islem and run
''' it through the module-level Komut. Because Islem, Komut and VeriOkuyucu are shared, a helper
''' such as AlanAdıYokMu replaces them, so callers build a fresh command after each check. Upgrades
''' test each column with AlanAdıYokMu before adding it and record the version reached in row 1 of
''' Kimlik or ayarlar, so a chain can be rerun or resumed.
''' </summary>
Module Mysql_Veritabani

    ''' <summary>
    ''' Holds the database name read from the current row while TempDosylarınıSil and
    ''' CevapTempDosylarınıSil walk the SHOW DATABASES result.
    ''' </summary>
    Private Okunan As String
    ''' <summary>
    ''' Command object shared by most methods. Each statement replaces it with a new MySqlCommand
    ''' bound to Bağlantı, so text and parameters from the previous statement never carry over to
    ''' the next one.
    ''' </summary>
    Private Komut As New MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Reader shared by the two temp-cleanup routines. It must be closed before any other command
    ''' runs on Bağlantı, because a MySQL connection serves only one open reader at a time.
    ''' </summary>
    Dim VeriOkuyucu As MySql.Data.MySqlClient.MySqlDataReader = Nothing
    Dim myData As New DataTable
    Dim dataset As New DataSet
    ''' <summary>
    ''' SQL text of the statement being built. Every call overwrites it, including nested calls such
    ''' as AlanAdıYokMu and Kullan, so its value never survives a helper call.
    ''' </summary>
    Private Islem As String
    ' Msql Sunucusuna Bağlan
    Public Function MysqleBağlan() As Boolean
        ' The connection string is built from the server name, the user, the literal port and the
        ' password held in z_mdlDegiskenler.GenelSifre.
        Dim BağlantımBilgileri As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
        ' Despite its name, this flag becomes True only when Open below succeeds, and it is the
        ' value the function returns.
        Dim Önceden_Açıkmıydı As Boolean = False
        ' An open connection is closed first because ADO.NET lets ConnectionString be replaced
        ' only while the connection is closed. Calling this again therefore reconnects with fresh
        ' settings and also drops the database chosen by the last USE.
        If Bağlantı.State = ConnectionState.Open Then
            Bağlantı.Close()
        End If
        Try
            If Bağlantı.State = ConnectionState.Closed Then
                BağlantımBilgileri.Server = "localhost"
                BağlantımBilgileri.UserID = "root"
                BağlantımBilgileri.Port = 3506
                BağlantımBilgileri.Password = z_mdlDegiskenler.GenelSifre
                Bağlantı.ConnectionString = BağlantımBilgileri.ToString
                ' Any failure here, such as an unreachable server or a rejected password, is
                ' swallowed by the empty catch. The result then stays False, and the caller has to
                ' act on it.
                Bağlantı.Open()
                Önceden_Açıkmıydı = True
            End If
        Catch ex As Exception
        End Try
        Return Önceden_Açıkmıydı
    End Function
    ''' <summary>
    ''' Makes KitapAdı the current database of Bağlantı with a USE statement, so every later
    ''' unqualified table name in this module resolves there until the next USE or reconnect.
    ''' Returns False and shows the server's message when the database does not exist or the name is
    ''' not a valid identifier. The name is joined into the SQL text as it stands.
    ''' </summary>
    Public Function Kullan(ByVal KitapAdı As String) As Boolean
        Try
            Islem = "Use  " & KitapAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' Err.Description holds the text of the caught exception here, because VB fills the
            ' Err object when a Try block catches.
            MessageBox.Show(Err.Description)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Runs the same USE statement as Kullan but shows no message, so it works as a quiet existence
    ''' test. On success it also leaves KitapAdı selected as the current database, and callers
    ''' inherit that selection.
    ''' </summary>
    Public Function VetitabanıMevcutMu(ByVal KitapAdı As String) As Boolean
        Try
            Islem = "Use  " & KitapAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '''''''''''''''''
    ' KİTAP İŞLEMLERİ
    '''''''''''''''''

    Public Function KitapTablolarıEkle() As Boolean

        ' Creates the four tables of an empty book database in whatever database is current, so
        ' Kullan on the new database must run first. The statements run one by one on MyISAM
        ' tables, which are not transactional. A failure part way therefore leaves the earlier
        ' tables in place, and a second call fails on the first CREATE because that table already
        ' exists.
        Try

            ' altkonular uses the subtopic name itself as primary key, so each subtopic can exist
            ' only once. VarsayılanKitapAyarlarınıGir inserts Genel right after the tables are
            ' made.
            Islem = "CREATE TABLE `altkonular` (`AltKonu` varchar(50) NOT NULL,PRIMARY KEY (`AltKonu`)) ENGINE=MyISAM AUTO_INCREMENT=16 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            ' etiketler keeps each Etiket value unique through its UNIQUE KEY, with an
            ' auto-increment Kimlik as the row key.
            Islem = "CREATE TABLE `etiketler` (`Kimlik` int(10) NOT NULL AUTO_INCREMENT,`Etiket` varchar(50) DEFAULT NULL,PRIMARY KEY (`Kimlik`),UNIQUE KEY `Etiket` (`Etiket`)) ENGINE=MyISAM AUTO_INCREMENT=7 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            ' kimlik holds the book's identity row, inserted as id 1 by
            ' VarsayılanKitapAyarlarınıGir. Versiyon defaults to 5, the level where the Yükselt
            ' chain ends, so a freshly created book already reads as current.
            Islem = "CREATE TABLE `kimlik` ( " & _
            " `id` int(10) NOT NULL AUTO_INCREMENT, " & _
            " `KimlikNo` varchar(255) DEFAULT NULL, " & _
            " `Kitap` varchar(100) DEFAULT NULL, " & _
            " `SifreDegistirme` varchar(50) DEFAULT NULL, " & _
            " `SifreOkuma` varchar(50) DEFAULT NULL, " & _
            " `Guncelleme` varchar(50) DEFAULT NULL, " & _
            " `Olusturan` varchar(100) DEFAULT NULL, " & _
            " `OlusturanLink` varchar(100) DEFAULT NULL, " & _
            " `Aciklama` longtext, " & _
            " `PicEtiket` longblob, " & _
            " `Versiyon` double(7,2) DEFAULT 5, " & _
            " `MinVersiyon` double(7,2) DEFAULT 1, " & _
            " `KimlikUpdate` int(10) DEFAULT 1, " & _
            " `EklenenGuncellemeler` varchar(1000) DEFAULT NULL, " & _
            " `FtpKullanici` varchar(100) DEFAULT NULL, " & _
            " `FtpKlasor` varchar(100) DEFAULT NULL, " & _
            " `FtpSifre` varchar(100) DEFAULT NULL, " & _
            " `FtpDefault` int(10) DEFAULT 1, " & _
            " PRIMARY KEY (`id`), " & _
            " KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=2 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            ' sorular already contains every column the upgrade steps add later (Yer,
            ' KlasikCevapVerilen, KlasikCevapVerilen2 and TipKullaniciEkledi), so new books match
            ' upgraded ones. Soru and the text columns A to H each pair with a blob column: Soru2
            ' and A2 to H2.
            Islem = "CREATE TABLE `sorular` ( " & _
            " `id` int(10) NOT NULL AUTO_INCREMENT, " & _
            " `Yer` DOUBLE UNSIGNED NOT NULL default '0', " & _
            " `KimlikNo` varchar(100) DEFAULT NULL, " & _
            " `AltKonu` varchar(50) DEFAULT NULL, " & _
            " `TipEtiket` varchar(200) DEFAULT NULL, " & _
            " `TipSinif` int(10) DEFAULT NULL, " & _
            " `TipZorluk` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipCozuldu` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipCevap` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipOnemli` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipDogruCevap` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipBenimKlasorum` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipYazdir` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipNotEklenen` longtext, " & _
            " `Ekleyen` varchar(15) DEFAULT NULL, " & _
            " `EkleyenLink` varchar(200) DEFAULT NULL, " & _
            " `Soru` longtext, " & _
            " `KlasikCevap` longtext, " & _
            " `KlasikCevapVerilen` LONGTEXT NULL, " & _
            " `A` longtext,  `B` longtext,  `C` longtext,  `D` longtext,  `E` longtext,  `F` longtext,  `G` longtext,  `H` longtext, " & _
            " `Soru2` longblob, " & _
            " `KlasikCevap2` longblob, " & _
            " `KlasikCevapVerilen2` LONGBLOB NULL, " & _
            " `A2` longblob,  `B2` longblob,  `C2` longblob,  `D2` longblob,  `E2` longblob,  `F2` longblob,  `G2` longblob,  `H2` longblob, " & _
            " `TipVerilenCevap` tinyint(3) UNSIGNED NOT NULL default '0', " & _
            " `TipCevapKaristirma` tinyint(3) UNSIGNED NOT NULL default '0', " & _
            " `TipGeriBildirimOzel` int(10) DEFAULT NULL, " & _
            " `TipGeriBildirimD` varchar(50) DEFAULT NULL, " & _
            " `TipGeriBildirimY` varchar(50) DEFAULT NULL, " & _
            " `TipBayrak` tinyint(3)UNSIGNED NOT NULL default '0' " & _
            " ,  `TipVarsayilanPuan` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipUpdate` int(10) DEFAULT NULL, " & _
            " `TipKullaniciEkledi` int(5) DEFAULT 1, " & _
            " PRIMARY KEY (`id`), " & _
            " KEY `AltkonularSorular` (`AltKonu`), " & _
            " KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=1 DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Return True
        Catch ex As Exception
            MessageBox.Show(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the upgrade steps from the stored version Versiyon up to 5, calling each step only if
    ''' the previous one returned True. Each step writes its own target into Kimlik.Versiyon, so a
    ''' chain that stops part way leaves the stored version at the last finished step, and a later
    ''' call started with that value resumes there. Example: Versiyon 2 runs 2to3, 3to4 and 4to5 and
    ''' returns the result of 4to5. A value outside 1 to 4 matches no case and returns False. This
    ''' includes 5 and the 0 that VersiyonGetir returns on failure.
    ''' </summary>
    Public Function KitapDbVersiyonunuYükselt(ByVal KitapAdı As String, ByVal Versiyon As Integer) As Boolean
        KitapDbVersiyonunuYükselt = False
        Select Case Versiyon
            Case 1
                If Yükselt_1to2(KitapAdı) Then
                    If Yükselt_2to3(KitapAdı) Then
                        If Yükselt_3to4(KitapAdı) Then
                            KitapDbVersiyonunuYükselt = Yükselt_4to5(KitapAdı)
                        End If
                    End If
                End If
            Case 2
                If Yükselt_2to3(KitapAdı) Then
                    If Yükselt_3to4(KitapAdı) Then
                        KitapDbVersiyonunuYükselt = Yükselt_4to5(KitapAdı)
                    End If
                End If
            Case 3
                If Yükselt_3to4(KitapAdı) Then
                    KitapDbVersiyonunuYükselt = Yükselt_4to5(KitapAdı)
                End If
            Case 4
                KitapDbVersiyonunuYükselt = Yükselt_4to5(KitapAdı)
        End Select


    End Function
    ''' <summary>
    ''' Checks whether a column exists by running SELECT Alan FROM Tablo in the current database.
    ''' The server rejects an unknown column or table, the catch swallows that, and the result stays
    ''' True; it becomes False only when the select ran. The check runs wherever the last USE
    ''' pointed, so callers call Kullan first. It also replaces the shared Islem and Komut, so each
    ''' caller builds a new command afterwards.
    ''' </summary>
    Private Function AlanAdıYokMu(ByVal Tablo As String, ByVal Alan As String) As Boolean
        AlanAdıYokMu = True
        Err.Clear()
        Try
            Islem = "Select " & Alan & " from " & Tablo
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            ' ExecuteNonQuery still runs the select and throws away its rows. Only whether the
            ' statement raises an error matters here.
            Komut.ExecuteNonQuery()
            AlanAdıYokMu = False
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Reads the stored schema version of database KitapAdı. With Testmi it reads the sayiVersiyon
    ''' column of ayarlar; otherwise it reads the Versiyon column of Kimlik. ExecuteScalar returns
    ''' the first column of the first row, and the implicit conversion to Integer turns a stored
    ''' double such as 5.00 into 5. Any failure leaves the result 0, including a missing database,
    ''' for which Kullan has already shown a message.
    ''' </summary>
    Public Function VersiyonGetir(ByVal KitapAdı As String, Optional ByVal Testmi As Boolean = False) As Integer
        VersiyonGetir = 0
        Err.Clear()
        Try
            If Kullan(KitapAdı) Then
                If Testmi Then
                    Islem = "Select sayiVersiyon from ayarlar"
                Else
                    Islem = "Select Versiyon from Kimlik"
                End If
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                VersiyonGetir = Komut.ExecuteScalar
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Brings a version 1 database to version 2 by adding FtpDefault, EklenenGuncellemeler and the
    ''' three Ftp text columns to kimlik where they are missing. For any database not named exactly
    ''' Ayarlar, it also adds sorular.TipKullaniciEkledi and fills a blank change password in row 1
    ''' with a fixed stored value. Each ALTER is guarded, so rerunning after a partial failure adds
    ''' only what is still missing.
    ''' </summary>
    Function Yükselt_1to2(ByVal KitapAdı As String) As Boolean
        Yükselt_1to2 = False
        Try
            If Kullan(KitapAdı) Then

                ' Ftp default olmasını ekle.
                If AlanAdıYokMu("kimlik", "FtpDefault") Then
                    ' Added this way, FtpDefault has column default 0, while KitapTablolarıEkle
                    ' creates it with default 1. Upgraded books and new books therefore differ in
                    ' the default for rows inserted later.
                    Islem = "ALTER TABLE `kimlik`  ADD `FtpDefault` int(10) DEFAULT 0;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("kimlik", "EklenenGuncellemeler") Then
                    Islem = "ALTER TABLE `kimlik` ADD `EklenenGuncellemeler` varchar(1000) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("kimlik", "FtpKullanici") Then
                    Islem = "ALTER TABLE `kimlik` ADD `FtpKullanici` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("kimlik", "FtpKlasor") Then
                    Islem = "ALTER TABLE `kimlik` ADD `FtpKlasor` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("kimlik", "FtpSifre") Then
                    Islem = "ALTER TABLE `kimlik` ADD `FtpSifre` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If KitapAdı <> "Ayarlar" Then
                    If AlanAdıYokMu("sorular", "TipKullaniciEkledi") Then
                        Islem = "ALTER TABLE `sorular` ADD `TipKullaniciEkledi` int(5) DEFAULT 1;"
                        Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                        Komut.ExecuteNonQuery()
                    End If

                    ' IFNULL(SifreDegistirme, '') = '' matches both NULL and blank text, so a
                    ' password that is already set stays as it is. Only row 1 is touched.
                    Islem = "UPDATE Kimlik SET SifreDegistirme = 'd41d8cd98f00b204e9800998ecf8427e' WHERE id= 1 AND IFNULL(SifreDegistirme, '') = ''"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                End If

                ' The version is written only after every change above has succeeded. An exception
                ' jumps to the catch, leaves the result False and the stored version at 1, and
                ' KitapDbVersiyonunuYükselt then stops the chain.
                Islem = "UPDATE Kimlik SET Versiyon= 2 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                Yükselt_1to2 = True

            End If
        Catch ex As Exception
            ' Two boxes appear, first the VB error number and then its text. The function still
            ' returns False.
            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Adds the ordering column Yer to sorular for databases other than Ayarlar and seeds it with
    ''' each row's id, so existing questions keep their id order as their position. The seed runs
    ''' only when the column has just been added, so positions set later survive a rerun;
    ''' Yükselt_SadeceYer reseeds an existing column. There is no Try here, so a failing statement
    ''' raises to KitapDbVersiyonunuYükselt and beyond instead of returning False.
    ''' </summary>
    Function Yükselt_2to3(ByVal KitapAdı As String) As Boolean

        Yükselt_2to3 = False
        If Kullan(KitapAdı) Then

            If KitapAdı <> "Ayarlar" Then
                If AlanAdıYokMu("sorular", "Yer") Then

                    Islem = "ALTER TABLE `sorular` ADD `Yer` DOUBLE UNSIGNED NOT NULL default '0'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    ' This updates every row, not only row 1; for example, the row with id 7 gets
                    ' Yer 7.
                    Islem = "UPDATE sorular SET Yer =id "
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                End If
            End If


            ' Kimlik.Versiyon is raised to 3 even for Ayarlar, where nothing else changed in this
            ' step, so every database passes through the same version numbers.
            Islem = "UPDATE Kimlik SET Versiyon= 3 WHERE id= 1"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Yükselt_2to3 = True

        End If
    End Function

    ''' <summary>
    ''' Adds the read password column SifreOkuma to kimlik when it is missing, fills a blank one in
    ''' row 1 with the same fixed stored value used for the change password, and raises
    ''' Kimlik.Versiyon to 4. The column add is guarded, but the fill runs on every call; its IFNULL
    ''' test keeps it from replacing a password that is already set.
    ''' </summary>
    Public Function Yükselt_3to4(ByVal KitapAdı As String) As Boolean
        Yükselt_3to4 = False
        Try
            If Kullan(KitapAdı) Then

                If AlanAdıYokMu("kimlik", "SifreOkuma") Then
                    Islem = "ALTER TABLE `kimlik` ADD `SifreOkuma` varchar(50) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                Islem = "UPDATE Kimlik SET SifreOkuma = 'd41d8cd98f00b204e9800998ecf8427e' WHERE id= 1 AND IFNULL(SifreOkuma, '') = ''"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                Islem = "UPDATE Kimlik SET Versiyon= 4 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                Yükselt_3to4 = True

            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function


    ''' <summary>
    ''' Adds the given-answer columns KlasikCevapVerilen (text) and KlasikCevapVerilen2 (blob) to
    ''' sorular when they are missing, then raises Kimlik.Versiyon to 5. That is the final level of
    ''' the book chain and the default Versiyon in tables made by KitapTablolarıEkle. Unlike the
    ''' earlier steps, it does not skip a database named Ayarlar. Such a database therefore needs a
    ''' sorular table: without one, the check reports the column missing, the ALTER fails, and the
    ''' catch returns False.
    ''' </summary>
    Public Function Yükselt_4to5(ByVal KitapAdı As String) As Boolean
        Yükselt_4to5 = False
        Try
            If Kullan(KitapAdı) Then

                If AlanAdıYokMu("sorular", "KlasikCevapVerilen") Then
                    Islem = "ALTER TABLE `sorular` ADD `KlasikCevapVerilen` longtext;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("sorular", "KlasikCevapVerilen2") Then
                    Islem = "ALTER TABLE `sorular` ADD `KlasikCevapVerilen2` longblob;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If


                Islem = "UPDATE Kimlik SET Versiyon= 5 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                Yükselt_4to5 = True

            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Reseeds Yer from id for every question, but only when the column already exists; when it is
    ''' missing nothing happens, because adding it is Yükselt_2to3's job. There is no Try here, so a
    ''' server error raises to the caller.
    ''' </summary>
    Public Function Yükselt_SadeceYer(ByVal KitapAdı As String) As Boolean
        Yükselt_SadeceYer = False

        If Kullan(KitapAdı) Then

            'Eğer yer alanı zaten varsa tekrar ekleme ama doldur. 
            If Not AlanAdıYokMu("sorular", "Yer") Then

                Islem = "UPDATE sorular SET Yer =id "
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

            End If


        End If
    End Function

    ''' <summary>
    ''' Creates a new empty book database in order: CREATE DATABASE, USE, the four tables, then the
    ''' default rows and identity fields. The result is True only when the tables were created. The
    ''' step that writes the default rows reports its own errors and its result is not checked.
    ''' KitapAdı is joined into the SQL text, so it must be a valid MySQL database name.
    ''' </summary>
    Public Function BoşKitapOluştur(ByVal KitapAdı As String) As Boolean
        BoşKitapOluştur = False

        Try
            Islem = "Create DATABASE " & KitapAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            If Kullan(KitapAdı) Then
                If KitapTablolarıEkle() Then
                    VarsayılanKitapAyarlarınıGir(KitapAdı)
                    BoşKitapOluştur = True
                End If
            End If
        Catch ex As Exception
            ' Error number 5 clears the temporary message with empty text; BoşTestOluştur's
            ' matching branch reports that number as an already existing database. Any other error
            ' passes its description to GeçiciMesaj.Göster.
            If Err.Number = 5 Then

                GeçiciMesaj.Göster("", 2)
            Else
                GeçiciMesaj.Göster(Err.Description, 2)
            End If
        End Try
    End Function
    ''' <summary>
    ''' Fills a freshly created book with the default subtopic Genel, identity row 1 of Kimlik, and
    ''' then the identity fields, written one by one through KitapKimlikVeritabanınaKaydet3. The
    ''' INSERTs use unqualified table names on Bağlantı, so Kullan must already have selected the
    ''' new database. The method always returns True. A failure shows only as a message and stops
    ''' the fields after it from being copied.
    ''' </summary>
    Public Function VarsayılanKitapAyarlarınıGir(ByVal KitapAdı As String) As Boolean
        ' This local Komut hides the module-level one, so the shared command is left untouched
        ' while this method runs.
        Dim Komut As New MySql.Data.MySqlClient.MySqlCommand
        Dim Cevap As MySql.Data.MySqlClient.MySqlDataReader


        Try
            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO altkonular (AltKonu) VALUES ('Genel')", Bağlantı)
            Komut.ExecuteNonQuery()

            ' Row 1 is inserted with an explicit id so that the WHERE id = 1 statements of the
            ' upgrade steps find it.
            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO Kimlik (id) VALUES (1)", Bağlantı)
            Komut.ExecuteNonQuery()

            ' Days stay unpadded while months are padded; for example, day 5 of month 3 gives 5.03
            ' followed by a dot and the four-digit year.
            KitapKimlikVeritabanınaKaydet3(11, 0, Date.Today.ToString("d.MM.yyyy")) ' guncelleme tarihi (day.month.year, as the update paths split it, whatever the culture)

            ' Substring(5) drops the first five characters of the database name, so temp_Fizik
            ' becomes Fizik. A name shorter than five characters throws and lands in the catch.
            KitapKimlikVeritabanınaKaydet3(10, 0, KitapAdı.Substring(5)) ' kitabin adı

            KitapKimlikVeritabanınaKaydet3(18, 0, Genel.CumleDuzelt(Kitap.IdGetir)) ' kimliğin kendi no'su

            ' These values are read through Ayar.Komut rather than this method's Komut. Only the
            ' first row returned is used. Every listed column must exist in the kimlik table that
            ' command reaches; otherwise ExecuteReader throws before Cevap is assigned.
            Ayar.Komut.CommandText = "Select " & _
                                            "Aciklama,Olusturan,OlusturanLink,PicAlt,PicEtiket,PicSol,SifreDegistirme,SifreOkuma, " & _
                                            "WebAlt,WebSol,ReklamTipi,FtpKullanici,FtpKlasor,FtpSifre,FtpDefault " & _
                                            "from kimlik"
            Cevap = Ayar.Komut.ExecuteReader
            Cevap.Read()

            KitapKimlikVeritabanınaKaydet3(14, 0, Genel.CumleDuzelt(Cevap("Aciklama").ToString))   ' Kimliğin açıklaması
            KitapKimlikVeritabanınaKaydet3(12, 0, Genel.CumleDuzelt(Cevap("Olusturan").ToString))   ' kimliğin oluşturanı
            KitapKimlikVeritabanınaKaydet3(13, 0, Genel.CumleDuzelt(Cevap("OlusturanLink").ToString))   ' kimliğin oluşturanının Linki

            ' The cast to Byte() fails when PicEtiket is NULL. That ends the copying here and
            ' skips every field after it.
            KitapKimlikVeritabanınaKaydet3(30, 0, "", True, CType(Cevap("PicEtiket"), Byte()))     ' Kimlik resmi
            KitapKimlikVeritabanınaKaydet3(17, 0, Genel.CumleDuzelt(Cevap("SifreDegistirme").ToString)) ' Şifre 1
            KitapKimlikVeritabanınaKaydet3(16, 0, Genel.CumleDuzelt(Cevap("SifreOkuma").ToString)) ' Şifre 2

            '' Bu verilerin kitaplarda bir anlamı kalmadı 3.0.5 ve sonrasında. 
            ' 2.0 Sürümlerine uyumlu kalmak için tutuluyor sadece.

            KitapKimlikVeritabanınaKaydet3(19, 0, Genel.CumleDuzelt(Cevap("FtpKullanici").ToString))
            KitapKimlikVeritabanınaKaydet3(20, 0, Genel.CumleDuzelt(Cevap("FtpKlasor").ToString))
            KitapKimlikVeritabanınaKaydet3(21, 0, Genel.CumleDuzelt(Cevap("FtpSifre").ToString))
            ' FtpDefault is passed as the second argument, as UpdateNo is for code 2 in the
            ' update-file variant. The text fields instead pass 0 there and their value third.
            KitapKimlikVeritabanınaKaydet3(3, Cevap("FtpDefault"))
            ' The reader is closed here on success, and in the catch on failure, because an open
            ' reader blocks later commands on its connection.
            Cevap.Close()

        Catch ex As Exception
            ' Cevap is still Nothing when the failure happened before ExecuteReader returned,
            ' which is why it is checked before Close.
            If Cevap IsNot Nothing Then Cevap.Close()
            MsgBox(Err.Description)
        End Try
        Return True

    End Function
    '''''''''''''''
    ' TEST İŞLEMLERİ
    '''''''''''''''
    Public Function BoşTestOluştur(ByVal TestAdı As String) As Boolean
        ' Creates an empty test database in order: CREATE DATABASE, USE, the three test tables and
        ' their first rows. The result is True only when the tables were created.
        BoşTestOluştur = False

        Try
            Islem = "Create DATABASE " & TestAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            If Kullan(TestAdı) Then
                If TablolarıEkleTest() Then
                    VarsayılanTestAyarlarınıGir(TestAdı)
                    BoşTestOluştur = True
                End If
            End If
        Catch ex As Exception
            ' Number 5 is treated as an already existing database. The box says so, the temporary
            ' message is cleared, and frmTaban is repainted; Sleep(0) only gives up the rest of
            ' the thread's time slice.
            If Err.Number = 5 Then
                MsgBox(TestAdı + " veritabanı zaten mevcut.")
                GeçiciMesaj.Göster("", 2)
                Threading.Thread.Sleep(0)
                frmTaban.Refresh()
            Else
                MsgBox(Err.Number)
                MessageBox.Show(Err.Description)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Builds the three tables of a test database in the current database. Ayarlar holds one wide
    ''' settings row, Sorular holds question text and blob pairs, and TestSonucu holds a result
    ''' record. Ayarlar and TestSonucu have an id without AUTO_INCREMENT, so their rows need an
    ''' explicit id, which VarsayılanTestAyarlarınıGir supplies. A failure part way leaves the
    ''' earlier tables behind, and the box shows the server's text.
    ''' </summary>
    Public Function TablolarıEkleTest() As Boolean
        Try
            'Ayar tablosu altkonu hariç kitap ayağ son hali 15.06.08
            Islem = "CREATE TABLE `Ayarlar` ( " & _
            " `id` INT(10) NOT NULL, " & _
            " `GosterOnemli` TINYINT(3) UNSIGNED NULL,  `GosterCozuldu` TINYINT(3) UNSIGNED NULL,  `GosterZorluk` TINYINT(3) UNSIGNED NULL,  `GosterDogruCevap` TINYINT(3) UNSIGNED NULL, " & _
            " `GosterKlasorum` TINYINT(3) UNSIGNED NULL,  `GosterYazdir` TINYINT(3) UNSIGNED NULL,  `GosterTasima` TINYINT(3) UNSIGNED NULL,  `GosterIpucuTest` TINYINT(3) UNSIGNED NULL, " & _
            " `GosterIpucuKitap` TINYINT(3) UNSIGNED NULL,  `GosterPuanKitap` TINYINT(3) UNSIGNED NULL,  `GosterPuanTest` TINYINT(3) UNSIGNED NULL,  `GosterBayrak` TINYINT(3) UNSIGNED NULL, " & _
            " `GosterCubukDurum` TINYINT(3) UNSIGNED NULL,  `GosterCubukArac` TINYINT(3) UNSIGNED NULL,  `GosterCubukTamEkran` TINYINT(3) UNSIGNED NULL,  `AyarlaCubukYazisi` TINYINT(3) UNSIGNED NULL, " & _
            " `AyarlaCubukBoyutu` TINYINT(3) UNSIGNED NULL,  `AyarlaSaydamlik` TINYINT(3) UNSIGNED NULL,  `AyarlaRenkArkaPlan` INT(10) NULL,  `AyarlaRenkYazi` INT(10) NULL, " & _
            " `YaziFontAdi` VARCHAR(20) NULL,  `sayiFontBoyutu` TINYINT(3) UNSIGNED NULL,  `GosterFontKalin` TINYINT(3) UNSIGNED NULL,  `GosterFontItalik` TINYINT(3) UNSIGNED NULL, " & _
            " `GosterFontAltiCizili` TINYINT(3) UNSIGNED NULL,  `GosterFontUstuCizili` TINYINT(3) UNSIGNED NULL, " & _
            " `sayiVarsayilanSinifTipi` TINYINT(3) UNSIGNED NULL,  `sayiVarsayilanCevapTipi` TINYINT(3) UNSIGNED NULL,  `sayiVarsayilanZorlukTipi` TINYINT(3) UNSIGNED NULL,  `sayiVarsayilanPuanTipi` TINYINT(3) UNSIGNED NULL, " & _
            " `oleResimAna` LONGBLOB NULL,  `oleResimProDagitici` LONGBLOB NULL,  `YaziWebAna` VARCHAR(200) NULL,  `YaziWebDagitici` VARCHAR(200) NULL, " & _
            " `yaziTestAdi` VARCHAR(200) NULL,  `yaziTestAciklamasi` LONGTEXT NULL,  `AyarlaCevapKarisik` TINYINT(3) UNSIGNED NULL, " & _
            " `AyarlaSoruKarisik` TINYINT(3) UNSIGNED NULL,  `sayiPuanlamaTipi` TINYINT(3) UNSIGNED NULL,  `sayiPuanlamaSabitDeger` INT(10) NULL,  `sayiPuanlamaEnFazlaDeger` INT(10) NULL, " & _
            " `sayiGecmeNotu` INT(10) NULL,  `sayiYanlislarDogruSilsin` TINYINT(3) UNSIGNED NULL,  `sayiKacYanlisBirDogruSilsin` TINYINT(3) UNSIGNED NULL, " & _
            " `GozuksunIstatistikForm` TINYINT(3) UNSIGNED NULL,  `GozuksunIstatistikTekrarCoz` TINYINT(3) UNSIGNED NULL,  `GozuksunIstatistikGozdenGecir` TINYINT(3) UNSIGNED NULL, " & _
            " `GozuksunIstatistikCevaplariYazdir` TINYINT(3) UNSIGNED NULL,  `cevaplari_epostayla_gonder` TINYINT(3) UNSIGNED NULL,  `eposta_adresi_gonderilecek` VARCHAR(100) NULL,  `GozuksunIstatistikAldigiPuan` TINYINT(3) UNSIGNED NULL,  `GozuksunIstatistikCevaplariKaydetme` TINYINT(3) UNSIGNED NULL,  `GozuksunIstatistikGeriyeDonmeButonu` TINYINT(3) UNSIGNED NULL, " & _
            " `GozuksunIstatistikDogruYanlisSayilari` TINYINT(3) UNSIGNED NULL,  `GozuksunIstatistikSureSifirla` TINYINT(3) UNSIGNED NULL, " & _
            " `sayiSureTipi` TINYINT(3) UNSIGNED NULL,  `sayiSoruBasinaSure` TINYINT(3) UNSIGNED NULL,  `sayiToplamVerilenSure` TINYINT(3) UNSIGNED NULL,  `sayiSureSaymaTipi` TINYINT(3) UNSIGNED NULL,  `sayiSoruCevaplanmaCokKez` TINYINT(3) UNSIGNED NULL, " & _
            " `sayiGeriBildirimTipi` TINYINT(3) UNSIGNED NULL,  `sayiGeriBildirimMesajTipi` TINYINT(3) UNSIGNED NULL,  `YaziGeriBildirimDogru` VARCHAR(200) NULL,  `YaziGeriBildirimYanlis` VARCHAR(200) NULL, " & _
            " `sayiKulControl1Gerekli` TINYINT(3) UNSIGNED NULL,  `sayiKulControl2Gerekli` TINYINT(3) UNSIGNED NULL,  `sayiKulControl3Gerekli` TINYINT(3) UNSIGNED NULL,  `sayiKulControl4Gerekli` TINYINT(3) UNSIGNED NULL, " & _
            " `yaziKulControl1Metin` VARCHAR(50) NULL,  `yaziKulControl2Metin` VARCHAR(50) NULL,  `yaziKulControl3Metin` VARCHAR(50) NULL,  `yaziKulControl4Metin` VARCHAR(50) NULL,  `yaziDuzenleyen` VARCHAR(50) NULL, " & _
            " `yaziDuzenlemeTarihi` VARCHAR(50) NULL,  `olePicEtiket` LONGBLOB NULL,  `YaziSuruklemeKlasoruKitapAdresi` VARCHAR(200) NULL,  `sayiSuruklemeTipi` TINYINT(3) UNSIGNED NULL,  `YaziSuruklemeAdKitaplik` VARCHAR(100) NULL,  `YaziSuruklemeAdBolum` VARCHAR(100) NULL,  `YaziSuruklemeAdKitap` VARCHAR(100) NULL,  `YaziSuruklemeAdKonu` VARCHAR(100) NULL, " & _
            " `YaziTestSifreOkuma` VARCHAR(50) NULL,  `YaziTestSifreDegistirme` VARCHAR(50) NULL, " & _
            " `sayiTestTekKullanimlik` TINYINT(3) UNSIGNED NULL,  `sayiTestKullanildi` TINYINT(3) UNSIGNED NULL,  `TestId` VARCHAR(50) NULL,  `sayiVersiyon` DOUBLE(7, 2) DEFAULT 7,  `sayiMinVersiyon` DOUBLE(7, 2) NULL, " & _
            " `sayiKaristirmaGrubu` TINYINT(3) UNSIGNED NULL,  `YaziVarsayilanEtiketTipi` VARCHAR(200) NULL,  `sayiPuanYuzde` TINYINT(3) UNSIGNED NULL,  PRIMARY KEY (`id`))  ENGINE=MyISAM AUTO_INCREMENT=124 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            ' In Ayarlar, sayiVersiyon defaults to 7, the top of the YükseltTest chain, so
            ' VersiyonGetir with Testmi reads a new test as current.
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            'Sorular
            Islem = "CREATE TABLE `Sorular` ( " & _
            " `id` INT(10) NOT NULL AUTO_INCREMENT,  `Yer` DOUBLE UNSIGNED NOT NULL default '0',  `TipSinif` TINYINT(3) UNSIGNED NULL,  `TipZorluk` TINYINT(3) UNSIGNED NULL, " & _
            " `TipCevap` TINYINT(3) UNSIGNED NULL,  `TipDogruCevap` TINYINT(3) UNSIGNED NULL,  `TipVerilenCevap` TINYINT(3) UNSIGNED NULL,  `TipCevapKaristirma` TINYINT(3) UNSIGNED NULL,  `Soru` LONGTEXT NULL,  `KlasikCevap` LONGTEXT NULL,  `KlasikCevapVerilen` LONGTEXT NULL, " & _
            " `A` LONGTEXT NULL,  `B` LONGTEXT NULL,  `C` LONGTEXT NULL,  `D` LONGTEXT NULL,  `E` LONGTEXT NULL,  `F` LONGTEXT NULL,  `G` LONGTEXT NULL,  `H` LONGTEXT NULL, " & _
            " `Soru2` LONGBLOB NULL,  `KlasikCevap2` LONGBLOB NULL,  `KlasikCevapVerilen2` LONGBLOB NULL,  `A2` LONGBLOB NULL,  `B2` LONGBLOB NULL,  `C2` LONGBLOB NULL,  `D2` LONGBLOB NULL,  `E2` LONGBLOB NULL,  `F2` LONGBLOB NULL,  `G2` LONGBLOB NULL,  `H2` LONGBLOB NULL, " & _
            " `Ekleyen` VARCHAR(15) NULL,  `EkleyenLink` VARCHAR(30) NULL,  `TipBayrak` TINYINT(3) UNSIGNED NULL,  `TipNotEklenen` LONGTEXT NULL,  `TipGeriBildirimOzel` TINYINT(3) UNSIGNED NULL,  `TipGeriBildirimD` VARCHAR(50) NULL,  `TipGeriBildirimY` VARCHAR(50) NULL, " & _
            " `TipVarsayilanPuan` TINYINT(3) UNSIGNED NULL, " & _
            "  PRIMARY KEY (`id`))  ENGINE=MyISAM AUTO_INCREMENT=124 DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;"
            ' Unlike the book's sorular, this table has no KimlikNo, AltKonu, TipEtiket or
            ' TipUpdate column. It does already hold the given-answer columns that
            ' YükseltTest_6to7 adds to older tests.
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            'testsonucu
            Islem = "CREATE TABLE `TestSonucu` ( " & _
            " `id` INT(10) NOT NULL, " & _
            " `TestId` VARCHAR(50) NULL, " & _
            " `CevapId` VARCHAR(100) NULL, " & _
            " `TestAdi` VARCHAR(50) NULL, " & _
            " `Bilgisayar` VARCHAR(50) NULL, " & _
            " `IpNo` VARCHAR(50) NULL, " & _
            " `Tarih` VARCHAR(50) NULL, " & _
            " `ToplamSoru` VARCHAR(50) NULL, " & _
            " `Cozulen` VARCHAR(50) NULL, " & _
            " `Sure` VARCHAR(50) NULL, " & _
            " `Dogru` VARCHAR(50) NULL, " & _
            " `Yanlis` VARCHAR(50) NULL, " & _
            " `Bos` VARCHAR(50) NULL, " & _
            " `Net` VARCHAR(50) NULL, " & _
            " `Puan` VARCHAR(50) NULL, " & _
            " `Veri1` VARCHAR(50) NULL, " & _
            " `Veri2` VARCHAR(50) NULL, " & _
            " `Veri3` VARCHAR(50) NULL, " & _
            " `Veri4` VARCHAR(50) NULL, " & _
            " `Bilgi1` VARCHAR(50) NULL, " & _
            " `Bilgi2` VARCHAR(50) NULL, " & _
            " `Bilgi3` VARCHAR(50) NULL, " & _
            " `Bilgi4` VARCHAR(50) NULL, " & _
            " `Duzenleyen` VARCHAR(50) NULL, " & _
            " `GecmeNotu` VARCHAR(50) NULL, " & _
            " `SureSiniri` VARCHAR(50) NULL, " & _
            " `Sifre` VARCHAR(50) NULL, " & _
            " PRIMARY KEY (`id`))" & _
            " ENGINE=MyISAM AUTO_INCREMENT=124 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            ' TestSonucu is keyed by an explicit id, and every result value is stored as text of
            ' up to 50 characters, numbers included.
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Return True
        Catch ex As Exception
            MessageBox.Show(Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts row 1 into Ayarlar and TestSonucu so that later WHERE id = 1 updates have a row to
    ''' change. These include the sayiVersiyon writes of the YükseltTest steps and BilgiSetle with
    ''' its default idNo. Every other column starts as NULL except sayiVersiyon, which takes its
    ''' default of 7. The method always returns True; a failure only shows a message.
    ''' </summary>
    Public Function VarsayılanTestAyarlarınıGir(ByVal TestAdı As String) As Boolean
        Dim Komut As New MySql.Data.MySqlClient.MySqlCommand


        Try
            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO Ayarlar (id) VALUES (1)", Bağlantı)
            Komut.ExecuteNonQuery()

            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO TestSonucu (id) VALUES (1)", Bağlantı)
            Komut.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return True
    End Function

    '''''''''''''''''''''''''''''''''
    ' GÜNCELLEME DÜZENLEME İŞLEMLERİ
    '''''''''''''''''''''''''''''''''
    Public Function BoşGuncellemeDosyasıOluştur(ByVal DosyaAdı As String, ByVal UpdateNo As String) As Boolean
        ' Creates an empty update-file database the same way a book is created, but with the
        ' update table layout and with UpdateNo stored among the identity fields.
        BoşGuncellemeDosyasıOluştur = False

        Try
            Islem = "Create DATABASE " & DosyaAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            If Kullan(DosyaAdı) Then
                If GuncellemeTablolarıEkle() Then
                    VarsayılanGuncellemeDosyasıAyarlarınıGir(DosyaAdı, UpdateNo)
                    BoşGuncellemeDosyasıOluştur = True
                End If
            End If
        Catch ex As Exception
            ' Handles errors as BoşKitapOluştur does: number 5 clears the temporary message, and
            ' any other error shows its description.
            If Err.Number = 5 Then

                GeçiciMesaj.Göster("", 2)
            Else
                GeçiciMesaj.Göster(Err.Description, 2)
            End If
        End Try
    End Function
    ''' <summary>
    ''' Creates the tables of an update file: the same altkonular, etiketler and sorular as a book,
    ''' plus a different kimlik. This kimlik has ReklamTipi, WebSol, WebAlt, PicSol and PicAlt but
    ''' no SifreOkuma, and its Versiyon defaults to 3. Its sorular starts AUTO_INCREMENT at 124
    ''' instead of 1.
    ''' </summary>
    Public Function GuncellemeTablolarıEkle() As Boolean

        Try

            Islem = "CREATE TABLE `altkonular` (`AltKonu` varchar(50) NOT NULL,PRIMARY KEY (`AltKonu`)) ENGINE=MyISAM AUTO_INCREMENT=16 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Islem = "CREATE TABLE `etiketler` (`Kimlik` int(10) NOT NULL AUTO_INCREMENT,`Etiket` varchar(50) DEFAULT NULL,PRIMARY KEY (`Kimlik`),UNIQUE KEY `Etiket` (`Etiket`)) ENGINE=MyISAM AUTO_INCREMENT=7 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Islem = "CREATE TABLE `kimlik` ( " & _
            " `id` int(10) NOT NULL AUTO_INCREMENT, " & _
            " `KimlikNo` varchar(255) DEFAULT NULL, " & _
            " `Kitap` varchar(100) DEFAULT NULL, " & _
            " `SifreDegistirme` varchar(50) DEFAULT NULL, " & _
            " `Guncelleme` varchar(50) DEFAULT NULL, " & _
            " `Olusturan` varchar(100) DEFAULT NULL, " & _
            " `OlusturanLink` varchar(100) DEFAULT NULL, " & _
            " `Aciklama` longtext, " & _
            " `PicEtiket` longblob, " & _
            " `ReklamTipi` int(10) DEFAULT 0, " & _
            " `WebSol` varchar(50) DEFAULT NULL, " & _
            " `WebAlt` varchar(50) DEFAULT NULL, " & _
            " `PicSol` longblob, " & _
            " `PicAlt` longblob, " & _
            " `Versiyon` double(7,2) DEFAULT 3, " & _
            " `MinVersiyon` double(7,2) DEFAULT 1, " & _
            " `KimlikUpdate` int(10) DEFAULT 1, " & _
            " `EklenenGuncellemeler` varchar(1000) DEFAULT NULL, " & _
            " `FtpKullanici` varchar(100) DEFAULT NULL, " & _
            " `FtpKlasor` varchar(100) DEFAULT NULL, " & _
            " `FtpSifre` varchar(100) DEFAULT NULL, " & _
            " `FtpDefault` int(10) DEFAULT 1, " & _
            " PRIMARY KEY (`id`), " & _
            " KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=2 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Islem = "CREATE TABLE `sorular` ( " & _
            " `id` int(10) NOT NULL AUTO_INCREMENT, " & _
            " `Yer` DOUBLE UNSIGNED NOT NULL default '0', " & _
            " `KimlikNo` varchar(100) DEFAULT NULL, " & _
            " `AltKonu` varchar(50) DEFAULT NULL, " & _
            " `TipEtiket` varchar(200) DEFAULT NULL, " & _
            " `TipSinif` int(10) DEFAULT NULL, " & _
            " `TipZorluk` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipCozuldu` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipCevap` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipOnemli` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipDogruCevap` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipBenimKlasorum` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipYazdir` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipNotEklenen` longtext, " & _
            " `Ekleyen` varchar(15) DEFAULT NULL, " & _
            " `EkleyenLink` varchar(200) DEFAULT NULL, " & _
            " `Soru` longtext, " & _
            " `KlasikCevap` longtext, " & _
            " `KlasikCevapVerilen` LONGTEXT NULL, " & _
            " `A` longtext,  `B` longtext,  `C` longtext,  `D` longtext,  `E` longtext,  `F` longtext,  `G` longtext,  `H` longtext, " & _
            " `Soru2` longblob, " & _
            " `KlasikCevap2` longblob, " & _
            " `KlasikCevapVerilen2` LONGBLOB NULL, " & _
            " `A2` longblob,  `B2` longblob,  `C2` longblob,  `D2` longblob,  `E2` longblob,  `F2` longblob,  `G2` longblob,  `H2` longblob, " & _
            " `TipVerilenCevap` tinyint(3) UNSIGNED NOT NULL default '0', " & _
            " `TipCevapKaristirma` tinyint(3) UNSIGNED NOT NULL default '0', " & _
            " `TipGeriBildirimOzel` int(10) DEFAULT NULL, " & _
            " `TipGeriBildirimD` varchar(50) DEFAULT NULL, " & _
            " `TipGeriBildirimY` varchar(50) DEFAULT NULL, " & _
            " `TipBayrak` tinyint(3)UNSIGNED NOT NULL default '0' " & _
            " ,  `TipVarsayilanPuan` tinyint(3) unsigned DEFAULT NULL, " & _
            " `TipUpdate` int(10) DEFAULT NULL, " & _
            " `TipKullaniciEkledi` int(5) DEFAULT 1, " & _
            " PRIMARY KEY (`id`), " & _
            " KEY `AltkonularSorular` (`AltKonu`), " & _
            " KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=124 DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Return True
        Catch ex As Exception
            MessageBox.Show(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills a new update file as VarsayılanKitapAyarlarınıGir fills a book, with three
    ''' differences: no read password is copied, KimlikUpdate is part of the select, and UpdateNo is
    ''' saved last under code 2. It relies on Kullan having selected the new database, and it always
    ''' returns True.
    ''' </summary>
    Public Function VarsayılanGuncellemeDosyasıAyarlarınıGir(ByVal DosyaAdı As String, ByVal UpdateNo As String) As Boolean
        Dim Komut As New MySql.Data.MySqlClient.MySqlCommand
        Dim Cevap As MySql.Data.MySqlClient.MySqlDataReader


        Try
            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO altkonular (AltKonu) VALUES ('Genel')", Bağlantı)
            Komut.ExecuteNonQuery()

            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO Kimlik (id) VALUES (1)", Bağlantı)
            Komut.ExecuteNonQuery()

            KitapKimlikVeritabanınaKaydet3(11, 0, Date.Today.ToString("d.MM.yyyy")) ' guncelleme tarihi (day.month.year, as the update paths split it, whatever the culture)

            ' Substring(5) removes the first five characters of the database name, the same rule
            ' used for a book; a shorter name throws into the catch.
            KitapKimlikVeritabanınaKaydet3(10, 0, DosyaAdı.Substring(5)) ' Dosyanın adı

            KitapKimlikVeritabanınaKaydet3(18, 0, Genel.CumleDuzelt(Kitap.IdGetir)) ' kimliğin kendi no'su

            Ayar.Komut.CommandText = "Select " & _
                                            "Aciklama,Olusturan,OlusturanLink,PicAlt,PicEtiket,PicSol,SifreDegistirme," & _
                                            "WebAlt,WebSol,ReklamTipi,FtpKullanici,FtpKlasor,FtpSifre,FtpDefault,KimlikUpdate " & _
                                            "from kimlik"
            ' As in the book variant, only the first row is used. A NULL PicEtiket makes the
            ' Byte() cast below throw, which skips the remaining fields, UpdateNo included.
            Cevap = Ayar.Komut.ExecuteReader
            Cevap.Read()

            KitapKimlikVeritabanınaKaydet3(14, 0, Genel.CumleDuzelt(Cevap("Aciklama").ToString))   ' Kimliğin açıklaması
            KitapKimlikVeritabanınaKaydet3(12, 0, Genel.CumleDuzelt(Cevap("Olusturan").ToString))   ' kimliğin oluşturanı
            KitapKimlikVeritabanınaKaydet3(13, 0, Genel.CumleDuzelt(Cevap("OlusturanLink").ToString))   ' kimliğin oluşturanının Linki


            KitapKimlikVeritabanınaKaydet3(30, 0, "", True, CType(Cevap("PicEtiket"), Byte()))     ' Kimlik resmi
            KitapKimlikVeritabanınaKaydet3(17, 0, Genel.CumleDuzelt(Cevap("SifreDegistirme").ToString)) ' Şifre

            '' Bu verilerin kitaplarda bir anlamı kalmadı 3.0.5 ve sonrasında. 
            ' 2.0 Sürümlerine uyumlu kalmak için tutuluyor sadece.

            KitapKimlikVeritabanınaKaydet3(19, 0, Genel.CumleDuzelt(Cevap("FtpKullanici").ToString))
            KitapKimlikVeritabanınaKaydet3(20, 0, Genel.CumleDuzelt(Cevap("FtpKlasor").ToString))
            KitapKimlikVeritabanınaKaydet3(21, 0, Genel.CumleDuzelt(Cevap("FtpSifre").ToString))
            KitapKimlikVeritabanınaKaydet3(3, Cevap("FtpDefault"))

            ' Bu dosya bir guncelleme dosyası ise bir sonra gelecek guncelleme numarası olmalı.
            KitapKimlikVeritabanınaKaydet3(2, UpdateNo)

            ' Closing the reader here frees its connection for the next command; the catch closes
            ' it on the failure path.
            Cevap.Close()

        Catch ex As Exception
            If Cevap IsNot Nothing Then Cevap.Close()
            MsgBox(Err.Description)
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Drops every database whose name starts with temp_, except the one named in
    ''' db.VeritabanınınAdresi. The names are collected while SHOW DATABASES is read and dropped
    ''' only after the reader is closed, because the connection cannot run DROP DATABASE while that
    ''' reader is open. The array is used from index 1: each match grows it to the new count, so two
    ''' matches give slots 0 to 2 with slot 0 left empty.
    ''' </summary>
    Public Sub TempDosylarınıSil()
        Dim VeritabanıStringKutusu(-1) As String
        Dim DıştanEklenenDbsayısı As Integer = 0
        Try
            Islem = "Show databases"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            VeriOkuyucu = Komut.ExecuteReader
            While VeriOkuyucu.Read
                Okunan = VeriOkuyucu.Item("Database")
                ' StartsWith compares case-sensitively, so only names beginning with lowercase
                ' temp_ match.
                If Okunan.StartsWith("temp_") AndAlso Okunan <> db.VeritabanınınAdresi Then
                    DıştanEklenenDbsayısı = DıştanEklenenDbsayısı + 1
                    ReDim Preserve VeritabanıStringKutusu(DıştanEklenenDbsayısı)
                    VeritabanıStringKutusu(DıştanEklenenDbsayısı) = Okunan
                End If
            End While
        Catch ex As Exception
            MessageBox.Show(Err.Description)
        End Try
        ' The reader is closed outside the Try so that a read error still ends with it closed. It
        ' is then reset to Nothing because CevapTempDosylarınıSil shares the same field.
        VeriOkuyucu.Close()
        VeriOkuyucu = Nothing

        If DıştanEklenenDbsayısı > 0 Then
            ' Each drop goes through SilVeriTabanı, which shows its own message on failure, and
            ' the loop then continues with the next name.
            For sayi As Integer = 1 To DıştanEklenenDbsayısı
                SilVeriTabanı(VeritabanıStringKutusu(sayi))
            Next
        End If


    End Sub
    ''' <summary>
    ''' Drops every database whose name starts with cevap, with the same collect-then-drop order and
    ''' 1-based array as TempDosylarınıSil. No name is excluded here, so every database with that
    ''' prefix is removed, including the one in use.
    ''' </summary>
    Public Sub CevapTempDosylarınıSil()
        Dim VeritabanıStringKutusu(-1) As String
        Dim DıştanEklenenDbsayısı As Integer = 0
        Try
            Islem = "Show databases"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            VeriOkuyucu = Komut.ExecuteReader
            While VeriOkuyucu.Read
                Okunan = VeriOkuyucu.Item("Database")
                If Okunan.StartsWith("cevap") Then
                    DıştanEklenenDbsayısı = DıştanEklenenDbsayısı + 1
                    ReDim Preserve VeritabanıStringKutusu(DıştanEklenenDbsayısı)
                    VeritabanıStringKutusu(DıştanEklenenDbsayısı) = Okunan
                End If
            End While
        Catch ex As Exception
            MessageBox.Show(Err.Description)
        End Try
        VeriOkuyucu.Close()
        VeriOkuyucu = Nothing

        If DıştanEklenenDbsayısı > 0 Then
            For sayi As Integer = 1 To DıştanEklenenDbsayısı
                SilVeriTabanı(VeritabanıStringKutusu(sayi))
            Next
        End If


    End Sub


    ''' <summary>
    ''' Drops database DosyaAdı together with its tables, returning True only when the statement
    ''' ran. Error number 5 shows a not-found message; any other error shows its number and then its
    ''' text. If DosyaAdı is the current database, the server leaves Bağlantı with no database
    ''' selected, so the next unqualified statement needs a Kullan first.
    ''' </summary>
    Public Function SilVeriTabanı(ByVal DosyaAdı As String) As Boolean

        SilVeriTabanı = False
        Try
            Islem = "DROP DATABASE " & DosyaAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()
            SilVeriTabanı = True
        Catch ex As Exception
            If Err.Number = 5 Then
                MsgBox("Silinecek veriabanı bulunamadı.")
            Else
                MsgBox(Err.Number)
                MessageBox.Show(Err.Description)
            End If
        End Try


    End Function

    Public Function BoşCevapDosyasıOluştur(ByVal DosyaAdı As String) As Boolean
        ' Creates an empty answer database in order: CREATE DATABASE, USE, the answer-only Sorular
        ' and TestSonucu tables, and row 1 of TestSonucu. The result is True only when the tables
        ' were created.
        BoşCevapDosyasıOluştur = False

        Try
            Islem = "Create DATABASE " & DosyaAdı
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            If Kullan(DosyaAdı) Then
                If CevapTablolarıEkle() Then
                    VarsayılanCevapAyarlarınıGir(DosyaAdı)
                    BoşCevapDosyasıOluştur = True
                End If
            End If
        Catch ex As Exception
            If Err.Number = 5 Then
                GeçiciMesaj.Göster("", 3)
                ' DoEvents runs pending window messages so the changed message, and in the number
                ' 5 case the repaint of frmTaban, appear before control returns.
                Application.DoEvents()
                frmTaban.Refresh()
            Else
                GeçiciMesaj.Göster(Err.Description, 2)
                Application.DoEvents()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Creates the two tables of an answer database in the current database. Its Sorular keeps only
    ''' the answer type, correct answer, given answer and written answer for each question id. Its
    ''' TestSonucu matches the test's table plus a DeğerlendirmeDışı column. Neither table sets a
    ''' starting AUTO_INCREMENT value.
    ''' </summary>
    Public Function CevapTablolarıEkle() As Boolean
        Try
            'Sorular
            Islem = "CREATE TABLE `Sorular` (  `id` INT(10) NOT NULL AUTO_INCREMENT,  `TipCevap` TINYINT(3) UNSIGNED NULL,  `TipDogruCevap` TINYINT(3) UNSIGNED NULL,  `TipVerilenCevap` TINYINT(3) UNSIGNED NULL,  `KlasikCevapVerilen` LONGTEXT NULL,  PRIMARY KEY (`id`))  ENGINE=MyISAM  DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            'testsonucu
            Islem = "CREATE TABLE `TestSonucu` (  `id` INT(10) NOT NULL,  `TestId` VARCHAR(50) NULL,  `CevapId` VARCHAR(100) NULL,  `TestAdi` VARCHAR(50) NULL,  `Bilgisayar` VARCHAR(50) NULL,  `IpNo` VARCHAR(50) NULL,  `Tarih` VARCHAR(50) NULL,  `ToplamSoru` VARCHAR(50) NULL,  `Cozulen` VARCHAR(50) NULL,  `Sure` VARCHAR(50) NULL,  `Dogru` VARCHAR(50) NULL,  `Yanlis` VARCHAR(50) NULL,  `DeğerlendirmeDışı` VARCHAR(50) NULL,  `Bos` VARCHAR(50) NULL,  `Net` VARCHAR(50) NULL,  `Puan` VARCHAR(50) NULL,  `Veri1` VARCHAR(50) NULL,  `Veri2` VARCHAR(50) NULL,  `Veri3` VARCHAR(50) NULL,  `Veri4` VARCHAR(50) NULL,  `Bilgi1` VARCHAR(50) NULL,  `Bilgi2` VARCHAR(50) NULL,  `Bilgi3` VARCHAR(50) NULL,  `Bilgi4` VARCHAR(50) NULL,  `Duzenleyen` VARCHAR(50) NULL,  `GecmeNotu` VARCHAR(50) NULL,  `SureSiniri` VARCHAR(50) NULL,  `Sifre` VARCHAR(50) NULL,  PRIMARY KEY (`id`))  ENGINE=MyISAM  DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;"
            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
            Komut.ExecuteNonQuery()

            Return True
        Catch ex As Exception
            MessageBox.Show(Err.Description)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Inserts row 1 of TestSonucu, which gives later id = 1 writes a row to change. The method
    ''' always returns True; a failure only shows a message.
    ''' </summary>
    Public Function VarsayılanCevapAyarlarınıGir(ByVal TestAdı As String) As Boolean
        Dim Komut As New MySql.Data.MySqlClient.MySqlCommand


        Try

            Komut = New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO TestSonucu (id) VALUES (1)", Bağlantı)
            Komut.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns one field as text. After Kullan selects Veritabanı, it runs SELECT Alan FROM Tablo
    ''' and takes the first column of the first row, so with several rows only the first one counts.
    ''' Any failure leaves the empty string, including a missing database, table or column. Tablo
    ''' and Alan are joined into the SQL text unchanged, so they must be valid identifiers.
    ''' </summary>
    Public Function BilgiGetir(ByVal Veritabanı As String, ByVal Tablo As String, ByVal Alan As String) As String
        BilgiGetir = ""
        Err.Clear()
        Try
            If Kullan(Veritabanı) Then
                Islem = "Select " & Alan & " from " & Tablo
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                BilgiGetir = Komut.ExecuteScalar
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reads a field like BilgiGetir, but first creates the column when it is missing. Tür picks
    ''' the column type: string gives varchar(100), integer gives int(10) DEFAULT 1, and in both
    ''' cases row 1 is set to Veri through a parameter. Any other Tür adds nothing, so the final
    ''' select fails on the missing column and the result stays empty. Example: Tür integer and Veri
    ''' 5, on a table without the column, add it, store 5 in row 1, and return 5 when row 1 comes
    ''' first.
    ''' </summary>
    Public Function BilgiGetirYoksaAlanOluştur(ByVal Veritabanı As String, ByVal Tablo As String, ByVal Alan As String, ByVal Tür As String, Optional ByVal Veri As String = "") As String
        BilgiGetirYoksaAlanOluştur = ""
        Err.Clear()
        Try
            If Kullan(Veritabanı) Then
                If AlanAdıYokMu(Tablo, Alan) Then
                    Select Case Tür
                        Case "string"
                            Islem = "ALTER TABLE `" & Tablo & "` ADD `" & Alan & "` varchar(100) DEFAULT NULL;"
                            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                            Komut.ExecuteNonQuery()

                            Islem = "UPDATE " & Tablo & " SET " & Alan & " = @Veri where id= 1"
                            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                            Komut.Parameters.AddWithValue("@Veri", Veri)
                            ' Whatever this UPDATE returns is replaced by the final select below,
                            ' which alone decides the result.
                            BilgiGetirYoksaAlanOluştur = Komut.ExecuteScalar

                        Case "integer"
                            Islem = "ALTER TABLE `" & Tablo & "` ADD `" & Alan & "` int(10) DEFAULT 1;"
                            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                            Komut.ExecuteNonQuery()

                            Islem = "UPDATE " & Tablo & " SET " & Alan & " = @Veri where id= 1"
                            Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                            Komut.Parameters.AddWithValue("@Veri", Veri)
                            BilgiGetirYoksaAlanOluştur = Komut.ExecuteScalar
                    End Select
                End If

                ' Runs whether or not the column has just been added, so an existing column is
                ' simply read.
                Islem = "Select " & Alan & " from " & Tablo
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                BilgiGetirYoksaAlanOluştur = Komut.ExecuteScalar

            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Writes Veri into column Alan of the row whose id equals idNo, in table Tablo of database
    ''' Veritabanı. Veri and idNo travel as parameters, while the table and column names are joined
    ''' into the SQL text. idNo defaults to 1, the row the Varsayılan methods insert. The Integer
    ''' result stays 0 on any failure.
    ''' </summary>
    Public Function BilgiSetleString(ByVal Veritabanı As String, ByVal Tablo As String, ByVal Alan As String, ByVal Veri As String, Optional ByVal idNo As String = "1") As Integer
        BilgiSetleString = 0
        Err.Clear()
        Try
            If Kullan(Veritabanı) Then
                Islem = "UPDATE " & Tablo & " SET " & Alan & " = @Veri where id= @idNo"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.Parameters.AddWithValue("@Veri", Veri)
                Komut.Parameters.AddWithValue("@idNo", idNo)
                BilgiSetleString = Komut.ExecuteScalar
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Runs the same statement as BilgiSetleString. Veri arrives as a string and the server
    ''' converts it to the column's numeric type, so "12" sent to an int column stores 12.
    ''' </summary>
    Public Function BilgiSetleSayı(ByVal Veritabanı As String, ByVal Tablo As String, ByVal Alan As String, ByVal Veri As String, Optional ByVal idNo As String = "1") As Integer
        BilgiSetleSayı = 0
        Err.Clear()
        Try
            If Kullan(Veritabanı) Then
                Islem = "UPDATE " & Tablo & " SET " & Alan & " = @Veri where id= @idNo"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.Parameters.AddWithValue("@Veri", Veri)
                Komut.Parameters.AddWithValue("@idNo", idNo)
                BilgiSetleSayı = Komut.ExecuteScalar
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Upgrades the settings database ayarlar when its version is below 7. VersiyonGetir is called
    ''' without Testmi, so Kimlik.Versiyon is read, not ayarlar.sayiVersiyon. A failed read returns
    ''' 0, which takes the full upgrade path. A version of 7 or more counts as current and returns
    ''' True.
    ''' </summary>
    Public Function AyarlarVeritabanınıGerekirseGüncelle() As Boolean
        AyarlarVeritabanınıGerekirseGüncelle = False
        Dim Versiyon As Integer

        Versiyon = VersiyonGetir("ayarlar")
        If Versiyon < 7 Then
            AyarlarVeritabanınıGerekirseGüncelle = AyarlarVeritabanınıYükselt(Versiyon)
        Else
            AyarlarVeritabanınıGerekirseGüncelle = True
        End If


    End Function

    ''' <summary>
    ''' Chooses where the settings chain starts: below 5 runs xto5, 5to6 and 6to7, 5 runs the last
    ''' two, and 6 runs only 6to7. Each step must return True before the next runs, and the result
    ''' is True only when 6to7 finishes. Example: version 3 matches Is &lt; 5 and runs all three.
    ''' Values of 7 and above match no case and return False, but
    ''' AyarlarVeritabanınıGerekirseGüncelle calls this only below 7.
    ''' </summary>
    Private Function AyarlarVeritabanınıYükselt(ByVal Versiyon As Integer) As Boolean
        AyarlarVeritabanınıYükselt = False
        Select Case Versiyon
            Case Is < 5
                If AyarlarVeritabanınıYükselt_xto5() Then
                    If AyarlarVeritabanınıYükselt_5to6() Then
                        If AyarlarVeritabanınıYükselt_6to7() Then
                            AyarlarVeritabanınıYükselt = True
                        End If
                    End If
                End If
            Case 5
                If AyarlarVeritabanınıYükselt_5to6() Then
                    If AyarlarVeritabanınıYükselt_6to7() Then
                        AyarlarVeritabanınıYükselt = True
                    End If
                End If
            Case 6
                If AyarlarVeritabanınıYükselt_6to7() Then
                    AyarlarVeritabanınıYükselt = True
                End If
        End Select
    End Function
    ''' <summary>
    ''' Adds the mail settings to the kimlik table of ayarlar and the answer-mail options to its
    ''' ayarlar table, then records version 7 in both ayarlar.sayiVersiyon and Kimlik.Versiyon. Each
    ''' column's starting value is written inside the same If that adds the column. Rerunning after
    ''' a partial failure therefore never overwrites values changed in the meantime.
    ''' </summary>
    Private Function AyarlarVeritabanınıYükselt_6to7() As Boolean
        AyarlarVeritabanınıYükselt_6to7 = False
        Dim Ifre As String
        Try
            If Kullan("ayarlar") Then

                If AlanAdıYokMu("kimlik", "eposta_adresi_gonderen") Then
                    Islem = "ALTER TABLE `kimlik` ADD `eposta_adresi_gonderen` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET eposta_adresi_gonderen = 'cevaplar@sunucu.example' WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("kimlik", "eposta_smtp") Then
                    Islem = "ALTER TABLE `kimlik` ADD `eposta_smtp` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET eposta_smtp = 'mail.sunucu.example' WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("kimlik", "eposta_sifre") Then
                    Islem = "ALTER TABLE `kimlik` ADD `eposta_sifre` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                    ' The mail password is stored in the form kripto.Şifrele produces, and it is
                    ' passed as a parameter instead of being joined into the SQL text.
                    Ifre = kripto.Şifrele("SMTP_SIFRESI")

                    Islem = "UPDATE Kimlik SET eposta_sifre = @Ifre WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.Parameters.AddWithValue("@Ifre", Ifre)
                    Komut.ExecuteNonQuery()
                End If


                If AlanAdıYokMu("kimlik", "eposta_portno") Then
                    ' The column default and the value written to row 1 are the same literal port
                    ' number, so both the existing row and later rows start with it.
                    Islem = "ALTER TABLE `kimlik` ADD `eposta_portno` int(10) DEFAULT 26;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET eposta_portno =26 WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                'AYARLAR--------------------------------------------------------
                If AlanAdıYokMu("ayarlar", "cevaplari_epostayla_gonder") Then
                    ' cevaplari_epostayla_gonder starts at 0, both as the column default and in
                    ' row 1.
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `cevaplari_epostayla_gonder` TINYINT(3) UNSIGNED NULL default '0'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE ayarlar SET cevaplari_epostayla_gonder =0 WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("ayarlar", "eposta_adresi_gonderilecek") Then
                    Islem = "ALTER TABLE `ayarlar` ADD `eposta_adresi_gonderilecek` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If


                ' Both version fields are written only after every change above has run. A failure
                ' jumps to the catch and keeps the earlier version, so a later call of
                ' AyarlarVeritabanınıGerekirseGüncelle repeats this step.
                Islem = "UPDATE ayarlar SET sayiVersiyon= 7 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()


                Islem = "UPDATE Kimlik SET Versiyon= 7 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()
                AyarlarVeritabanınıYükselt_6to7 = True
            End If
        Catch ex As Exception
            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Adds three statistics visibility options with default 255 to the ayarlar table and the
    ''' column SunucuPortNo to kimlik, then records the versions. Setting Kimlik.Versiyon to 6 is
    ''' what makes AyarlarVeritabanınıYükselt continue with 6to7 on a later call.
    ''' </summary>
    Private Function AyarlarVeritabanınıYükselt_5to6() As Boolean
        AyarlarVeritabanınıYükselt_5to6 = False
        Try
            If Kullan("ayarlar") Then

                'AYARLAR--------------------------------------------------------
                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikCevaplariYazdir") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikCevaplariYazdir` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikDogruYanlisSayilari") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikDogruYanlisSayilari` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikGeriyeDonmeButonu") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikGeriyeDonmeButonu` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                ' SunucuPortNo gets the same literal as its column default and as row 1's value.
                If AlanAdıYokMu("kimlik", "SunucuPortNo") Then
                    Islem = "ALTER TABLE `kimlik` ADD `SunucuPortNo` int(10) DEFAULT 40000;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET SunucuPortNo =40000 WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                End If

                Islem = "UPDATE ayarlar SET sayiVersiyon= 7 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()


                Islem = "UPDATE Kimlik SET Versiyon= 6 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                AyarlarVeritabanınıYükselt_5to6 = True
            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Brings an older settings database to version 5 by adding four kimlik columns: the read
    ''' password, the opening password, the last update date and the update type. Each is filled in
    ''' row 1 only when it is added. The step ends by writing sayiVersiyon and setting
    ''' Kimlik.Versiyon to 5, and AyarlarVeritabanınıYükselt then continues with 5to6.
    ''' </summary>
    Private Function AyarlarVeritabanınıYükselt_xto5() As Boolean
        AyarlarVeritabanınıYükselt_xto5 = False
        Try
            If Kullan("ayarlar") Then
                If AlanAdıYokMu("kimlik", "SifreOkuma") Then
                    Islem = "ALTER TABLE `kimlik` ADD `SifreOkuma` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    ' This value comes from kripto.ToMD5 and is joined into the SQL text between
                    ' quotes, unlike the mail password in 6to7, which goes through a parameter.
                    Islem = "UPDATE Kimlik SET SifreOkuma = '" & kripto.ToMD5("") & "' WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("kimlik", "AcilisSifresi") Then
                    Islem = "ALTER TABLE `kimlik` ADD `AcilisSifresi` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET AcilisSifresi = 'Bx//zJF5Z14=' WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("kimlik", "SonGuncellenmeTarihi") Then
                    Islem = "ALTER TABLE `kimlik` ADD `SonGuncellenmeTarihi` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET SonGuncellenmeTarihi = '01.01.2000' WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If


                ' GuncellenmeTipi has column default 1 while row 1 is set to 2, so the existing
                ' identity row and any row added later start with different values.
                If AlanAdıYokMu("kimlik", "GuncellenmeTipi") Then
                    Islem = "ALTER TABLE `kimlik` ADD `GuncellenmeTipi` int(10) DEFAULT 1;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE Kimlik SET GuncellenmeTipi =2 WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If


                Islem = "UPDATE ayarlar SET sayiVersiyon= 7 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()


                Islem = "UPDATE Kimlik SET Versiyon= 5 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                AyarlarVeritabanınıYükselt_xto5 = True
            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function


    ''' <summary>
    ''' Upgrade step for a test database named KitapAdı: adds the three statistics visibility
    ''' columns to its ayarlar table when missing and writes sayiVersiyon 5. The three YükseltTest
    ''' steps change only sayiVersiyon, the field VersiyonGetir reads when Testmi is True. Each adds
    ''' columns only when they are missing, so the steps can run in the order 4to5, 5to6, 6to7 from
    ''' any earlier level.
    ''' </summary>
    Public Function YükseltTest_4to5(ByVal KitapAdı As String) As Boolean
        YükseltTest_4to5 = False
        Try
            If Kullan(KitapAdı) Then
                'AYARLAR--------------------------------------------------------


                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikCevaplariYazdir") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikCevaplariYazdir` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikDogruYanlisSayilari") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikDogruYanlisSayilari` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If
                If AlanAdıYokMu("ayarlar", "GozuksunIstatistikGeriyeDonmeButonu") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `GozuksunIstatistikGeriyeDonmeButonu` TINYINT(3) UNSIGNED NULL default '255'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                ' Written only after all the guarded adds have succeeded. On an exception the
                ' catch shows the error and the stored level stays as it was.
                Islem = "UPDATE ayarlar SET sayiVersiyon= 5 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                YükseltTest_4to5 = True

            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function


    ''' <summary>
    ''' Adds the answer-by-mail switch to ayarlar, with default 0 that is also written to row 1 when
    ''' the column is added. It then adds the target address column and writes sayiVersiyon 6.
    ''' </summary>
    Public Function YükseltTest_5to6(ByVal KitapAdı As String) As Boolean
        YükseltTest_5to6 = False
        Try
            If Kullan(KitapAdı) Then
                'AYARLAR--------------------------------------------------------

                If AlanAdıYokMu("ayarlar", "cevaplari_epostayla_gonder") Then
                    Islem = "ALTER TABLE `ayarlar` " & _
                    " ADD `cevaplari_epostayla_gonder` TINYINT(3) UNSIGNED NULL default '0'"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()

                    Islem = "UPDATE ayarlar SET cevaplari_epostayla_gonder =0 WHERE id= 1"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("ayarlar", "eposta_adresi_gonderilecek") Then
                    Islem = "ALTER TABLE `ayarlar` ADD `eposta_adresi_gonderilecek` varchar(100) DEFAULT NULL;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                Islem = "UPDATE ayarlar SET sayiVersiyon= 6 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                YükseltTest_5to6 = True

            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Adds the given-answer column pair to the test's Sorular, the same pair Yükselt_4to5 adds to
    ''' a book. It then writes sayiVersiyon 7, the default a new test's Ayarlar table gets from
    ''' TablolarıEkleTest.
    ''' </summary>
    Public Function YükseltTest_6to7(ByVal KitapAdı As String) As Boolean
        YükseltTest_6to7 = False
        Try
            If Kullan(KitapAdı) Then
                'Sorular -----------------------------------------------------------
                If AlanAdıYokMu("sorular", "KlasikCevapVerilen") Then
                    Islem = "ALTER TABLE `sorular` ADD `KlasikCevapVerilen` longtext;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                If AlanAdıYokMu("sorular", "KlasikCevapVerilen2") Then
                    Islem = "ALTER TABLE `sorular` ADD `KlasikCevapVerilen2` longblob;"
                    Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                    Komut.ExecuteNonQuery()
                End If

                Islem = "UPDATE ayarlar SET sayiVersiyon= 7 WHERE id= 1"
                Komut = New MySql.Data.MySqlClient.MySqlCommand(Islem, Bağlantı)
                Komut.ExecuteNonQuery()

                YükseltTest_6to7 = True

            End If
        Catch ex As Exception

            MsgBox(Err.Number)
            MsgBox(Err.Description)
        End Try
    End Function

End Module
