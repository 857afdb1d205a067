Imports System.Text

Public Class IniFiles


    ''' <summary>
    ''' Ansi imports of the Win32 profile routines; each call opens the file named in strFilename,
    ''' so that field must be set before any read or write.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32
    Private Declare Ansi Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' This uses the same Win32 entry point as WritePrivateProfileString, declared with Integer
    ''' arguments so that zeros pass as null pointers; with section, key and value all null, the
    ''' call flushes cached profile writes to the file.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Every read and write uses this path, and the index methods below overwrite it, so afterwards
    ''' this instance targets the index file.
    ''' </summary>
    Private strFilename As String = ""
    Public indexAdresi As String = "" 'index.ini Dosyasının bilgisayardaki yeri aşağıda alnır.


    Public Sub New(ByVal Filename As String)
        strFilename = Filename
    End Sub

    Public Property FileName(ByVal strFilename As String) As String
        Get
            Return Me.strFilename
        End Get
        Set(ByVal Value As String)
            Me.strFilename = Value
        End Set
    End Property

    Public Function Getir(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
        Dim Value As String = ""
        Dim bytesread As Integer
        Dim aStr As New StringBuilder(1024)
        ' The return value counts the characters copied, not including the terminator; for a
        ' missing key the default is copied and counted instead.
        bytesread = GetPrivateProfileString(Section, Key, [Default], aStr, aStr.Capacity, strFilename)

        ' Example: a stored value abc gives 3, and Left yields abc; an empty value with an empty
        ' default gives 0, so the result stays an empty string.
        If bytesread > 0 Then
            Value = Left(aStr.ToString, bytesread)
        End If
        Return Value
    End Function


    Public Function GetirSayi(ByVal Section As String, ByVal Key As String, ByVal [Default] As Integer) As Integer
        ' A missing key yields Default, such as 1024 for MAX_FILE_SIZE below.
        Return GetPrivateProfileInt(Section, Key, [Default], strFilename)
    End Function

    Public Sub Yaz(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        WritePrivateProfileString(Section, Key, Value, strFilename)
        Flush()
    End Sub

    Public Sub YazSayi(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
        ' The Integer is converted implicitly to its decimal text, so 0 is written as the text 0.
        Call Yaz(Section, Key, Value)
        Me.Flush()
    End Sub

    Private Sub Flush()
        FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub


    ''' <summary>
    ''' Sıfırdan İndex Oluşturma - Yapısı belli olan index.ini dosyasına ilk oluşturulduğu anki bilgiler yazılır.
    ''' Md5; NUMBER_UPDATES; MAX_FILE_SIZE; olacak şekilde ilişkili değişkenler atanır, index.ini temp dizine kurulur, ve adresi döndürülür.
    ''' </summary>
    ''' <returns>index.ini adresi geri döndürülür ve index.ini modülde "indexAdresi" de saklanır.</returns>
    ''' <remarks></remarks>
    Public Function SıfırdanIndexOluştur() As String

        Dim AdresTmpDizin As String = GetTempDirectory()
        Dim AdresIndex As Object = AdresTmpDizin & "\index.ini"

        ' This is set before the writes so that Yaz and YazSayi target the new temp file rather
        ' than the path given to New.
        strFilename = AdresIndex

        Call Yaz("GENERAL", "Md5", FtpYukleme.DosyaSifresiMd5Gerçek)
        Call YazSayi("GENERAL", "NUMBER_UPDATES", 0)
        Call YazSayi("GENERAL", "MAX_FILE_SIZE", 1024)

        indexAdresi = AdresIndex
        FtpYukleme.indexYoluTemp = AdresIndex

        Return AdresIndex
    End Function


    ''' <summary>
    ''' Indis dosyasındaki Bilgiler
    ''' 
    ''' GENERAL
    ''' - Md5
    ''' - NUMBER_UPDATES : Kaçıncı sürüm güncellemesi olduğu bilgisi değişkende Sayi olarak tutulur.
    ''' - MAX_FILE_SIZE
    ''' </summary>
    ''' <remarks>Index.ini dosyasını tekrar okur.</remarks>
    Public Function BilgileriOku(ByVal Dosya As String) As Boolean
        BilgileriOku = False
        ' The path changes even when the file is missing, so later calls on this instance use
        ' Dosya either way.
        strFilename = Dosya

        ' Without the file nothing is read, and the FtpYukleme fields keep their earlier values.
        If System.IO.File.Exists(Dosya) = True Then
            FtpYukleme.indexMD5 = Getir("GENERAL", "Md5", "")
            FtpYukleme.indexNUMBER_UPDATES = GetirSayi("GENERAL", "NUMBER_UPDATES", 0)
            FtpYukleme.indexMAX_FILE_SIZE = GetirSayi("GENERAL", "MAX_FILE_SIZE", 1024)
            ' Example: a NUMBER_UPDATES of 4 makes the next update 5; a missing key gives 0, and
            ' so 1.
            FtpYukleme.indexSıradakiGüncelleme = FtpYukleme.indexNUMBER_UPDATES + 1
            BilgileriOku = True
        End If

    End Function

    ''' <summary>
    ''' Index Dosyasına bilgi günceller.
    ''' </summary>
    ''' <remarks>Bugünkü güncellemeyle birlikte "NUMBER_UPDATES" rakamı 1 kez artmış olacaktır.</remarks>
    Public Function BilgiGüncelle(ByVal Dosya As String) As Boolean
        BilgiGüncelle = False
        strFilename = Dosya

        If System.IO.File.Exists(Dosya) = True Then
            ' This writes the value prepared by BilgileriOku, so that method must run first; with
            ' 4 stored it writes 5, and a second call without rereading writes 5 again.
            Call YazSayi("GENERAL", "NUMBER_UPDATES", FtpYukleme.indexSıradakiGüncelleme)
            BilgiGüncelle = True
        End If
    End Function

End Class
