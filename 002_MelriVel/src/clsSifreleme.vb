Imports System.Security.Cryptography
Imports System.Text

<ComClass(clsSifreleme.ClassId, clsSifreleme.InterfaceId, clsSifreleme.EventsId)> _
Public Class clsSifreleme

    ' The ClassId, InterfaceId, and EventsId must match those in the
    ' ODL file (and must all be unique across the system). You can
    ' create these by using GUIDGEN.EXE, plain GUIDGEN, or by using
    ' the Create GUID entry under the Tools menu.
#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "98349785-8BE2-4604-848D-F5B103D61715"
    Public Const InterfaceId As String = "36613EE9-125F-493d-9968-771E18C2226A"
    Public Const EventsId As String = "A036F02F-F87E-4548-A536-7DD7EA8E62B5"
#End Region

    Private Const sKey As String = "<ENCRYPTION_KEY>"

    Public Function Şifrele(ByVal sIn As String) As String
        Dim oTrip As New TripleDESCryptoServiceProvider
        Dim oMD5 As New MD5CryptoServiceProvider
        Dim oTrans As ICryptoTransform
        Dim outBuff() As Byte

        oTrip.Key = oMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        oTrip.Mode = CipherMode.ECB
        oTrans = oTrip.CreateEncryptor
        outBuff = Encoding.UTF8.GetBytes(sIn)
        Return Convert.ToBase64String(oTrans.TransformFinalBlock(outBuff, 0, outBuff.Length))
    End Function

    Public Function ŞifreyiÇöz(ByVal sOut As String) As String
        Dim oTrip As New TripleDESCryptoServiceProvider
        Dim oMD5 As New MD5CryptoServiceProvider
        Dim oTrans As ICryptoTransform
        Dim inBuff() As Byte

        oTrip.Key = oMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        oTrip.Mode = CipherMode.ECB
        oTrans = oTrip.CreateDecryptor
        inBuff = Convert.FromBase64String(sOut)
        Return Encoding.UTF8.GetString(oTrans.TransformFinalBlock(inBuff, 0, inBuff.Length))
    End Function

    Public Function ToMD5(ByVal ClearText As String) As String

        Dim sourceBytes As Byte() = ASCIIEncoding.ASCII.GetBytes(ClearText)
        Dim hashedBytes As Byte()
        Dim md5Hasher As MD5 = MD5.Create()

        hashedBytes = md5Hasher.ComputeHash(sourceBytes)
        Dim builder As StringBuilder = New StringBuilder()
        Dim i As Integer
        For i = 0 To hashedBytes.Length - 1

            builder.Append(hashedBytes(i).ToString("x2"))

        Next

        Return builder.ToString()
    End Function
End Class
