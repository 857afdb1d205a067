' Runs external math programs and places their windows inside frmMatPro.Panel1. Each Çalıştır
' routine names a file to start, a process name and the exact window title to wait for. It then
' calls either FormaEkle, which starts a file with arguments (javaw.exe with a jar for two
' callers), or FormaEkleExe, which starts the file by path. Both poll the processes of that name
' until one shows the expected title or ProgramEklemeSüresiAşılmadı becomes False, then reparent,
' size and maximize the window. The matched process stays in myProcesses so EklenenProgramıKapat
' can kill it later.
Imports System.Diagnostics, System.Threading, System.IO, System.Runtime.InteropServices
Module z_mdlEmbedExe
    ''' <summary>
    ''' Set True when polling starts; this module never clears it, so a poll without a match ends
    ''' only when other code sets it False.
    ''' </summary>
    Public ProgramEklemeSüresiAşılmadı As Boolean

    ''' <summary>
    ''' A zero insert-after handle is HWND_TOP for SetWindowPos, placing the window at the top of
    ''' the Z order.
    ''' </summary>
    Private ReadOnly HWND_TOP As IntPtr = New IntPtr(0)
    ''' <summary>
    ''' Holds the processes for EklenenProgramıKapat to kill: after a normal embed, only the matched
    ''' process, or none when no window matched.
    ''' </summary>
    Private myProcesses As Process()

    Public Sub ÇalıştırGeoNext()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\GEONExT\geonext.jar"
        ' Runs the class geonext/Geonext from the jar on the classpath; quoting the path tolerates
        ' spaces in StartupPath.
        Dim mArgüman As String = "-cp """ & mDosyaYolu & """  geonext/Geonext lang=en"
        Dim mProgData As String = "javaw.exe"
        Dim mPrcsName As String = "javaw"
        Dim mWinName As String = "GEONExT"
        ' mProgData is the file started, mPrcsName the process name searched for and mWinName the
        ' exact title awaited.
        FormaEkle(mProgData, mArgüman, mPrcsName, mWinName)
        frmMatPro.Text = "GEONExT"
    End Sub

    Public Sub ÇalıştırJavaCaR()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\JavaCaR\zirkel.jar"
        Dim mArgüman As String = "-jar """ & mDosyaYolu & """"
        Dim mProgData As String = "javaw.exe"
        Dim mPrcsName As String = "javaw"
        Dim mWinName As String = "C.a.R.(çeviri K YILDIZ ornekkoy2007)"
        FormaEkle(mProgData, mArgüman, mPrcsName, mWinName)
        frmMatPro.Text = "C.a.R."
    End Sub

    Public Sub ÇalıştırGeoGebra()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\GeoGebra\geogebra.exe"
        Dim mProgData As String = "javaw" 'uzantısız
        Dim mPrcsName As String = "GeoGebra"
        ' Here mProgData is passed as the process name and mPrcsName as the window title, so the
        ' window is sought among javaw processes.
        FormaEkle(mDosyaYolu, "", mProgData, mPrcsName)
        frmMatPro.Text = "GeoGebra"
    End Sub

    Public Sub ÇalıştırSMathStudio()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\SMath Studio\SMathStudio_Desktop.exe"
        Dim mProgData As String = "SMathStudio_Desktop" 'uzantısız
        Dim mPrcsName As String = "SMath Studio - [Sayfa1]"
        ' As in the calls below, mProgData is the process name, mPrcsName the window title, and
        ' 5000 is the interval given to tmrBekleme.
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, , 5000)
        frmMatPro.Text = "SMath Studio"
    End Sub

    Public Sub ÇalıştırKseg()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\kseg\KSEG.exe"
        Dim mProgData As String = "KSEG" 'uzantısız
        Dim mPrcsName As String = "[Freeware] - KSEG"
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, , 5000)
        frmMatPro.Text = "Kseg"
    End Sub

    Public Sub ÇalıştırK3DSurf()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\K3DSurf\bin\k3dsurf.exe"
        Dim mProgData As String = "k3dsurf" 'uzantısız
        Dim mPrcsName As String = "K3DSurf v0.6.2: Math for Fun"
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, , 5000)
        frmMatPro.Text = "k3dsurf"
    End Sub

    Public Sub ÇalıştırOpenEuclide()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\OpenEuclide\OpenEuclide.exe"
        Dim mProgData As String = "OpenEuclide" 'uzantısız
        Dim mPrcsName As String = "OpenEuclide.exe"
        Dim mÇalışmaKlasörü As String = Application.StartupPath & "\MatPro\OpenEuclide\"
        ' Passes the program's own folder, which FormaEkleExe makes the current directory before
        ' starting it.
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, mÇalışmaKlasörü, 5000)
        frmMatPro.Text = "OpenEuclide"
    End Sub

    Public Sub ÇalıştırDrGeo()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\DrGeo.app\drgeo.exe"
        Dim mProgData As String = "drgeo" 'uzantısız
        Dim mPrcsName As String = "Dr. Geo"
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, , 5000)
        frmMatPro.Text = "Dr. Geo"
    End Sub

    Public Sub ÇalıştırCinderella()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\Cinderella\Cinderella2.exe"
        Dim mProgData As String = "Cinderella2" 'uzantısız
        Dim mPrcsName As String = "Cinderella: İsimsiz (Öklid Görünümü)"
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, , 5000)
        frmMatPro.Text = "Cinderella"
    End Sub

    Public Sub ÇalıştırMathomir()
        Dim mDosyaYolu As String = Application.StartupPath & "\MatPro\Mathomir\Mathomir.exe"
        Dim mProgData As String = "Mathomir" 'uzantısız
        Dim mPrcsName As String = "Math-o-mir - Untitled"
        Dim mÇalışmaKlasörü As String = Application.StartupPath & "\MatPro\Mathomir\"
        FormaEkleExe(mDosyaYolu, "", mProgData, mPrcsName, mÇalışmaKlasörü, 5000)
        frmMatPro.Text = "Mathomir"
    End Sub

    ''' <summary>
    ''' Maximizes the window by reading its placement and writing it back with showCmd 3, the Win32
    ''' maximized state; nothing changes if GetWindowPlacement fails.
    ''' </summary>
    Private Sub PencereyiBüyüt(ByVal hWndCtlApp As Long)
        Dim lResult As Long
        Dim tWinPlace As WINDOWPLACEMENT

        ' GetWindowPlacement requires Length to be set to the structure's size before the call.
        tWinPlace.Length = Len(tWinPlace)
        lResult = GetWindowPlacement(hWndCtlApp, tWinPlace)
        If lResult > 0 Then
            tWinPlace.Length = Len(tWinPlace)
            tWinPlace.flags = 0
            tWinPlace.showCmd = 3
            lResult = SetWindowPlacement(hWndCtlApp, tWinPlace)
        End If
    End Sub

    ''' <summary>
    ''' Starts DosyaYolu with Argüman, then waits for a process named İşlemAdı whose main window
    ''' title equals PencereBaşlığı exactly, and embeds that window in frmMatPro.Panel1. tmrBekleme
    ''' is enabled with whatever interval it already has.
    ''' </summary>
    Private Sub FormaEkle(ByVal DosyaYolu As String, ByVal Argüman As String, _
                         ByVal İşlemAdı As String, ByVal PencereBaşlığı As String)
        Try

            Dim mWinHandle As IntPtr = New IntPtr(0)
            Dim mProcess As Process
            Dim Process1 As Process


            Process1 = New Process()
            Process1.StartInfo.FileName = DosyaYolu
            Process1.StartInfo.Arguments = Argüman
            Process1.Start()
            ProgramEklemeSüresiAşılmadı = True

            frmMatPro.tmrBekleme.Enabled = True
            Do
                myProcesses = System.Diagnostics.Process.GetProcessesByName(İşlemAdı)
                If myProcesses.Length <> 0 Then
                    For Each mProcess In myProcesses
                        If mProcess.MainWindowTitle = PencereBaşlığı Then
                            mWinHandle = mProcess.MainWindowHandle
                            ' Narrows myProcesses to the matched process, so EklenenProgramıKapat
                            ' kills only it and not every process of that name.
                            myProcesses = {mProcess}
                            Exit For
                        End If
                    Next
                End If
                ' Keeps the UI, including tmrBekleme's ticks, running during the busy wait.
                Application.DoEvents()
            Loop Until CBool(mWinHandle = 0) = False Or ProgramEklemeSüresiAşılmadı = False
            If mWinHandle = IntPtr.Zero Then myProcesses = {}

            ' Making the panel the parent means the coordinates below are relative to the panel's
            ' client area.
            z_mdlDegiskenler.SetParent(mWinHandle, frmMatPro.Panel1.Handle)

            SetWindowPos(mWinHandle, HWND_TOP, _
                         frmMatPro.Panel1.ClientRectangle.Left, _
                         frmMatPro.Panel1.ClientRectangle.Top, _
                         frmMatPro.Panel1.ClientRectangle.Width, _
                         frmMatPro.Panel1.ClientRectangle.Height, _
                         SWP_SHOWWINDOW)

            PencereyiBüyüt(CLng(mWinHandle))
        Catch ex As Exception
            ' Err.Number here comes from the caught exception; number 5 leads to opening an
            ' address with AdresiAç and closing frmMatPro.
            GeçiciMesaj.Göster(Err.Number.ToString, 2)
            If Err.Number = 5 Then
                GeçiciMesaj.Göster("", 2)
                AdresiAç("http://java.com/download")
                frmMatPro.Hide()
                frmMatPro.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Embeds the window the same way as FormaEkle, but starts DosyaYolu by path, optionally from
    ''' ÇalışmaKlasörü, and restarts tmrBekleme with BeklemeSüresi as its interval. Any error shows
    ''' its description and closes frmMatPro.
    ''' </summary>
    Private Sub FormaEkleExe(ByVal DosyaYolu As String, ByVal Argüman As String, _
                             ByVal İşlemAdı As String, ByVal PencereBaşlığı As String, _
                             Optional ByVal ÇalışmaKlasörü As String = "", _
                             Optional ByVal BeklemeSüresi As Integer = 5000)
        Try

            Dim mWinHandle As IntPtr = New IntPtr(0)
            Dim mProcess As Process

            If ÇalışmaKlasörü <> "" Then
                ' This changes the current directory of the whole application, and it stays
                ' changed after the call.
                My.Computer.FileSystem.CurrentDirectory = ÇalışmaKlasörü
            End If
            System.Diagnostics.Process.Start(DosyaYolu)

            ProgramEklemeSüresiAşılmadı = True
            ' Disabling before setting the interval and enabling again restarts the countdown from
            ' zero.
            frmMatPro.tmrBekleme.Enabled = False
            frmMatPro.tmrBekleme.Interval = BeklemeSüresi
            frmMatPro.tmrBekleme.Enabled = True
            Do
                myProcesses = System.Diagnostics.Process.GetProcessesByName(İşlemAdı)
                If myProcesses.Length <> 0 Then
                    For Each mProcess In myProcesses
                        If mProcess.MainWindowTitle = PencereBaşlığı Then
                            mWinHandle = mProcess.MainWindowHandle
                            myProcesses = {mProcess}
                            Exit For
                        End If
                    Next
                End If
                Application.DoEvents()
            Loop Until CBool(mWinHandle = 0) = False Or ProgramEklemeSüresiAşılmadı = False
            If mWinHandle = IntPtr.Zero Then myProcesses = {}

            z_mdlDegiskenler.SetParent(mWinHandle, frmMatPro.Panel1.Handle)

            SetWindowPos(mWinHandle, HWND_TOP, _
                         frmMatPro.Panel1.ClientRectangle.Left, _
                         frmMatPro.Panel1.ClientRectangle.Top, _
                         frmMatPro.Panel1.ClientRectangle.Width, _
                         frmMatPro.Panel1.ClientRectangle.Height, _
                         SWP_SHOWWINDOW)

            PencereyiBüyüt(CLng(mWinHandle))
        Catch ex As Exception
            GeçiciMesaj.Göster(Err.Description, 2)
            frmMatPro.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Kills each process in myProcesses. If nothing was ever embedded the array is Nothing and the
    ''' error is swallowed; a failed Kill is swallowed too and skips the remaining processes.
    ''' </summary>
    Public Sub EklenenProgramıKapat()
        Try
            Dim p As Process
            For Each p In myProcesses
                p.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub

End Module
