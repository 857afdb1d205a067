Imports System.IO
Imports System.Net


''' <summary>
''' Checks a web server for a newer build of the running executable and, on request, downloads the
''' files named in a per-version update list into the startup folder. The list URL is RemotePath
''' plus the entry assembly name plus UpdateFileName. Its first line names the executable and its
''' version, and every line, the first one included, says whether one file is fetched, kept or
''' removed. YeniVersiyonVarMı only compares versions, while UpdateFiles also replaces files and
''' restarts the program. GuncellemeVarMı gates the check on connectivity and a weekly or monthly
''' schedule, and both workers first purge leftover .ToDelete files.
''' </summary>
Public Module AutoUpdate


    Private m_RemotePath As String = "http://updates.example/update/"
    Private m_ErrorMessage As String = "There was a problem runing the Auto Update."
    ''' <summary>
    ''' Built from the running version's major, minor and build, so for example 1.4.2 gives
    ''' MyUpdate-1.4.2.txt and each installed build reads its own list.
    ''' </summary>
    Private m_UpdateFileName As String = "MyUpdate-" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString & ".txt"
    ''' <summary>
    ''' UpdateFiles sets this to True before its file loop and reads it between steps. Setting it to
    ''' False through the property stops the loop at its next check, and the function then exits and
    ''' returns False.
    ''' </summary>
    Public m_GüncellemeyeDevamEt As Boolean = False

    ''' <summary>
    ''' Checks the version on the server
    ''' </summary>
    ''' <returns>true if there is a new version</returns>
    Function YeniVersiyonVarMı(Optional ByVal RemotePath As String = "") As Boolean

        ' An empty argument falls back to the stored base URL, while a non-empty one replaces it
        ' for later calls as well.
        If RemotePath = "" Then
            RemotePath = m_RemotePath
        Else
            m_RemotePath = RemotePath
        End If

        Dim VersionUpdate As Boolean = False

        Dim ProgramName As String
        ProgramName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name

        Dim ToDeleteExt As String = ".ToDelete"

        Dim UpdateUrl As String = RemotePath & ProgramName & "/"

        Dim client = New WebClient()

        Try


            Dim s As String

            'Check for old exe files then delete to keep folder clean.
            Dim OldExeFile As String = Dir(Application.StartupPath & "\*" & ToDeleteExt, vbNormal)
            ' Dir with a pattern starts the listing and Dir() with no argument continues it,
            ' returning an empty string when done. Files that cannot be deleted yet are skipped
            ' and tried again on a later call.
            Do While OldExeFile <> ""  ' Start the loop.
                Try
                    IO.File.Delete(Application.StartupPath & "\" & OldExeFile)
                Catch ex As Exception

                End Try

                ' Get next file name.
                OldExeFile = Dir()
            Loop

            s = client.DownloadString(UpdateUrl & UpdateFileName)
            ' Dropping LF and then splitting on CR turns each CRLF line end into a single break.
            s = s.Replace(Chr(10), "")
            Dim Lines() As String = Split(s, Chr(13))
            s = ""
            For Each Ln In Lines
                If InStr(Ln, "'") <> False Then
                    Ln = Left(Ln, InStr(Ln, "'") - 1)
                End If

                ' Blank and comment-only lines are dropped and the rest are trimmed and rejoined,
                ' so Lines(0) below is the first meaningful line.
                If Ln.Trim = "" Then

                Else
                    If s <> "" Then s &= Chr(13)
                    s &= Ln.Trim
                End If
            Next
            Lines = Split(s, Chr(13))
            ' The first line holds name;version, and a missing version field throws into the
            ' Catch, which returns False.
            Dim ServerInfo() As String = Split(Lines(0), ";")

            ' Both paths are lowercased and made absolute, so only a first line naming the running
            ' executable counts and any other name reports no update.
            Dim File As String = Path.GetFullPath(Trim(Application.StartupPath.ToLower & "\" & ServerInfo(0).ToLower))
            Dim NowRunning As String = System.Windows.Forms.Application.ExecutablePath.ToLower
            ' GetVersion pads both versions to fixed-width digit strings, so the string comparison
            ' below follows numeric order.
            Dim ServerVer As String = GetVersion(ServerInfo(1))
            Dim LocalVer As String = GetVersion(Application.ProductVersion)

            'if the file name is the same as the running exe
            If File = NowRunning Then

                'If the server version is great than the local version then
                If ServerVer > LocalVer Then
                    VersionUpdate = True

                Else
                    ' An up-to-date result still counts as a completed check, and it resets the
                    ' interval that GüncellenmeZamanıGelmişMi tests.
                    Bebek.SonGüncellenmeTarihi = Now

                End If

            End If

        Catch ex As Exception
            ' Any failure, such as no connection, a missing list or a malformed version, is
            ' reported as no new version.
            Return False
        End Try

        Return VersionUpdate

    End Function

    ''' <summary>
    ''' Does the same fetch and version test as YeniVersiyonVarMı. When the server is newer, it
    ''' applies each list line to the startup folder, restarts the executable and returns True,
    ''' updating frmGuncelleme's status labels along the way.
    ''' </summary>
    Function UpdateFiles(Optional ByVal RemotePath As String = "") As Boolean

        If RemotePath = "" Then
            RemotePath = m_RemotePath
        Else
            m_RemotePath = RemotePath
        End If

        Dim VersionUpdate As Boolean = False

        Dim ProgramName As String
        ProgramName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name

        Dim ToDeleteExt As String = ".ToDelete"

        Dim UpdateUrl As String = RemotePath & ProgramName & "/"

        Dim client = New WebClient()
        Try
            Dim s As String

            'Check for old exe files then delete to keep folder clean.
            Dim OldExeFile As String = Dir(Application.StartupPath & "\*" & ToDeleteExt, vbNormal)
            Do While OldExeFile <> ""  ' Start the loop.
                Try
                    IO.File.Delete(Application.StartupPath & "\" & OldExeFile)
                Catch ex As Exception

                End Try

                ' Get next file name.
                OldExeFile = Dir()
            Loop

            frmGuncelleme.lblDurum.Text = "Web sitesi ile bağlantı kuruluyor."
            ' DoEvents lets the form repaint the status text before the blocking download starts
            ' on this thread.
            Application.DoEvents()

            s = client.DownloadString(UpdateUrl & UpdateFileName)
            s = s.Replace(Chr(10), "")
            Dim Lines() As String = Split(s, Chr(13))
            s = ""
            For Each Ln In Lines
                If InStr(Ln, "'") <> False Then
                    Ln = Left(Ln, InStr(Ln, "'") - 1)
                End If

                If Ln.Trim = "" Then

                Else
                    If s <> "" Then s &= Chr(13)
                    s &= Ln.Trim
                End If
            Next
            Lines = Split(s, Chr(13))
            Dim ServerInfo() As String = Split(Lines(0), ";")

            frmGuncelleme.lblDurum.Text = "Guncelleme listesi indirildi, inceleniyor."
            Application.DoEvents()

            Dim File As String = Path.GetFullPath(Trim(Application.StartupPath.ToLower & "\" & ServerInfo(0).ToLower))
            Dim NowRunning As String = System.Windows.Forms.Application.ExecutablePath.ToLower
            Dim ServerVer As String = GetVersion(ServerInfo(1))
            Dim LocalVer As String = GetVersion(Application.ProductVersion)

            'if the file name is the same as the running exe
            If File = NowRunning Then

                'If the server version is great than the local version then
                If ServerVer > LocalVer Then
                    frmGuncelleme.lblDurum.Text = "Yeni sürüm bulundu, MelriVel güncelleniyor."
                    frmGuncelleme.ProgBar.Visible = True
                    frmGuncelleme.lblProgress.Visible = True
                    Application.DoEvents()


                    m_GüncellemeyeDevamEt = True

                    ' Lines(0) is included here, so the executable itself is replaced under the
                    ' same rules as the other files.
                    For Each Ln In Lines

                        If m_GüncellemeyeDevamEt = False Then
                            Exit Function
                        End If

                        Dim UpdateInfo() As String = Split(Ln, ";")

                        Dim UpdateDownload As Boolean = False
                        Dim DeleteAfterDownload As Boolean = False
                        ' The temporary download name is the number of milliseconds since
                        ' midnight, placed in the startup folder.
                        Dim TempFile As String = Application.StartupPath & "\" & Now.TimeOfDay.TotalMilliseconds
                        Dim ToDelete As String = Application.StartupPath & "\" & UpdateInfo(0).Trim

                        ' Entries that resolve outside the startup folder, such as ..\x.dll, are
                        ' skipped.
                        If Not IsInsideFolder(Application.StartupPath, ToDelete) Then
                            Continue For
                        End If

                        Dim ToDeleteExists As Boolean = IO.File.Exists(ToDelete)

                        ' With no second field the file is downloaded and replaces any existing
                        ' copy. "delete" only removes an existing file, "?" downloads only when
                        ' the file is absent, and a version downloads when the file is absent or
                        ' older.
                        If UpdateInfo.Length = 1 Then
                            UpdateDownload = True
                            DeleteAfterDownload = ToDeleteExists
                        Else
                            If UpdateInfo(1).Trim = "delete" Then
                                DeleteAfterDownload = ToDeleteExists
                            ElseIf UpdateInfo(1).Trim = "?" Then
                                UpdateDownload = Not ToDeleteExists
                            Else
                                If ToDeleteExists = True Then
                                    Dim CurrentFile As FileVersionInfo = FileVersionInfo.GetVersionInfo(ToDelete)
                                    Dim NewVersion As String = GetVersion(UpdateInfo(1).Trim)

                                    UpdateDownload = NewVersion > GetVersion("" & CurrentFile.FileMajorPart & "." & CurrentFile.FileMinorPart & "." & CurrentFile.FileBuildPart & "." & CurrentFile.FilePrivatePart)

                                    DeleteAfterDownload = UpdateDownload
                                Else
                                    UpdateDownload = True
                                End If
                            End If

                        End If


                        If m_GüncellemeyeDevamEt = False Then
                            Exit Function
                        End If

                        If UpdateDownload And m_GüncellemeyeDevamEt Then
                            ' The download goes to the temporary name first, so a failed download
                            ' throws before the existing file is touched.
                            frmGuncelleme._Downloader.DownloadFileWithProgress(UpdateUrl & UpdateInfo(0), TempFile)
                        End If

                        If DeleteAfterDownload And m_GüncellemeyeDevamEt Then
                            ' The old file is renamed aside instead of deleted, leaving a
                            ' .ToDelete file that the cleanup loop removes at the start of a later
                            ' call.
                            IO.File.Move(ToDelete, TempFile & ToDeleteExt)
                        End If

                        If UpdateDownload And m_GüncellemeyeDevamEt Then
                            ' This runs after the rename, so the target name is free for the move.
                            IO.File.Move(TempFile, ToDelete)
                        End If
                    Next

                    If Not m_GüncellemeyeDevamEt Then
                        Exit Function
                    End If

                    ' Starts a fresh instance of the executable with the same command-line
                    ' arguments once every listed file is in place.
                    Process.Start(System.Windows.Forms.Application.ExecutablePath, Command())
                    Bebek.SonGüncellenmeTarihi = Now
                    VersionUpdate = True

                Else
                    frmGuncelleme.lblDurum.Text = "LanteNix Güncel"
                    Application.DoEvents()
                    Bebek.SonGüncellenmeTarihi = Now

                End If

            Else

                ' Reached when the list's first line names a file other than the running
                ' executable.
                frmGuncelleme.lblDurum.Text = "Güncellemebilgileri alınamadı."
                Application.DoEvents()

            End If

        Catch ex As Exception
            ' Exceptions from inside the file loop also land here, and files handled before the
            ' failure keep their new state.
            frmGuncelleme.lblDurum.Text = "Güncelleme listesi alınamadı."
            Application.DoEvents()

            Return False

        End Try


        Return VersionUpdate

    End Function

    Public Property RemotePath() As String

        Get
            Return m_RemotePath
        End Get

        Set(ByVal Value As String)
            m_RemotePath = Value
        End Set

    End Property


    Public Property GüncellemeyeDevamEt() As Boolean

        Get
            Return m_GüncellemeyeDevamEt
        End Get

        Set(ByVal Value As Boolean)
            m_GüncellemeyeDevamEt = Value
        End Set

    End Property


    ''' <summary>
    ''' Changing this before a call makes both workers fetch a different list file.
    ''' </summary>
    Public Property UpdateFileName() As String

        Get
            Return m_UpdateFileName
        End Get

        Set(ByVal Value As String)
            m_UpdateFileName = Value
        End Set

    End Property

    Public Property ErrorMessage() As String

        Get
            Return m_ErrorMessage
        End Get

        Set(ByVal Value As String)
            m_ErrorMessage = Value
        End Set

    End Property

    ''' <summary>
    ''' Resolves both paths and adds a trailing separator to the base, so C:\App\x passes while
    ''' C:\App2\x, which shares the text prefix C:\App, does not. A path that cannot be resolved
    ''' returns False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal BaseFolder As String, ByVal Target As String) As Boolean
        Try
            Dim BaseFull As String = Path.GetFullPath(BaseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim TargetFull As String = Path.GetFullPath(Target)
            Return TargetFull.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function GetVersion(ByVal Version As String) As String

        Dim Pts() As String = Split(Version, ".")

        Return String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", _
                             Int(Pts(0)), _
                             Int(Pts(1)), _
                             Int(Pts(2)), _
                             Int(Pts(3))
        )

    End Function

    Function GüncellenmeZamanıGelmişMi() As Boolean

        Dim sonuç As Boolean = False

        Dim SimdikiAn As Date = Now
        Dim SonGüncellenmeTarihi As Date = Bebek.SonGüncellenmeTarihi
        ' Assigning TotalDays to an Integer rounds to the nearest whole day, so 6.6 days counts as
        ' 7 and a weekly check becomes due.
        Dim GeçenGünSayısı As Integer = (SimdikiAn - SonGüncellenmeTarihi).TotalDays

        ' Type values other than 1 and 2 never make a check due.
        Select Case Bebek.GuncellenmeTipi

            Case 1 'haftada bir
                If GeçenGünSayısı >= 7 Then
                    sonuç = True
                End If

            Case 2 'ayda bir
                If GeçenGünSayısı >= 31 Then
                    sonuç = True
                End If

        End Select

        Return sonuç

    End Function

    ''' <summary>
    ''' The cheap local conditions are tested first, and the server is contacted only when a
    ''' connection is reported, checking is enabled and the interval has passed.
    ''' </summary>
    Function GuncellemeVarMı() As Boolean

        Dim GüncellemeVar As Boolean = False

        If Bebek.NetVarmi = False Then Return GüncellemeVar

        If Bebek.GuncellenmeTipi = 0 Then Return GüncellemeVar

        If GüncellenmeZamanıGelmişMi() = False Then Return GüncellemeVar

        If Not YeniVersiyonVarMı() Then Return GüncellemeVar

        GüncellemeVar = True

        Return GüncellemeVar

    End Function

End Module
