<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmTestSonucları

    ''' <summary>
    ''' İlk cevap dosyası yüklendiğinde: test dosyası eklenebilir, seçili test bölümü bir test
    ''' dosyası seçilene kadar gösterilmez.
    ''' </summary>
    Public Sub IlkDosyaIcinGörünümüAyarla()
        btnTestEkle.Enabled = True
        If TabAyrintili.TabPages.Contains(Tab2) Then TabAyrintili.TabPages.Remove(Tab2)
    End Sub

    Private Sub btYazdırUst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btYazdırUst.Click, menuTabloUst.Click
        Yazdır.TabloYazUst(DataGridView1)
    End Sub

    Private Sub btnYazdirAlt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYazdirAlt.Click, menuTabloAlt.Click
        Yazdır.TabloYaz(DataGridView2)
    End Sub

    Private Sub btnTestEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestEkle.Click
        With frmTaban.dlgKitap
            .ShowReadOnly = False
            .CheckFileExists = True
            .FileName = ""
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            .Title = Dil.TestYolunuGir
            .Filter = Dil.TümTestDosyaları
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Cevaplar.ÇözveİlkTestiYukle(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Üst tablodan seçilen cevap dosyasının soru soru ayrıntısı, test dosyası yüklendiyse
    ''' Seçili Test bölümünde gösterilir.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Or Not Cevaplar.İlkTestDosyasıAtandı Then Exit Sub
        If Not TabAyrintili.TabPages.Contains(Tab2) Then TabAyrintili.TabPages.Add(Tab2)
        Cevaplar.SeçiliTestBölümünüGüncelle(Cevaplar.Testler(e.RowIndex).DosyaYolu)
        TabAyrintili.SelectTab(Tab2)
    End Sub
End Class
