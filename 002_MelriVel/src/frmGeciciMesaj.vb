''' <summary>
''' Displays a short-lived message whose text and lifetime come from the shared GeçiciMesaj values;
''' loading starts a one-shot timer whose tick hands closing back to GeçiciMesaj.Gizle. Tazele
''' re-reads both values into an already open form.
''' </summary>
Public Class frmGeçiciMesaj

    Private Sub frmGeçiciMesaj_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrSureSiniri.Interval = GeçiciMesaj.Süre
        LblMesaj.Text = GeçiciMesaj.Mesaj
        tmrSureSiniri.Enabled = True
        Refresh()
    End Sub

    Private Sub tmrSureSiniri_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSureSiniri.Tick
        ' Disabled before hiding so the tick runs only once per display.
        tmrSureSiniri.Enabled = False
        GeçiciMesaj.Gizle()
    End Sub
    Public Sub Tazele()
        tmrSureSiniri.Interval = GeçiciMesaj.Süre
        LblMesaj.Text = GeçiciMesaj.Mesaj
        Refresh()
    End Sub

    Private Sub LblMesaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblMesaj.Click

    End Sub

    Private Sub frmGeçiciMesaj_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TopMost = True
    End Sub
End Class
