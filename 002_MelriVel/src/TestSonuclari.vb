''' <summary>
''' Shows the results of loaded answer files: the upper grid (DataGridView1) lists the files, and
''' clicking one of its rows fills the Seçili Test tab (Tab2) with that file's question-by-question
''' detail through Cevaplar. Rows are matched to files by position. That detail needs a test file,
''' which btnTestEkle loads through frmTaban's shared file dialog. IlkDosyaIcinGörünümüAyarla
''' enables that button and takes Tab2 away, and a row click puts the tab back. Load takes every
''' caption and column header from Dil, and each pair of print button and menu item hands one grid
''' to Yazdır.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmTestSonucları

    ''' <summary>
    ''' İlk cevap dosyası yüklendiğinde: test dosyası eklenebilir, seçili test bölümü bir test
    ''' dosyası seçilene kadar gösterilmez.
    ''' </summary>
    Public Sub IlkDosyaIcinGörünümüAyarla()
        btnTestEkle.Enabled = True
        ' The Contains check turns a second call, made after Tab2 is already gone, into a no-op.
        If TabAyrintili.TabPages.Contains(Tab2) Then TabAyrintili.TabPages.Remove(Tab2)
    End Sub

    ''' <summary>The texts of the chosen language, from the Dil fields kept for this form.</summary>
    Private Sub frmTestSonucları_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every caption comes from Dil at load time, so a language chosen later reaches this form
        ' only when it is loaded again.
        Me.Text = Dil.SonuçlarBaşlık
        btnTestEkle.Text = Dil.TestDosyasıEkle
        Label4.Text = Dil.DosyaSayısı & ":"
        LblOrtalama.Text = Dil.Ortalama & ":"
        DosyaNo.HeaderText = Dil.No
        Bilgisayar.HeaderText = Dil.Bilgisayar
        IpNo.HeaderText = Dil.IpNo
        Sure.HeaderText = Dil.Sure
        Tarih.HeaderText = Dil.Tarih
        Cozulen.HeaderText = Dil.Çözülen
        Bos.HeaderText = Dil.Boş
        Dogru.HeaderText = Dil.Doğru
        Yanlis.HeaderText = Dil.Yanlış
        Net.HeaderText = Dil.Net
        Puan.HeaderText = Dil.Puan
        No.HeaderText = Dil.No
        Soru.HeaderText = Dil.Soru
        Yanıt.HeaderText = Dil.DoğruYanıt
        ŞıkA.HeaderText = Dil.Grid1ŞıkA
        ŞıkB.HeaderText = Dil.Grid1ŞıkB
        ŞıkC.HeaderText = Dil.Grid1ŞıkC
        ŞıkD.HeaderText = Dil.Grid1ŞıkD
        ŞıkE.HeaderText = Dil.Grid1ŞıkE
        ŞıkF.HeaderText = Dil.Grid1ŞıkF
        ŞıkG.HeaderText = Dil.Grid1ŞıkG
        ŞıkH.HeaderText = Dil.Grid1ŞıkH
        ŞıkDoğru.HeaderText = Dil.Grid1ŞıkDoğru
        ŞıkYanlış.HeaderText = Dil.Grid1ŞıkYanlış
        DoğruCevapSayısı.HeaderText = Dil.Grid1DoğruCevapSayısı
        YanlışCevapSayısı.HeaderText = Dil.Grid1YanlışCevapSayısı
        BoşCevapSayısı.HeaderText = Dil.Grid1BoşCevapSayısı
        xNo.HeaderText = Dil.No
        xSoru.HeaderText = Dil.Soru
        xYanıt.HeaderText = Dil.DoğruYanıt
        xVerilenYanıt.HeaderText = Dil.VerilenYanıt
        xŞıkDoğru.HeaderText = Dil.Doğru
        xŞıkYanlış.HeaderText = Dil.Yanlış
    End Sub

    Private Sub btYazdırUst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btYazdırUst.Click, menuTabloUst.Click
        Yazdır.TabloYazUst(DataGridView1)
    End Sub

    Private Sub btnYazdirAlt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYazdirAlt.Click, menuTabloAlt.Click
        Yazdır.TabloYaz(DataGridView2)
    End Sub

    Private Sub btnTestEkle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestEkle.Click
        ' dlgKitap belongs to frmTaban and other code may use it too, so every option this dialog
        ' needs is set again here. FileName is cleared so that an earlier choice is not offered.
        With frmTaban.dlgKitap
            .ShowReadOnly = False
            .CheckFileExists = True
            .FileName = ""
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            .Title = Dil.TestYolunuGir
            .Filter = Dil.TümTestDosyaları
            ' Only OK loads a test file. Cancel leaves the grids and Tab2 as they were.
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
        ' A click on the header row gives RowIndex -1. Until a test file is set, a click neither
        ' shows Tab2 nor updates it.
        If e.RowIndex < 0 Or Not Cevaplar.İlkTestDosyasıAtandı Then Exit Sub
        If Not TabAyrintili.TabPages.Contains(Tab2) Then TabAyrintili.TabPages.Add(Tab2)
        ' The grid row index is used directly as the index into Cevaplar.Testler, so the rows must
        ' stay in that list's order.
        Cevaplar.SeçiliTestBölümünüGüncelle(Cevaplar.Testler(e.RowIndex).DosyaYolu)
        TabAyrintili.SelectTab(Tab2)
    End Sub
End Class
