Imports System.IO
Imports System.Threading

''' <summary>
''' MelriVel'i, programın kendi başlangıcı gibi (frmTaban.Show → Form1_Load → AcilisAyarlari) ayrı bir
''' uygulama alanında çalıştırır: her oturumun kendi genel değişkenleri ve varsayılan formları olur. Sürüm,
''' programın baktığı yerde, StartupPath'teki mod.ini ile seçilir.
''' </summary>
Public Class ProgramOturumu
    Implements IDisposable

    Private ReadOnly alan As AppDomain
    Private ReadOnly uç As ProgramUcu

    Public Sub New(ByVal öğretmen As Boolean)
        Dim modIni As String = Path.Combine(Application.StartupPath, "mod.ini")
        If öğretmen Then File.WriteAllText(modIni, "") Else File.Delete(modIni)
        alan = AppDomain.CreateDomain("MelriVel", Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory})
        uç = CType(alan.CreateInstanceAndUnwrap(GetType(ProgramUcu).Assembly.FullName, GetType(ProgramUcu).FullName), ProgramUcu)
    End Sub

    ''' <summary>Paylaşılan (Shared) bir yöntemi program alanında çalıştırır; oradaki hata burada test hatası olur.</summary>
    Public Sub Çalıştır(ByVal iş As Action)
        Dim hata As String = uç.Çalıştır(iş)
        If hata IsNot Nothing Then Assert.Fail(hata)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            AppDomain.Unload(alan)
        Catch ex As CannotUnloadAppDomainException
        End Try
    End Sub
End Class

Public Class ProgramUcu
    Inherits MarshalByRefObject

    Public Sub New()
        ProgramTarafı.Başlat()
    End Sub

    Public Function Çalıştır(ByVal iş As Action) As String
        Try
            iş()
            Return Nothing
        Catch ex As Exception
            Return ex.ToString()
        End Try
    End Function
End Class

''' <summary>
''' Program alanında çalışır: programın formları kendi arayüz iş parçacığında yaşar; testler onlara bu
''' iş parçacığı üzerinden erişir. Kalıcı (modal) pencere açabilen işler ArayüzdeBaşlat ile başlatılır.
''' </summary>
Public Module ProgramTarafı
    Private köprü As Control

    Public Function Ana() As MelriVel.frmTaban
        Return MelriVel.My.MyProject.Forms.frmTaban
    End Function

    Public Function AçıkForm(ByVal ad As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = ad AndAlso f.Visible)
    End Function

    Public Sub Arayüzde(ByVal iş As Action)
        köprü.Invoke(iş)
    End Sub

    Public Function Arayüzden(Of T)(ByVal iş As Func(Of T)) As T
        Return CType(köprü.Invoke(iş), T)
    End Function

    Public Sub ArayüzdeBaşlat(ByVal iş As Action)
        köprü.BeginInvoke(iş)
    End Sub

    Public Sub Bekle(ByVal koşul As Func(Of Boolean), ByVal neyi As String, Optional ByVal saniye As Integer = 30)
        Dim son As Date = Date.Now.AddSeconds(saniye)
        Do Until Arayüzden(koşul)
            If Date.Now > son Then Throw New TimeoutException(neyi)
            Thread.Sleep(50)
        Loop
    End Sub

    Public Function PencereBekle(ByVal ad As String, Optional ByVal saniye As Integer = 30) As Form
        Bekle(Function() AçıkForm(ad) IsNot Nothing, ad, saniye)
        Return Arayüzden(Function() AçıkForm(ad))
    End Function

    Friend Sub Başlat()
        Dim hazır As New ManualResetEvent(False)
        Dim iş As New Thread(Sub()
                                 köprü = New Control()
                                 köprü.CreateControl()
                                 hazır.Set()
                                 Application.Run()
                             End Sub)
        iş.IsBackground = True
        iş.SetApartmentState(ApartmentState.STA)
        iş.Start()
        hazır.WaitOne()
        ArayüzdeBaşlat(Sub() Ana().Show())
    End Sub

    ''' <summary>Açılış bitene kadar bekler; ilk açılış penceresi (frmilkSifreler) gelirse Tamam'a basar.</summary>
    Public Sub AçılışıBekle()
        PencereBekle("frmilkSifreler")
        Arayüzde(Sub() CType(AçıkForm("frmilkSifreler"), MelriVel.frmilkSifreler).btnTamam.PerformClick())
        Bekle(Function() AçıkForm("frmilkSifreler") Is Nothing, "ilk açılış penceresi kapanır")
    End Sub
End Module
