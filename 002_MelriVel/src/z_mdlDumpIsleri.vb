''' <summary>
''' Moves databases between a local MySQL server and files. Dump runs mysqldump.exe into a fresh
''' random folder under the temp directory's melrivel subfolder, then either zips the result or
''' moves it to the target. Restore creates an empty database and feeds a SQL file to mysql.exe
''' through standard input. Both build their argument strings with ArgümanTırnakla and report
''' progress through GeçiciMesaj with texts from Dil. GeçiciVeritabanıAdıÜret picks an unused
''' database name starting with temp_, which Restore checks to suppress its Test messages. The
''' clean-up routines delete temp folders only for paths containing the temp directory, and
''' MysqlBaşlat and MysqlKapat drive mysqld and mysqladmin through a hidden cmd.exe.
''' </summary>
Module z_mdlDumpIsleri

    ''' <summary>
    ''' Wraps a value in double quotes using the Windows command-line escaping rules. A run of
    ''' backslashes before a quote is doubled and one more is added to escape the quote, and a
    ''' trailing run is doubled so it cannot escape the closing quote. For example a\"b becomes
    ''' "a\\\"b" and C:\x\ becomes "C:\x\\".
    ''' </summary>
    Private Function ArgümanTırnakla(ByVal Değer As String) As String
        Dim Sonuç As New System.Text.StringBuilder("""")
        ' Counts the consecutive backslashes since the last other character; only their number
        ' matters, because the backslashes themselves are appended unchanged in the loop.
        Dim TersBölüSayısı As Integer = 0
        For Each c As Char In Değer
            If c = "\"c Then
                TersBölüSayısı += 1
            Else
                ' Before a quote, the backslashes already written are matched by as many again
                ' plus one, so the quote reaches the program as a literal character.
                If c = """"c Then Sonuç.Append("\"c, TersBölüSayısı + 1)
                TersBölüSayısı = 0
            End If
            Sonuç.Append(c)
        Next
        Sonuç.Append("\"c, TersBölüSayısı)
        Sonuç.Append(""""c)
        Return Sonuç.ToString()
    End Function

    ''' <summary>
    ''' Creates and returns a new, empty folder with a random name under Temp\melrivel. The loop
    ''' retries until the random name is unused, and CreateDirectory also creates the melrivel
    ''' folder when it is missing.
    ''' </summary>
    Public Function GetTempDirectory() As String
        'This implementation is not thread safe.
        Dim tempDirectory As String
        Do
            tempDirectory = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp & "\melrivel", IO.Path.GetRandomFileName())
        Loop While IO.Directory.Exists(tempDirectory)

        IO.Directory.CreateDirectory(tempDirectory)
        Return tempDirectory
    End Function

    ''' <summary>
    ''' Returns a name of the form temp_ plus a prefix plus a number from 0 to 999999, retried until
    ''' VetitabanıMevcutMu reports no such database. On the server the prefix is the trimmed TestAdı
    ''' passed through AdÇevir; otherwise TestAdı is not used, and the prefix is the client's local
    ''' port when SunucuClient is connected, or nothing.
    ''' </summary>
    Public Function GeçiciVeritabanıAdıÜret(ByVal TestAdı As String) As String
        Dim GeçiciTestAdı As String = ""
        If ProgramTipi = enmProgram.Server Then 'SERVERDE
            'Baştaki ve sondaki boluklar varsay ıl ise kald ır.
            TestAdı = AdÇevir(Trim(TestAdı))
            Do
                ' Randomize reseeds from the system timer on every try, so each retry draws a
                ' fresh number; Int(Rnd() * 1000000) yields 0 through 999999, e.g. Rnd() =
                ' 0.4567891 gives 456789.
                Randomize()
                GeçiciTestAdı = "temp_" & TestAdı & CStr(Int(Rnd() * 1000000))
            Loop Until VetitabanıMevcutMu(GeçiciTestAdı) = False
        Else
            Do
                Randomize()
                If SunucuClient.Bağlı Then
                    ' For example, local port 50312 with a draw of 42 gives temp_5031242.
                    GeçiciTestAdı = "temp_" & SunucuClient.client.LocalPort.ToString & CStr(Int(Rnd() * 1000000))
                Else
                    GeçiciTestAdı = "temp_" & CStr(Int(Rnd() * 1000000))
                End If
            Loop Until VetitabanıMevcutMu(GeçiciTestAdı) = False
        End If
        Return GeçiciTestAdı
    End Function

    ''' <summary>
    ''' Dumps database DosyaAdı to the file Hedef and returns True once mysqldump exits with code 0,
    ''' or False after a failed dump; the temp folder is removed in both cases. DosyaTipi chooses
    ''' the extension and the messages, and MesajGöster only affects the Cevaplar start message.
    ''' </summary>
    Public Function Dump(ByVal DosyaAdı As String, ByVal Hedef As String, _
                         Optional ByVal DosyaTipi As enmDosyaTipi = enmDosyaTipi.Kitap, Optional ByVal MesajGöster As Boolean = True) As Boolean
        Dim GeçiciKlasör As String = GetTempDirectory()
        Dim KitapAdı As String = ""

        Select Case DosyaTipi
            Case enmDosyaTipi.Kitap
                ' Substring(5) drops the first five characters of the database name, e.g.
                ' temp_abc123 gives abc123.hzk; a name shorter than five characters throws.
                KitapAdı = IO.Path.Combine(GeçiciKlasör, DosyaAdı.Substring(5) & ".hzk")
                GeçiciMesaj.Göster(Dil.msjKitapKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
            Case enmDosyaTipi.Test
                KitapAdı = IO.Path.Combine(GeçiciKlasör, DosyaAdı.Substring(5) & ".hzt")
                GeçiciMesaj.Göster(Dil.msjTestKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
            Case enmDosyaTipi.TestAçık
                KitapAdı = IO.Path.Combine(GeçiciKlasör, DosyaAdı.Substring(5) & ".hzt")
                GeçiciMesaj.Göster(Dil.msjTestKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
            Case enmDosyaTipi.Cevaplar
                KitapAdı = IO.Path.Combine(GeçiciKlasör, DosyaAdı.Substring(5) & ".hzc")
                If MesajGöster Then GeçiciMesaj.Göster(Dil.msjCevapKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
            Case enmDosyaTipi.Güncelleme
                ' Güncelleme shows no start message.
                KitapAdı = IO.Path.Combine(GeçiciKlasör, DosyaAdı.Substring(5) & ".hzg")
        End Select

        Dim myProcess As New System.Diagnostics.Process

        myProcess.StartInfo.WorkingDirectory = YolKlasor.MysqlBin
        myProcess.StartInfo.FileName = ("mysqldump.exe")
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        ' The -r option makes mysqldump write the dump to the quoted file itself instead of
        ' standard output; both names go through ArgümanTırnakla so spaces and quotes in paths
        ' survive.
        myProcess.StartInfo.Arguments = " -u root --pass=" & GenelSifre & " " & ArgümanTırnakla(DosyaAdı) & " -r " & ArgümanTırnakla(KitapAdı) & " "

        myProcess.Start()

        ' Blocks until the dump completes, so the file is whole before it is compressed or moved.
        myProcess.WaitForExit()
        If myProcess.ExitCode <> 0 Then
            myProcess.Close()
            GeçiciMesaj.Göster(Dil.BaşarıylaAktarılamadı, 2)
            ' On failure the half-written dump is discarded together with the whole temp folder.
            IO.Directory.Delete(GeçiciKlasör, True)
            Return False
        End If
        myProcess.Close()

        Select Case DosyaTipi
            Case enmDosyaTipi.Kitap
                GeçiciMesaj.Göster(Dil.msjKitapSıkıştırılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                ' Lets the form repaint the new message before the blocking Ziple call.
                Application.DoEvents()
                Threading.Thread.Sleep(0)
                If Ziple(KitapAdı, Hedef, enmDosyaTipi.Kitap) Then GeçiciMesaj.Göster(Dil.msjKitapKaydedildi, 2)
            Case enmDosyaTipi.Test
                GeçiciMesaj.Göster(Dil.msjTestSıkıştırılıyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                Application.DoEvents()
                Threading.Thread.Sleep(0)
                If Ziple(KitapAdı, Hedef, enmDosyaTipi.Test) Then GeçiciMesaj.Göster(Dil.msjTestKaydedildi, 2)
            Case enmDosyaTipi.TestAçık
                ' TestAçık keeps the plain .hzt dump, moving it to Hedef and overwriting any
                ' existing file there.
                My.Computer.FileSystem.MoveFile(KitapAdı, Hedef, True)
                GeçiciMesaj.Göster(Dil.msjTestKaydedildi, 2)
            Case enmDosyaTipi.Cevaplar
                ' For Cevaplar and Güncelleme, Ziple's result is not checked and no success
                ' message is shown.
                Ziple(KitapAdı, Hedef, enmDosyaTipi.Cevaplar)
            Case enmDosyaTipi.Güncelleme
                Application.DoEvents()
                Ziple(KitapAdı, Hedef, enmDosyaTipi.Güncelleme)
        End Select

        Application.DoEvents()
        ' Runs last, after the dump has been zipped or moved to Hedef.
        IO.Directory.Delete(GeçiciKlasör, True)
        Return True
    End Function

    ''' <summary>
    ''' Deletes the whole Temp\melrivel tree, including folders made by GetTempDirectory for other
    ''' work, but only when KaynakDosya lies in the temp directory. On Error Resume Next ignores a
    ''' missing folder, locked files or a Nothing argument.
    ''' </summary>
    Public Sub MelriVelTempDosyalarınıTemizle(ByVal KaynakDosya As String)
        On Error Resume Next
        If KaynakDosya.Contains(My.Computer.FileSystem.SpecialDirectories.Temp) Then
            IO.Directory.Delete(My.Computer.FileSystem.SpecialDirectories.Temp & "\melrivel\", True)
        End If

        Threading.Thread.Sleep(0)
    End Sub

    ''' <summary>
    ''' Deletes the folder holding KaynakDosya, with all its contents, when the path contains the
    ''' temp directory and the folder exists; Nothing or an empty path does nothing.
    ''' </summary>
    Public Sub RestoreEdilenDosyayıSil(ByVal KaynakDosya As String)
        If KaynakDosya IsNot Nothing And KaynakDosya <> "" Then
            Dim Dizin As String = My.Computer.FileSystem.GetParentPath(KaynakDosya)
            If KaynakDosya.Contains(My.Computer.FileSystem.SpecialDirectories.Temp) AndAlso
               My.Computer.FileSystem.DirectoryExists(Dizin) Then
                My.Computer.FileSystem.DeleteDirectory(Dizin, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates an empty database YeniAd and loads the SQL file KaynakDosya into it with mysql.exe,
    ''' returning True on success. If creation fails the result is False with no message; if loading
    ''' fails the new database is removed with SilVeriTabanı. Names starting with temp_ suppress the
    ''' Test messages.
    ''' </summary>
    Public Function Restore(ByVal KaynakDosya As String, ByVal YeniAd As String, _
                            ByVal DosyaTipi As enmDosyaTipi) As Boolean
        Dim DataBaseOluştumu As Boolean = False
        ' With Resume Next a failing step continues at the next line, so failures are detected
        ' through Err.Number and exit codes rather than exceptions.
        On Error Resume Next
        Select Case DosyaTipi
            Case enmDosyaTipi.Kitap
                GeçiciMesaj.Göster(Dil.msjKitapEkleniyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
            Case enmDosyaTipi.Test
                If YeniAd.Substring(0, 5) <> "temp_" Then
                    GeçiciMesaj.Göster(Dil.msjTestKaydediliyor & vbCrLf & Dil.msjLütfenBekleyiniz, 200)
                End If
            Case enmDosyaTipi.Güncelleme
            Case enmDosyaTipi.Cevaplar
        End Select

        Application.DoEvents()
        Select Case DosyaTipi
            Case enmDosyaTipi.Kitap
                ' Cevaplar and Güncelleme files are loaded into the same empty structure as a
                ' Kitap, while Test uses BoşTestOluştur's structure.
                DataBaseOluştumu = BoşKitapOluştur(YeniAd)
            Case enmDosyaTipi.Test
                DataBaseOluştumu = BoşTestOluştur(YeniAd)
            Case enmDosyaTipi.Cevaplar
                DataBaseOluştumu = BoşKitapOluştur(YeniAd)
            Case enmDosyaTipi.Güncelleme
                DataBaseOluştumu = BoşKitapOluştur(YeniAd)
        End Select
        Application.DoEvents()

        If DataBaseOluştumu = True Then
            ' Clears any error left from the steps above, so Err.Number at the check below
            ' reflects only the import.
            Err.Clear()
            Dim myProcess As New System.Diagnostics.Process
            myProcess.StartInfo.FileName = IO.Path.Combine(YolKlasor.MysqlBin, "mysql.exe")
            myProcess.StartInfo.Arguments = "-u root --pass=" & GenelSifre & " " & ArgümanTırnakla(YeniAd)

            myProcess.StartInfo.UseShellExecute = False
            myProcess.StartInfo.WorkingDirectory = YolKlasor.MysqlBin
            myProcess.StartInfo.RedirectStandardInput = True
            myProcess.StartInfo.RedirectStandardOutput = True
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProcess.StartInfo.CreateNoWindow = True
            myProcess.Start()
            Dim myStreamWriter As System.IO.StreamWriter = myProcess.StandardInput
            Dim myStreamReader As System.IO.StreamReader = myProcess.StandardOutput
            Dim KaynakAkış As IO.Stream = IO.File.OpenRead(KaynakDosya)
            ' Copies the file's raw bytes to mysql's input through the base stream, so no text
            ' re-encoding takes place.
            KaynakAkış.CopyTo(myStreamWriter.BaseStream)
            KaynakAkış.Close()
            ' Closing standard input ends mysql's input; without it mysql would wait for more
            ' statements and WaitForExit would never return.
            myStreamWriter.Close()
            myProcess.WaitForExit()
            ' Success needs both no error while starting, reading or copying, and exit code 0 from
            ' mysql.
            DataBaseOluştumu = Err.Number = 0 AndAlso myProcess.ExitCode = 0
            myProcess.Close()
            If Not DataBaseOluştumu Then
                SilVeriTabanı(YeniAd)
                GeçiciMesaj.Göster(Dil.BaşarıylaAktarılamadı, 2)
                Return False
            End If

            Select Case DosyaTipi
                Case enmDosyaTipi.Kitap
                    GeçiciMesaj.Göster(Dil.msjKitapKaydedildi, 1)
                Case enmDosyaTipi.Test
                    If YeniAd.Substring(0, 5) <> "temp_" Then
                        GeçiciMesaj.Göster(Dil.msjTestKaydedildi, 1)
                    End If
                Case enmDosyaTipi.Güncelleme
                Case enmDosyaTipi.Cevaplar
            End Select
            ' The source's folder is deleted only after a successful import, and only if it is
            ' under the temp directory.
            RestoreEdilenDosyayıSil(KaynakDosya)
        End If

        Return DataBaseOluştumu
    End Function

    ''' <summary>
    ''' Starts mysqld with the my.ini in YolKlasor.MysqlFiles by typing the command into a hidden
    ''' cmd.exe in the MySQL bin folder; errors are ignored.
    ''' </summary>
    Public Function MysqlBaşlat() As Boolean
        On Error Resume Next
        Dim myProcess As New System.Diagnostics.Process
        myProcess.StartInfo.FileName = "cmd.exe"

        myProcess.StartInfo.UseShellExecute = False
        myProcess.StartInfo.WorkingDirectory = YolKlasor.MysqlBin
        myProcess.StartInfo.RedirectStandardInput = True
        myProcess.StartInfo.RedirectStandardOutput = True
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True
        myProcess.Start()

        Dim myStreamWriter As System.IO.StreamWriter = myProcess.StandardInput
        Dim myStreamReader As System.IO.StreamReader = myProcess.StandardOutput
        myStreamWriter.WriteLine("mysqld.exe --defaults-file=""" & YolKlasor.MysqlFiles & "\my.ini""")
        ' Gives cmd.exe a second to read and launch the command before its input is closed.
        Threading.Thread.Sleep(1000)
        myStreamWriter.Close()

        myProcess.Close()
    End Function


    ''' <summary>
    ''' Stops the server by sending a mysqladmin shutdown command through a hidden cmd.exe, the same
    ''' way MysqlBaşlat starts it.
    ''' </summary>
    Public Function MysqlKapat() As Boolean
        On Error Resume Next
        Dim myProcess As New System.Diagnostics.Process
        myProcess.StartInfo.FileName = "cmd.exe"

        myProcess.StartInfo.UseShellExecute = False
        myProcess.StartInfo.WorkingDirectory = YolKlasor.MysqlBin
        myProcess.StartInfo.RedirectStandardInput = True
        myProcess.StartInfo.RedirectStandardOutput = True
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True
        myProcess.Start()

        Dim myStreamWriter As System.IO.StreamWriter = myProcess.StandardInput
        Dim myStreamReader As System.IO.StreamReader = myProcess.StandardOutput
        myStreamWriter.WriteLine("mysqladmin -u root --pass=" & GenelSifre & " shutdown")
        Threading.Thread.Sleep(1000)
        myStreamWriter.Close()

        myProcess.Close()
    End Function

End Module
