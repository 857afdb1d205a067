''' <summary>
''' Packs and unpacks archives, mostly by running the 7-Zip executable at YolKlasor.Zip7ProgramYolu
''' as a hidden process and blocking until it exits, and once in-process through Ionic.Zip. The
''' module fields p and x hold the start settings and process of whichever 7-Zip call ran last, so
''' calls must not overlap. Success comes from the exit code, except in ZipÇöz, which counts the
''' files left in the target folder.
''' </summary>
Module z_mdlZip
    Dim p As ProcessStartInfo
    Dim x As Process
    Const BUFFER_SIZE As Integer = 1024
    Public Function Ziple(ByVal KaynakDosya As String, ByVal OluşturulacakZipliDosya As String, ByVal DosyaTipi As z_mdlDegiskenEnumlar.enmDosyaTipi) As Boolean

        ' The result starts False, so an exception before the exit code is read returns failure.
        Ziple = False
        Try
            p = New ProcessStartInfo(YolKlasor.Zip7ProgramYolu)
            ' The a command adds KaynakDosya to the archive, creating the archive if it is absent;
            ' Chr(34) quotes each path so a path with spaces stays one argument.
            p.Arguments = "a " & Chr(34) & OluşturulacakZipliDosya & Chr(34) & "  " & Chr(34) & KaynakDosya & Chr(34)
            p.WindowStyle = ProcessWindowStyle.Hidden
            ' DoEvents lets pending UI messages run, since WaitForExit below blocks this thread
            ' until the archiver exits.
            Application.DoEvents()
            x = Process.Start(p)
            Application.DoEvents()
            x.WaitForExit()

            Ziple = (x.ExitCode = 0)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If Ziple Then
            ' DosyaTipi only picks the confirmation text: Kitap and Test get one, and other types
            ' get none.
            Select Case DosyaTipi
                Case z_mdlDegiskenEnumlar.enmDosyaTipi.Kitap
                    GeçiciMesaj.Göster(Dil.msjKitapSıkıştırıldı, 2)
                Case z_mdlDegiskenEnumlar.enmDosyaTipi.Test
                    GeçiciMesaj.Göster(Dil.msjTestSıkıştırıldı, 2)
                Case z_mdlDegiskenEnumlar.enmDosyaTipi.Güncelleme
                Case z_mdlDegiskenEnumlar.enmDosyaTipi.Cevaplar
            End Select
            Application.DoEvents()
        Else
            GeçiciMesaj.Göster(Dil.BaşarıylaAktarılamadı, 2)
            Application.DoEvents()
        End If
    End Function
    Public Function ZipleKasör(ByVal KaynakDosya As String, ByVal OluşturulacakZipliDosya As String, ByVal DosyaTipi As z_mdlDegiskenEnumlar.enmDosyaTipi) As Boolean
        ZipleKasör = False
        Try
            p = New ProcessStartInfo(YolKlasor.Zip7ProgramYolu)
            ' -r recurses, so a folder given as KaynakDosya is archived with its subfolders.
            p.Arguments = "a -r " & Chr(34) & OluşturulacakZipliDosya & Chr(34) & "  " & Chr(34) & KaynakDosya & Chr(34)
            p.WindowStyle = ProcessWindowStyle.Hidden
            Application.DoEvents()
            x = Process.Start(p)
            Application.DoEvents()
            x.WaitForExit()
            ZipleKasör = (x.ExitCode = 0)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If ZipleKasör Then
            Select Case DosyaTipi
                Case z_mdlDegiskenEnumlar.enmDosyaTipi.Cevaplar
                    GeçiciMesaj.Göster("", 2)
            End Select
            Application.DoEvents()
        Else
            GeçiciMesaj.Göster(Dil.BaşarıylaAktarılamadı, 2)
            Application.DoEvents()
        End If
    End Function
    Public Function ZipÇöz(ByVal AçılacakZip As String, ByVal HedefKlasör As String) As String
        Dim DosyaAdi1 As String
        ZipÇöz = ""
        p = New ProcessStartInfo(YolKlasor.Zip7ProgramYolu)
        Try
            ' The e command extracts without stored folder paths into the -o folder, and -aou
            ' renames a file that would overwrite an existing one.
            p.Arguments = "e " & Chr(34) & AçılacakZip & Chr(34) & " -o" & Chr(34) & HedefKlasör & Chr(34) & " -aou"
            p.WindowStyle = ProcessWindowStyle.Hidden
            Threading.Thread.Sleep(0)
            x = Process.Start(p)
            Threading.Thread.Sleep(0)
            x.WaitForExit()
            ' The exit code is ignored; the result is the folder's only file, counting files that
            ' were already there. For example, an empty folder and a one-file archive return that
            ' file's path, while a two-file archive returns "" after the message.
            If My.Computer.FileSystem.GetFiles(HedefKlasör).Count = 1 Then
                For Each DosyaAdi1 In My.Computer.FileSystem.GetFiles(HedefKlasör)
                    ZipÇöz = DosyaAdi1
                Next
            Else
                GeçiciMesaj.Göster("", 3)
                Application.DoEvents()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function
    Public Function ZipleYedek(ByVal KaynakDosya As String, ByVal OluşturulacakZipliDosya As String, ByVal DosyaTipi As z_mdlDegiskenEnumlar.enmDosyaTipi) As Boolean
        ZipleYedek = False
        Dim zip1 = New Ionic.Zip.ZipFile
        Try
            ' Passing "" as the archive path puts the file at the archive root without its source
            ' folders.
            zip1.AddFile(KaynakDosya, "")
            zip1.Save(OluşturulacakZipliDosya)
            ZipleYedek = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If ZipleYedek Then
            MsgBox(Dil.BaşarıylaAktarıldı, MsgBoxStyle.Information, "")
        Else
            MsgBox(Dil.BaşarıylaAktarılamadı, MsgBoxStyle.Critical, "")
        End If
    End Function
    Public Function ZipÇözKlasör(ByVal AçılacakZip As String, ByVal HedefKlasör As String) As Boolean
        ZipÇözKlasör = False
        p = New ProcessStartInfo(YolKlasor.Zip7ProgramYolu)
        Try
            p.Arguments = "e " & Chr(34) & AçılacakZip & Chr(34) & " -o" & Chr(34) & HedefKlasör & Chr(34) & " -aou"
            p.WindowStyle = ProcessWindowStyle.Hidden
            Threading.Thread.Sleep(0)
            x = Process.Start(p)
            Threading.Thread.Sleep(0)
            x.WaitForExit()
            ' This runs the same extraction as ZipÇöz, but success comes from the exit code and
            ' the folder contents are not checked.
            ZipÇözKlasör = (x.ExitCode = 0)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function
End Module

Public Enum enmAction
    Göster
    Gizle
End Enum
