Imports System.IO
Imports System.Threading

''' <summary>
''' MelriVel'i, programın kendi başlangıcı gibi (frmTaban.Show → Form1_Load → AcilisAyarlari) ayrı bir
''' süreçte çalıştırır: Testler.exe, verilen testin program tarafını programın içinde yürütür. Sürüm,
''' programın baktığı yerde, StartupPath'teki (Testler.exe'nin klasörü) mod.ini ile seçilir.
''' </summary>
Public Class ProgramOturumu

    ''' <summary>
    ''' Runs one test method in a new mono process of Testler.exe, passing the class's full name and
    ''' the method name; the child's Main finds the method again by reflection. Before the process
    ''' starts, the mode is chosen: an empty mod.ini is written into the base directory for a
    ''' teacher run, or deleted for a student run.
    ''' </summary>
    Public Shared Sub Çalıştır(ByVal sınıf As Type, ByVal yöntem As String, ByVal öğretmen As Boolean)
        Dim klasör As String = AppDomain.CurrentDomain.BaseDirectory
        Dim modIni As String = Path.Combine(klasör, "mod.ini")
        ' The file is rewritten or removed on every call, so one run's mode never carries into the
        ' next; File.Delete does not throw when the file is already absent.
        If öğretmen Then File.WriteAllText(modIni, "") Else File.Delete(modIni)
        Dim bilgi As New ProcessStartInfo("mono", """" & Path.Combine(klasör, "Testler.exe") & """ " & sınıf.FullName & " " & yöntem) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = klasör}
        Using süreç As Process = Process.Start(bilgi)
            ' Both redirected pipes are drained asynchronously before the wait starts; a child
            ' that fills either pipe would otherwise block and never exit.
            Dim hata As Threading.Tasks.Task(Of String) = süreç.StandardError.ReadToEndAsync()
            Dim çıktı As Threading.Tasks.Task(Of String) = süreç.StandardOutput.ReadToEndAsync()
            ' 180000 ms is 180 s. On timeout the process is killed, and the untimed WaitForExit
            ' that follows makes ExitCode and the read tasks' results available.
            Dim bitti As Boolean = süreç.WaitForExit(180000)
            If Not bitti Then süreç.Kill()
            süreç.WaitForExit()
            ' A timeout or a nonzero exit code fails the test with the method name, then the
            ' child's stdout, then its stderr; Main writes any exception to stdout.
            If Not bitti OrElse süreç.ExitCode <> 0 Then Assert.Fail(yöntem & If(bitti, ":", ": 180 s içinde bitmedi") & vbLf & çıktı.Result & hata.Result)
        End Using
    End Sub
End Class

''' <summary>
''' Program sürecinde çalışır: programın formları kendi arayüz iş parçacığında yaşar; testler onlara bu
''' iş parçacığı üzerinden erişir. Kalıcı (modal) pencere açabilen işler ArayüzdeBaşlat ile başlatılır.
''' </summary>
Public Module ProgramTarafı
    ''' <summary>
    ''' Hidden control owned by the UI thread. Arayüzde, Arayüzden and ArayüzdeBaşlat marshal work
    ''' through it, so it has to be set by Başlat before any of them is called.
    ''' </summary>
    Private köprü As Control

    ''' <summary>
    ''' args(0) is a type name and args(1) the name of a static method, which may be private, as
    ''' sent by ProgramOturumu.Çalıştır. Exit code 0 tells the parent the test passed and 1 that it
    ''' failed.
    ''' </summary>
    Public Function Main(ByVal args As String()) As Integer
        Try
            Başlat()
            Type.GetType(args(0)).GetMethod(args(1), Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, Nothing)
            Console.Out.Flush()
            ' Environment.Exit ends the process at once, even though the UI thread's message loop
            ' and the program's forms are still running.
            Environment.Exit(0)
        Catch ex As Exception
            ' Reflection's Invoke wraps the test's exception, so the inner exception is printed
            ' when there is one.
            Console.WriteLine(If(ex.InnerException, ex).ToString())
            Console.Out.Flush()
            Environment.Exit(1)
        End Try
        Return 1
    End Function

    Public Function Ana() As MelriVel.frmTaban
        Return MelriVel.My.MyProject.Forms.frmTaban
    End Function

    Public Function AçıkForm(ByVal ad As String) As Form
        ' Only visible forms count, so a form that is hidden but still open reads as closed. Every
        ' caller here runs it on the UI thread through Arayüzden or Bekle.
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = ad AndAlso f.Visible)
    End Function

    Public Sub Arayüzde(ByVal iş As Action)
        ' Invoke blocks the test thread until iş finishes on the UI thread, so iş must not open a
        ' modal window; use ArayüzdeBaşlat for that.
        köprü.Invoke(iş)
    End Sub

    Public Function Arayüzden(Of T)(ByVal iş As Func(Of T)) As T
        ' Same blocking marshal as Arayüzde. The result comes back as Object and is cast to T.
        Return CType(köprü.Invoke(iş), T)
    End Function

    Public Sub ArayüzdeBaşlat(ByVal iş As Action)
        ' BeginInvoke only queues iş and returns at once, so the test thread can keep polling
        ' while iş waits inside a modal window.
        köprü.BeginInvoke(iş)
    End Sub

    ''' <summary>
    ''' Checks koşul on the UI thread every 50 ms. Once saniye seconds have passed it throws
    ''' TimeoutException with neyi as the message; the 30 s default allows about 600 checks.
    ''' </summary>
    Public Sub Bekle(ByVal koşul As Func(Of Boolean), ByVal neyi As String, Optional ByVal saniye As Integer = 30)
        Dim son As Date = Date.Now.AddSeconds(saniye)
        Do Until Arayüzden(koşul)
            If Date.Now > son Then Throw New TimeoutException(neyi)
            Thread.Sleep(50)
        Loop
    End Sub

    Public Function PencereBekle(ByVal ad As String, Optional ByVal saniye As Integer = 30) As Form
        Bekle(Function() AçıkForm(ad) IsNot Nothing, ad, saniye)
        ' The form is looked up a second time after the wait, so if it closed in between, Nothing
        ' is returned.
        Return Arayüzden(Function() AçıkForm(ad))
    End Function

    ''' <summary>
    ''' Starts a background STA thread that owns köprü and runs the message loop. It waits until
    ''' köprü exists, then runs the program's startup handler and shows the main form on that
    ''' thread.
    ''' </summary>
    Private Sub Başlat()
        Dim hazır As New ManualResetEvent(False)
        Dim iş As New Thread(Sub()
                                 köprü = New Control()
                                 köprü.CreateControl()
                                 ' hazır is set only after köprü is created on this thread, so
                                 ' Başlat does not marshal anything before the bridge exists.
                                 hazır.Set()
                                 ' Application.Run without a form pumps messages on this thread
                                 ' for the life of the process. Both köprü's invokes and the
                                 ' program's forms depend on it.
                                 Application.Run()
                             End Sub)
        iş.IsBackground = True
        iş.SetApartmentState(ApartmentState.STA)
        iş.Start()
        hazır.WaitOne()
        ' Programın Startup'ı (MyApplication_Startup): Mono düzeltmeleri Idle'a bağlanır.
        Arayüzde(Sub() GetType(MelriVel.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New MelriVel.My.MyApplication(), {Nothing, Nothing}))
        ' The main form is shown by a queued call, not a blocking one, so Başlat returns while it
        ' loads; AçılışıBekle waits for the loading to finish.
        ArayüzdeBaşlat(Sub() Ana().Show())
    End Sub

    ''' <summary>
    ''' Açılış bitene kadar bekler (Form1_Load bitti, tmrilkSifre çaldı); ilk açılış penceresi
    ''' (frmilkSifreler) geldiyse Tamam'a basar ve True döner.
    ''' </summary>
    Public Function AçılışıBekle() As Boolean
        ' Load counts as finished once tmrilkSifre is enabled, or once the first-run window is
        ' already open.
        Bekle(Function() Ana().tmrilkSifre.Enabled OrElse AçıkForm("frmilkSifreler") IsNot Nothing, "Form1_Load biter")
        Bekle(Function() Not Ana().tmrilkSifre.Enabled, "tmrilkSifre çalar")
        Thread.Sleep(500)
        Dim ilk As MelriVel.frmilkSifreler = Arayüzden(Function() CType(AçıkForm("frmilkSifreler"), MelriVel.frmilkSifreler))
        ' False means no first-run window appeared, and nothing was clicked.
        If ilk Is Nothing Then Return False
        Arayüzde(Sub() ilk.btnTamam.PerformClick())
        Bekle(Function() AçıkForm("frmilkSifreler") Is Nothing, "ilk açılış penceresi kapanır")
        ' Döngüsü bitene dek sonraki işler onun içinde çalışır, tmrilkSifre'nin kalanından (güncelleme denetimi) önce.
        Bekle(Function() Not ilk.Modal, "ilk açılış penceresinin döngüsü biter")
        Return True
    End Function

    ''' <summary>Depo kökü: tests/Testler/bin/Debug/net48'in beş üstü.</summary>
    Public Function DepoKökü() As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    End Function

    Public Function VeritabanıÇalışıyor() As Boolean
        Try
            ' Only a SocketException from connecting to local port 3506 gives False; any other
            ' exception reaches the caller. The connection is closed again at once by Using.
            Using c As New System.Net.Sockets.TcpClient("127.0.0.1", 3506)
                Return True
            End Using
        Catch ex As System.Net.Sockets.SocketException
            Return False
        End Try
    End Function
End Module
