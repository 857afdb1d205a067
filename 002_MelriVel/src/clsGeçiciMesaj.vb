''' <summary>
''' Tracks whether frmGeçiciMesaj is open, so Göster either refreshes it or shows it owned by
''' frmTaban, and Gizle closes it only when open.
''' </summary>
Public Class clsGeçiciMesaj
    Public Açıkmı As Boolean
    Public Mesaj As String
    Public Süre As Integer

    Public Sub Göster(ByVal gelenMesaj As String, Optional ByVal gelenSüre As Integer = 2)
        Mesaj = gelenMesaj
        ' Seconds become milliseconds, so the default 2 gives 2000.
        Süre = gelenSüre * 1000

        If Açıkmı = True Then
            frmGeçiciMesaj.Tazele()
        Else
            Açıkmı = True
            frmGeçiciMesaj.Show(frmTaban)
        End If

        Call System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub Gizle()
        If Açıkmı = True Then
            frmGeçiciMesaj.Close()
            Açıkmı = False
            Call System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
End Class
