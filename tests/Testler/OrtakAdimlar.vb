Imports System.Reflection
Imports MelriVel

''' <summary>
''' Test dosyalarının ortak adımları, kullanıcının yaptığı gibi: ileti kutusunu kapatmak, dosya
''' penceresinde dosya seçmek, tıklamak, Kitap▸Yeni ile kitap oluşturup kapağından açmak; bir de
''' veritabanından tek bir değer okumak.
''' </summary>
Public Module OrtakAdımlar
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Mono'nun MsgBox penceresi (MessageBoxForm).</summary>
    Private Function MesajKutusu() As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
    End Function

    ''' <summary>Açılan MsgBox'ı bekler, metnini döner ve verilen sonuçla (düğmeyle) kapatır.</summary>
    Public Function MesajıKapat(Optional ByVal sonuç As DialogResult = DialogResult.OK) As String
        Bekle(Function() MesajKutusu() IsNot Nothing, "mesaj kutusu")
        Dim kutu As Form = Arayüzden(Function() MesajKutusu())
        Dim metin As String = Arayüzden(Function()
                                            kutu.DialogResult = sonuç
                                            Return CStr(kutu.GetType().GetField("msgbox_text", Gizli).GetValue(kutu))
                                        End Function)
        Bekle(Function() Not kutu.Visible, "mesaj kutusu kapanır")
        ' Kutunun döngüsü bir ileti daha işleyip biter; sonraki iletiler MsgBox'ı açan işin bitiminden sonra gelir.
        Arayüzde(Sub() Return)
        Arayüzde(Sub() Return)
        Return metin
    End Function

    ''' <summary>Programın açtığı dosya penceresine (Mono'nun FileDialog formu) yolu yazıp Aç/Kaydet'e basar.</summary>
    Public Sub DosyaSeç(ByVal pencere As Func(Of FileDialog), ByVal yol As String)
        Dim dlg As FileDialog = Arayüzden(pencere)
        Bekle(Function()
                  Dim f As Form = CType(GetType(CommonDialog).GetField("form", Gizli).GetValue(dlg), Form)
                  Return f IsNot Nothing AndAlso f.Visible
              End Function, "dosya penceresi")
        Threading.Thread.Sleep(300)
        Arayüzde(Sub()
                     CType(GetType(FileDialog).GetField("fileNameComboBox", Gizli).GetValue(dlg), ComboBox).Text = yol
                     CType(GetType(FileDialog).GetField("openSaveButton", Gizli).GetValue(dlg), Button).PerformClick()
                 End Sub)
    End Sub

    ''' <summary>Denetimin Click olayını fareyle tıklanmış gibi doğurur (arayüz iş parçacığında çağrılır).</summary>
    Public Sub Tıkla(ByVal denetim As Control)
        GetType(Control).GetMethod("OnClick", Gizli).Invoke(denetim, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Denetimin ortasına gerçek fare tıklaması (xdotool): ekranda görünmeyen denetim tıklamayı almaz.</summary>
    Public Sub FareyleTıkla(ByVal denetim As Control)
        Dim yer As Drawing.Point = Arayüzden(Function() denetim.PointToScreen(New Drawing.Point(denetim.Width \ 2, denetim.Height \ 2)))
        Process.Start("xdotool", "mousemove " & yer.X & " " & yer.Y & " click 1").WaitForExit()
    End Sub

    ''' <summary>Programın bağlantısıyla tek değerlik bir sorgu.</summary>
    Public Function Sorgula(ByVal cümle As String) As Object
        Return Arayüzden(Function() New MySql.Data.MySqlClient.MySqlCommand(cümle, z_mdlDegiskenler.Bağlantı).ExecuteScalar())
    End Function

    ''' <summary>Kitap▸Yeni Kitap Oluştur (frmKitapOlustur): adı yazar, Tamam'a basar; yeni kitabın kapağı açılır.</summary>
    Public Sub YeniKitapOluştur(ByVal ad As String)
        ArayüzdeBaşlat(Sub() Ana().mKitapYeni.PerformClick())
        Dim oluştur As frmKitapOlustur = CType(PencereBekle("frmKitapOlustur"), frmKitapOlustur)
        Arayüzde(Sub()
                     oluştur.txtAd.Text = ad
                     oluştur.btnTamam.PerformClick()
                 End Sub)
        Bekle(Function() Kitap.KapakAçık AndAlso AçıkForm("frmKitapOlustur") Is Nothing, "yeni kitabın kapağı")
        PencereBekle("frmKapak")
    End Sub

    ''' <summary>Kapaktaki AÇ: kitap açılır, sayfa penceresi (Form1) görünür.</summary>
    Public Sub KapaktanAç()
        PencereBekle("frmKapak")
        Arayüzde(Sub() MelriVel.My.MyProject.Forms.frmKapak.TestVeKitapAcmaBotonu())
        Bekle(Function() Kitap.Açık AndAlso MelriVel.My.MyProject.Forms.Form1.Visible, "kitap açılır")
    End Sub

    ''' <summary>Açık kitaba Seçili Soru▸Ekle ile sayı kadar soru olana dek dört seçenekli sorular: "Soru n", a n … d n, doğru cevap B.</summary>
    Public Sub SorularıEkle(ByVal sayı As Integer)
        For i As Integer = Arayüzden(Function() db.SoruSayısı) + 1 To sayı
            Dim no As Integer = i
            ArayüzdeBaşlat(Sub() Ana().mSeciliSoruEkle.PerformClick())
            Dim ekle As frmEkleSoru = CType(PencereBekle("frmEkleSoru"), frmEkleSoru)
            Arayüzde(Sub()
                         ekle.cmbSoruTipi.SelectedIndex = 2
                         ekle.rtbTaban.Text = "Soru " & no
                         ekle.txt1.Text = "a" & no
                         ekle.txt2.Text = "b" & no
                         ekle.txt3.Text = "c" & no
                         ekle.txt4.Text = "d" & no
                         ekle.rbB.Checked = True
                     End Sub)
            ArayüzdeBaşlat(Sub() ekle.btnTamam.PerformClick())
            Bekle(Function() db.SoruSayısı = no, "soru " & no & " eklenir")
            ArayüzdeBaşlat(Sub() ekle.Dispose())
        Next
    End Sub
End Module
