''' <summary>
''' AnaSayfa's YMB run, calibration countdown, label-printing end and analysis-grid printing
''' (cmdBaslat, BtnCalibrasyonTest, BtnEtiketBaskiSonlandir, BtnPrintPreview, BtnPrint), on the
''' screen as SelectFirma opens it in DataLogger mode, its port opened on the stand-in device at
''' /dev/ttyUSB7.
''' </summary>
Public Class AnaSayfaYmbTests

    Private Const No As Integer = 7

    ''' <summary>Brings up the page of calibration, label printing and the analysis grid.</summary>
    Private Shared Sub AnalizSayfasi(ByVal f As AnaSayfa)
        f.Table_Para.SelectedTab = f.Table_Para.TabPages("sayfaEtiket")
        f.Tabs.SelectedTab = f.Tabs.TabPages("TpEtiket")
    End Sub

    <Fact>
    Public Sub Ymb_baslat_girisleri_kilitler_ve_makine_paketini_gonderir()
        Using cihaz As New SeriCihaz(No)
            Dim gelen As String = Nothing
            Dim gorunurdu, gorunur, durdur, m1Yon As Boolean
            Dim secenek As Boolean() = Nothing
            Dim kilitler As Boolean() = Nothing
            Dim sure As String = Nothing
            AnaSayfaAcikken(No,
                Sub(f)
                    cihaz.AlinanMetin("RCV")
                    f.Table_Para.SelectedTab = f.Table_Para.TabPages("sayfaYmb")
                    f.txtOtoYMBAdet.Text = "25"
                    f.txtOtoYMBAgirlik.Text = "500"
                    f.txtSilmeSayisi.Text = "3"
                    f.txtKodSiraNo.Text = "12"
                    f.txtM1SetDeger.Text = "100"
                    f.txtM2SetDeger.Text = "200"
                    f.txtM2Deger.Text = ""
                    f.txtM2NetKg.Text = "12"
                    f.txtM3SetDeger.Text = "300"
                    f.txtM3Deger.Text = "30"
                    f.txtM4Deger.Text = "45"
                    f.txtM5Deger.Text = "123456"
                    f.chkM2YonTers.Checked = True
                    f.chkM5YonTers.Checked = True
                    ' Switching the option from oven to weight leaves weight alone checked.
                    f.chkOtoYMBfirin.Checked = True
                    f.chkOtoYMBAgirlik.Checked = True
                    secenek = {f.chkOtoYMBfirin.Checked, f.chkOtoYMBAgirlik.Checked}
                    gorunurdu = f.cmdBaslat.Visible
                    f.cmdBaslat.PerformClick()
                    gelen = cihaz.AlinanMetin("EOGEFC")
                    gorunur = f.cmdBaslat.Visible
                    durdur = f.cmdDurdur.Enabled
                    m1Yon = f.chkM1YonTers.Enabled
                    sure = f.txtOtoYMBsure.Text
                    kilitler = {f.txtOtoYMBAdet.ReadOnly, f.txtOtoYMBAgirlik.ReadOnly, f.txtSilmeSayisi.ReadOnly, f.txtKodSiraNo.ReadOnly,
                                f.txtM1SetDeger.ReadOnly, f.txtM2SetDeger.ReadOnly, f.txtM3SetDeger.ReadOnly, f.txtM2Deger.ReadOnly,
                                f.txtM3Deger.ReadOnly, f.txtM4Deger.ReadOnly, f.txtM5Deger.ReadOnly, f.txtM1NetKg.ReadOnly,
                                f.txtM2NetKg.ReadOnly, f.txtM3NetKg.ReadOnly}
                End Sub)
            Assert.Equal({False, True}, secenek)
            ' M2 (empty), M4/M5 direction, M4, M5, M3, count, M1 net kg (empty), weight, wipes, code, M1 set,
            ' M1 value (empty), M2 set, M3 set, M2 net kg, the weight-only mark, M2/M3 and M4/M5 direction.
            ' A padded field keeps its width whatever the number of digits typed.
            Assert.EndsWith("con01500" & "start1011dc10ab" & "00000" & "EFC" & "0000045" & "00000123456" & "301111" & "251111" &
                            "00001111" & "5001111" & "31111" & "121111" & "1001111" & "00001111" & "2001111" & "3001111" & "0000012" & "2" &
                            "EOG" & "EFC", gelen)
            Assert.True(gorunurdu)
            Assert.False(gorunur)
            Assert.True(durdur)
            Assert.False(m1Yon)
            Assert.Equal("120", sure)
            Assert.All(kilitler, Sub(k) Assert.True(k))
        End Using
    End Sub

    <Fact>
    Public Sub Etiket_baskisini_sonlandir_iki_komutu_gonderir()
        Using cihaz As New SeriCihaz(No)
            Dim gelen As String = Nothing
            AnaSayfaAcikken(No,
                Sub(f)
                    cihaz.AlinanMetin("RCV")
                    AnalizSayfasi(f)
                    f.BtnEtiketBaskiSonlandir.PerformClick()
                    gelen = cihaz.AlinanMetin("k7227")
                End Sub)
            ' Both commands are hidden strings: their tokens reach the device.
            Assert.EndsWith("RCVk5493k7227", gelen)
        End Using
    End Sub

    <Fact>
    Public Sub Kalibrasyon_sayaci_sifirda_durur_ve_iki_komutu_gonderir()
        Using cihaz As New SeriCihaz(No)
            Dim gelen As String = Nothing
            Dim sayac As String = Nothing, sonra As String = Nothing, limit As String = Nothing
            Dim ayarda, grupAcik, calisiyor As Boolean
            AnaSayfaAcikken(No,
                Sub(f)
                    cihaz.AlinanMetin("RCV")
                    AnalizSayfasi(f)
                    f.L_SiraNo.Text = "2"
                    f.GrpAna.Enabled = False
                    f.BtnCalibrasyonTest.PerformClick()
                    gelen = cihaz.AlinanMetin("k5217", 8000)
                    sayac = f.L_SiraNo.Text
                    limit = f.TxtMMaksLimit.Text
                    ayarda = f.Tabs.SelectedTab Is f.TpAyar
                    grupAcik = f.GrpAna.Enabled
                    calisiyor = f.Tmr_CalibrasyonTestGoster.Enabled
                    Bekle(1500)
                    sonra = f.L_SiraNo.Text
                End Sub)
            Assert.EndsWith("RCVk5204k5217", gelen)
            Assert.Equal("0", sayac)
            Assert.Equal("0", sonra)
            Assert.False(calisiyor)
            Assert.Equal("Maksimum limit", limit)
            Assert.True(ayarda)
            Assert.True(grupAcik)
        End Using
    End Sub

    <Fact>
    Public Sub Analiz_tablosu_onizlemede_baslik_ve_tum_satirlarla_sayfa_sayfa_basilir()
        Using cihaz As New SeriCihaz(No)
            Dim onizlendi As Boolean
            Dim sayfalar As Drawing.Image() = Nothing
            Dim isSayfasi As Integer
            Dim doldur = Sub(f As AnaSayfa)
                             AnalizSayfasi(f)
                             f.PgsAnaliz1.AllowUserToAddRows = False
                             f.PgsAnaliz1.Columns.Add("No", "No")
                             f.PgsAnaliz1.Columns.Add("Numune", "Numune")
                             f.PgsAnaliz1.Columns.Add("Deger", "Değer")
                             For i As Integer = 1 To 60
                                 f.PgsAnaliz1.Rows.Add(i, "Numune " & i, i * 2.5)
                             Next
                         End Sub
            AnaSayfaAcikken(No,
                Sub(f)
                    doldur(f)
                    Yazici.DiyaloguOnayla()
                    Acilinca(Of PrintPreviewDialog)(Sub(p) onizlendi = p.Document IsNot Nothing)
                    f.BtnPrintPreview.PerformClick()
                    ' The pages the preview showed, drawn again the way the preview draws them.
                    Dim onizleme As New Drawing.Printing.PreviewPrintController()
                    f.Previewer.Document.PrintController = onizleme
                    f.Previewer.Document.Print()
                    sayfalar = onizleme.GetPreviewPageInfo().Select(Function(s) s.Image).ToArray()
                End Sub)
            ' Printing on a screen that has not previewed: Mono's preview leaves its own print
            ' controller on the document, so a print after a preview on the same screen goes nowhere.
            Dim oncekiIsler = Yazici.Isler()
            AnaSayfaAcikken(No,
                Sub(f)
                    doldur(f)
                    Yazici.DiyaloguOnayla()
                    f.BtnPrint.PerformClick()
                    isSayfasi = Yazici.SonIsinSayfaSayisi(oncekiIsler)
                End Sub)
            Assert.True(onizlendi)
            Assert.True(sayfalar.Length > 1)
            Assert.All(sayfalar, Sub(s) Assert.True(Yazici.KirmiziVar(s), "the title is on every page"))
            Assert.Equal(60, sayfalar.Sum(Function(s) Yazici.TabloSatirlari(s)))
            Assert.Equal(sayfalar.Length, isSayfasi)
        End Using
    End Sub
End Class
