Partial Public Class frmTaban
    Inherits System.Windows.Forms.Form

#Region "MATEMATİK PROGRAMLARI AÇMA"

    ''' <summary>
    ''' Each button is matched by its Name to a program file under YolKlasor.Program. The program
    ''' starts only when the file exists and frmEkleSoru.ResimÇekmeDüğmeleriTıklandı("bresimMasa")
    ''' returns True. A missing file shows message 3 of GeçiciMesaj instead.
    ''' </summary>
    Private Sub ProgramAçDışarıda(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bMatTabulae.Click, bMatGraph.Click, bMatGraphingCalculator3D.Click, bMatFxViewer.Click, bMatDeadLine.Click, bMatMicrosoftMathematics.Click, bMatCaRMetal.Click, bMatGraphmat.Click
        Try
            Dim strYol As String = ""

            ' A Name with no Case leaves strYol empty. File.Exists is False for an empty path, so
            ' the missing-file message is shown.
            Select Case sender.name

                Case "bMatDeadLine"
                    strYol = YolKlasor.Program & "\MatPro\DeadLine\line.exe"

                Case "bMatGraph"
                    strYol = YolKlasor.Program & "\MatPro\Graph\Graph.exe"

                Case "bMatGraphingCalculator3D"
                    strYol = YolKlasor.Program & "\MatPro\Graphing Calculator 3D\grapher.exe"

                Case "bMatFxViewer"
                    strYol = YolKlasor.Program & "\MatPro\FxViewer\fxViewer.exe"

                Case "bMatGraphmat"
                    strYol = YolKlasor.Program & "\MatPro\Graphmat\GRAPHMAT.EXE"

                Case "bMatCaRMetal"
                    strYol = YolKlasor.Program & "\MatPro\CaRMetal\CaRMetal.exe"

                Case "bMatTabulae"
                    strYol = YolKlasor.Program & "\MatPro\Tabulae Colaborativo\tabulae.exe"
                    Dim proc As New Process
                    proc.StartInfo.WorkingDirectory = YolKlasor.Program & "\MatPro\Tabulae Colaborativo"
                    proc.StartInfo.FileName = "tabulae.exe"
                    proc.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
                    proc.Start()

                Case "bMatMicrosoftMathematics"
                    strYol = YolKlasor.Program & "\MatPro\Microsoft Mathematics\MathApp.exe"

            End Select

            If System.IO.File.Exists(strYol) Then
                ' The capture-button handler is asked first, and only its True answer lets the
                ' program start.
                If frmEkleSoru.ResimÇekmeDüğmeleriTıklandı("bresimMasa") Then
                    System.Diagnostics.Process.Start(strYol)
                End If
            Else
                GeçiciMesaj.Göster("", 3)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The same Name-to-path lookup as above, but nothing is started here. The existence check only
    ''' gates the step, and then the button's Name is stored in AçılacakFormülSitesi and frmMatPro
    ''' is opened through Genel.FormAç.
    ''' </summary>
    Private Sub ProgramAçİçeride(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bMatOpenEuclide.Click, bMatGeoGebra.Click, mMatCinderalla.Click, bMatGeoNext.Click, bMatDrGeo.Click, bMatCar.Click, bMatK3DSurf.Click, bMathomir2.Click, bMatSMathStudio.Click, bMatKseg.Click
        Try
            Dim strYol As String = ""

            Select Case sender.name

                ' Two Names map to one path, so either button reaches the same program.
                Case "bMatMathomir", "bMathomir2"
                    strYol = YolKlasor.Program & "\MatPro\Mathomir\Mathomir.exe"

                Case "bMatOpenEuclide"
                    strYol = YolKlasor.Program & "\MatPro\OpenEuclide\OpenEuclide.exe"

                Case "bMatCar"
                    ' For the .jar entries, as for the others, only the file's existence is
                    ' checked here.
                    strYol = YolKlasor.Program & "\MatPro\JavaCaR\zirkel.jar"

                Case "bMatGeoNext"
                    strYol = YolKlasor.Program & "\MatPro\GEONExT\geonext.jar"

                Case "mMatCinderalla"
                    strYol = YolKlasor.Program & "\MatPro\Cinderella\Cinderella2.exe"

                Case "bMatGeoGebra"
                    strYol = YolKlasor.Program & "\MatPro\GeoGebra\geogebra.exe"

                Case "bMatK3DSurf"
                    strYol = YolKlasor.Program & "\MatPro\K3DSurf\bin\k3dsurf.exe"

                Case "bMatDeadLine"
                    strYol = YolKlasor.Program & "\MatPro\DeadLine\line.exe"

                Case "bMatDrGeo"
                    strYol = YolKlasor.Program & "\MatPro\DrGeo.app\drgeo.exe"

                Case "bMatGraph"
                    strYol = YolKlasor.Program & "\MatPro\Graph\Graph.exe"

                Case "bMatGraphingCalculator3D"
                    strYol = YolKlasor.Program & "\MatPro\Graphing Calculator 3D\grapher.exe"

                Case "bMatSMathStudio"
                    strYol = YolKlasor.Program & "\MatPro\SMath Studio\SMathStudio_Desktop.exe"

                Case "bMatKseg"
                    strYol = YolKlasor.Program & "\MatPro\kseg\KSEG.exe"

                Case "bMatDrGeo"
                    strYol = YolKlasor.Program & "\MatPro\DrGeo.app\drgeo.exe"

            End Select

            If System.IO.File.Exists(strYol) Then
                ' The button's Name is stored, not the path that was checked, so frmMatPro
                ' receives the Name.
                AçılacakFormülSitesi = sender.name
                Genel.FormAç(frmMatPro)
            Else
                GeçiciMesaj.Göster("", 3)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "FORMÜL EKLE"

    ''' <summary>
    ''' Each online button is matched by its Name to a web address stored in AçılacakFormülSitesi.
    ''' Without a connection (Bebek.NetVarmi False) no address is chosen and GeçiciMesaj shows
    ''' message 2.
    ''' </summary>
    Private Sub bFormulEkleTıklandı(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOnlineGraph.Click, bOnlineGeoGebra.Click, bOnlineLiveGeometry.Click, bOnlinePixlr.Click, bOnlineSumoPaint.Click, bOnlineCreately.Click, bOnlineWebactivitydiagrams.Click, bOnlineLucidchart.Click, bOnlineDesmos.Click, bOnlineNetcalc.Click, bOnlineDiagromo.Click, bOnlineCloudcanvas.Click, bOnlineVectorpaint.Click, bOnlineGraphbastian.Click, bOnlineEminkura.Click, bOnlineDeviantart.Click, bOnline3dtin.Click, bOnlineWolframalpha.Click, bOnlineFlamingtext.Click, bOnlineLovelycharts.Click, bOnlineCacoo.Click, bOnlineAutocadws.Click
        Try
            If Bebek.NetVarmi Then
                Select Case sender.name

                    Case "bOnlineGeoGebra"
                        AçılacakFormülSitesi = "http://www.geogebra.org/webstart/geogebra.html"

                    Case "bOnlineLiveGeometry"
                        AçılacakFormülSitesi = "http://livegeometry.com/"

                    Case "bOnlinePixlr"
                        AçılacakFormülSitesi = "http://pixlr.com/editor/"

                    Case "bOnlineSumoPaint"
                        AçılacakFormülSitesi = "http://www.sumopaint.com/app"

                    Case "bOnlineCreately"
                        AçılacakFormülSitesi = "http://creately.com/creately-start"

                    Case "bOnlineWebactivitydiagrams"
                        AçılacakFormülSitesi = "http://diagram.webactivitydiagrams.com"

                    Case "bOnlineLucidchart"
                        AçılacakFormülSitesi = "https://www.lucidchart.com/documents/demo"

                    Case "bOnlineDesmos"
                        AçılacakFormülSitesi = "https://www.desmos.com/calculator"

                    Case "bOnlineNetcalc"
                        AçılacakFormülSitesi = "http://www.netcalc.org/"

                    Case "bOnlineGraph"
                        AçılacakFormülSitesi = "http://graph.tk/"

                    Case "bOnlineDiagromo"
                        AçılacakFormülSitesi = "http://diagramo.com/editor/editor.php"

                    Case "bOnlineCloudcanvas"
                        AçılacakFormülSitesi = "http://editor.cloud-canvas.com/cloudcanvas.php"

                    Case "bOnlineVectorpaint"
                        AçılacakFormülSitesi = "http://www.vector-paint.com/app"

                    Case "bOnlineGraphbastian"
                        AçılacakFormülSitesi = "http://graphplotter.example"

                    Case "bOnlineEminkura"
                        AçılacakFormülSitesi = "http://www.functions3d.example/3DFunctions"

                    Case "bOnlineDeviantart"
                        AçılacakFormülSitesi = "http://muro.deviantart.com"

                    Case "bOnline3dtin"
                        AçılacakFormülSitesi = "http://www.3dtin.com"

                    Case "bOnlineWolframalpha"
                        AçılacakFormülSitesi = "http://www.wolframalpha.com"

                    Case "bOnlineFlamingtext"
                        AçılacakFormülSitesi = "http://www.flamingtext.com/imagebot/editor"

                    Case "bOnlineLovelycharts"
                        AçılacakFormülSitesi = "http://my.lovelycharts.com"

                    Case "bOnlineCacoo"
                        AçılacakFormülSitesi = "https://cacoo.com"

                    Case "bOnlineAutocadws"
                        AçılacakFormülSitesi = "https://www.autocadws.com/web"

                End Select

                ' As with the local programs, ResimÇekmeDüğmeleriTıklandı("bresimMasa") must
                ' return True before AdresiAç opens the stored address.
                If frmEkleSoru.ResimÇekmeDüğmeleriTıklandı("bresimMasa") Then
                    AdresiAç(AçılacakFormülSitesi)
                End If

            Else
                GeçiciMesaj.Göster("", 2)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub menuYardimVideo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuYardimVideo.Click
        On Error Resume Next
        AdresiAç("http://testportal.example/videolar")
    End Sub

#End Region

#Region "WEB FONKSİYONLARI"

    Private Sub btnCubukPaySoruBankaları_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukPaySoruBankaları.Click
        On Error Resume Next
        AdresiAç("http://testportal.example/soru_bankalari")
    End Sub
    Private Sub tler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tler.Click
        On Error Resume Next
        AdresiAç("http://testportal.example/testler")
    End Sub

#End Region

#Region "AÇILIŞ ŞİFRESİ DEĞİŞTİR, GÜNCELLE, SIFIRLA"

    Private Sub mAyarlarAçılışŞifresi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarAçılışŞifresi.Click

        ' Tabgöster is set before ShowDialog so the settings dialog can open on the password tab.
        ' The update and reset items below use the same pattern with their own values.
        Tabgöster = enmTabGöster.Şifre
        frmGorunumAyarları.ShowDialog(Me)

    End Sub
    Private Sub mGüncelleme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarGüncelleme.Click

        Tabgöster = enmTabGöster.Güncelleme
        frmGorunumAyarları.ShowDialog(Me)

    End Sub
    Private Sub mAyarlarŞifreSoruBankası_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarŞifreSoruBankası.Click

        ' The question-bank password lives in the default draft's properties. The password tab and
        ' the draft flag are both set before the dialog opens.
        Tabgöster = enmTabGöster.Şifre
        Kitap.VarsayilanTaslakAcildi = True
        frmOzellikKitap.ShowDialog(Me)

    End Sub
    Private Sub mAyarlarŞifreTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarŞifreTest.Click

        ' The test password goes through Test.OzellikleriniAc, with the password tab chosen the
        ' same way.
        Tabgöster = enmTabGöster.Şifre
        Test.OzellikleriniAc()

    End Sub

    Private Sub mAyarlarSıfırla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarSıfırla.Click

        Tabgöster = enmTabGöster.Sıfırla
        frmGorunumAyarları.ShowDialog(Me)

    End Sub

#End Region

#Region "Sunucu Ayarları"

    ''' <summary>
    ''' Distribution needs at least one connected user. The test is saved to a temporary file, and
    ''' its path is stored both on the server object and in DağıtılanTest. The list is then cleared
    ''' and the menus switch to the distributed state.
    ''' </summary>
    Private Sub btnCubukSunucuTestDagit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSunucuTestDagit.Click, btnCubukSunucuTestDagit.Click

        If Sunucu.KullanıcıBağlıMı() Then

            Dim strTestDosyasıAdresi As String = Test.KaydetTempe

            Sunucu.server.TestDosyasıAdresi = strTestDosyasıAdresi
            Sunucu.DağıtılanTest = strTestDosyasıAdresi

            Sunucu.ListeyiTemizle()

            MenüGörünümleriniAyarlaSunucuTestDağıtıldı()

            ' Only with a non-empty path are the clients sent "Testi KapatTam" and tmrGeriSayım
            ' started. frmSunucu's tick then hands the test to one student at a time.
            If strTestDosyasıAdresi <> "" Then

                Sunucu.server.SendMesajAll("Testi KapatTam")

                frmSunucu.tmrGeriSayım.Enabled = True

            End If

        Else
            MsgBox("Hiçbir kullanıcı bağlı değil, testi dağıtmak için kullanıcıların bağlanmasını bekleyin.", MsgBoxStyle.Critical, "Uyarı")
        End If

    End Sub
    Private Sub btnCubukSunucuTestiDuraklat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSunucuTestiDuraklat.Click, mSunucuTestDuraklat.Click

        ' The button's Text holds the state. "Duraklat" sends the pause message, switches both the
        ' button and the menu item to "Devam Et" and sets TestDuraklatıldı. Any other text sends
        ' the resume message and goes back to TestBaşlatıldı.
        If btnCubukSunucuTestiDuraklat.Text = "Duraklat" Then
            Sunucu.server.SendMesajAll("Testi Duraklat")
            btnCubukSunucuTestiDuraklat.Image = Me.imgList64.Images("play")
            btnCubukSunucuTestiDuraklat.Text = "Devam Et"
            mSunucuTestDuraklat.Text = "Devam Et"
            Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestDuraklatıldı
        Else
            Sunucu.server.SendMesajAll("Teste Devam")
            btnCubukSunucuTestiDuraklat.Image = Me.imgList64.Images("pause")
            btnCubukSunucuTestiDuraklat.Text = "Duraklat"
            mSunucuTestDuraklat.Text = "Duraklat"
            Sunucu.Durum = ClassSunucu.enmİşlemDurumu.TestBaşlatıldı
        End If

    End Sub

    Private Sub btTekrarCoz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTekrarÇöz.ButtonClick, ÇözTümTesti.Click, ÇözDoğruları.Click, ÇözYanlışları.Click, ÇözBayraklıları.Click, ÇözBayraksızları.Click

        ' With a server, the clicked item's Name follows a "|" in the message, for example "Testi
        ' Tekrar Çöz|ÇözDoğruları". Without one, the Name goes to Test.AcTekrar. The report window
        ' is disposed either way.
        If Genel.SunucuAçıkMı Then
            MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
            Sunucu.server.SendMesajAll("Testi Tekrar Çöz|" + sender.name)
        Else
            Test.AcTekrar(sender.name)
        End If


        frmIstatistikRapor.Dispose()

    End Sub
    Private Sub btnGozdenGecir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnincele.ButtonClick, inceleTümTesti.Click, inceleDoğruları.Click, inceleYanlışları.Click, inceleBayraklıları.Click, inceleBayraksızları.Click, inceleCevaplananları.Click, inceleCevaplanmayanları.Click

        ' The same split as re-solving: the Name goes to the clients after "Testi İncele|" or,
        ' locally, to Test.AcGozdenGecirmekIcin.
        If Genel.SunucuAçıkMı Then
            MenüGörünümleriniAyarlaSunucuTestBaşlatıldı()
            Sunucu.server.SendMesajAll("Testi İncele|" + sender.name)
        Else
            Test.AcGozdenGecirmekIcin(sender.name)
        End If

        frmIstatistikRapor.Dispose()

    End Sub

    Private Sub btnCubukCevapKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukCevapKaydet.Click

        ' With a server, the list is reset and collection starts with CevapTopla. tmrCevapTopla
        ' then asks the next finished student when an answer file is late. Without a server, the
        ' local answer file is saved with an empty argument.
        If Genel.SunucuAçıkMı Then
            If Sunucu.KullanıcıBağlıMı() Then
                Sunucu.ListeyiSıfırla()
                Sunucu.CevapTopla()
            Else
                MsgBox("Hiçbir kullanıcı bağlı değil, cevapları almak dağıtmak için kullanıcı olması gerekir.", MsgBoxStyle.Critical, "Uyarı")
            End If
        Else
            Test.KaydetCevapDosyası("")
        End If

    End Sub
    Private Sub btnCubukCevapYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukCevapYazdir.Click

        ' Both branches open the print dialog set for answers; with a server, a connected user is
        ' required first.
        If Genel.SunucuAçıkMı Then
            If Sunucu.KullanıcıBağlıMı() Then
                Yazdırılan = enmTıklananMenü.Cevaplar
                Yazdır.SorularYazdırılıyor = False
                frmYazdir.ShowDialog(Me)
            Else
                MsgBox("Hiçbir kullanıcı bağlı değil, cevapları yazdırmak için kullanıcı olması gerekir.", MsgBoxStyle.Critical, "Uyarı")
            End If
        Else
            Yazdırılan = enmTıklananMenü.Cevaplar
            Yazdır.SorularYazdırılıyor = False
            frmYazdir.ShowDialog(Me)
        End If

    End Sub

    Private Sub btnCubukSunucuSerbestBırak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSunucuSerbestBırak.Click
        ' "Serbest Bırak" is the close mode that releases the clients; the close button above uses
        ' the other two modes.
        Sunucu.Kapat("Serbest Bırak")
    End Sub

    Private Sub mAyarlarSunucu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mAyarlarSunucu.Click
        Dim dlg As DialogResult
        ' The result is not used. On OK, frmSunucuAyarı itself stores the port in
        ' Genel.SunucuPortu.
        dlg = frmSunucuAyarı.ShowDialog(Me)
    End Sub
    Private Sub btnCubukSunucuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCubukSunucuRefresh.Click
        mdlOtoBaglanma.ClientlerBaglansin()
    End Sub

#End Region

    Private Sub btnFocus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFocus.Click
        ' A click on the focus button refreshes the page only while a test is open.
        If Test.Açık Then Bebek.SayfaTazele()
    End Sub

    Private Sub bFormulEkleMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bFormulEkleMat.Click

        frmEkleSoru.FormulEkleMat()

    End Sub

End Class
