''' <summary>GprsModem's station import, stop, settings upload and printing.</summary>
Public Class GprsModemIstasyonVeAyarTests
    Implements IDisposable

    Private ReadOnly eskiKlasor As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A new folder per test becomes the working directory in New, because egprs.gpr and scope.bms
    ''' are read and written by relative path.
    ''' </summary>
    Private ReadOnly klasor As String = Path.Combine(Path.GetTempPath(), "gprs-istasyon-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(klasor)
        Environment.CurrentDirectory = klasor
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dropping the default instance makes the next test's GprsAc build a new screen.
        MyProject.Forms.GprsModem = Nothing
        Environment.CurrentDirectory = eskiKlasor
        ' A folder that cannot be deleted is left behind without failing the test.
        Try
            Directory.Delete(klasor, True)
        Catch
        End Try
    End Sub

    Private Shared Function Hucre(ByVal g As GprsModem, ByVal satir As Integer, ByVal kolon As String) As Object
        Return g.DataGridView1.Rows(satir).Cells(kolon).Value
    End Function

    <Fact>
    Public Sub Istasyon_mesaji_tabloya_satir_olur_dosya_bosalir_ve_scope_yazilir()
        ' One station message, read against the assertions below: "GP" is followed by _kode 001,
        ' _hour 002 and _data 003, then the time 12:30:45, then pH 7.2 and temperature 28.5, each
        ' ended by "*".
        File.WriteAllText("egprs.gpr", "GP00100200312:30:457.2*28.5*" & vbCrLf)
        Dim satir As Object() = Nothing
        Dim renk As Color
        Dim satirSayisi As Integer
        GprsAc(Sub(g)
                   Sekme(g, g.IstasyonSayfasi)
                   g.Button1.PerformClick()
                   satir = {Hucre(g, 0, "_no"), Hucre(g, 0, "_kode"), Hucre(g, 0, "_hour"), Hucre(g, 0, "_data"), Hucre(g, 0, "_datetime"), Hucre(g, 0, "_ph"), Hucre(g, 0, "_temp")}
                   renk = g.DataGridView1.Rows(0).Cells("_datetime").Style.BackColor
                   satirSayisi = g.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
               End Sub)
        Assert.Equal(New Object() {1, "001", "002", "003", "12:30:45", "7.2", "28.5"}, satir)
        Assert.Equal(Color.GreenYellow, renk)
        Assert.Equal(1, satirSayisi)
        ' The imported file is left holding only a line break, so pressing Button1 again does not
        ' import the same message twice.
        Assert.Equal(Environment.NewLine, File.ReadAllText("egprs.gpr"))
        Dim scope = File.ReadAllLines("scope.bms")
        Assert.Equal({"1", "1", "", "001", "002", "003", "12:30:45", "", "7.2", "28.5"}, scope.Take(10).ToArray())
        ' Only the first ten lines are compared; this check fixes the total at 1 + 2 * 15 = 31
        ' lines.
        Assert.Equal(1 + 2 * 15, scope.Length)
    End Sub

    <Fact>
    Public Sub Ayni_istasyonun_mesaji_satirini_gunceller_ve_zamani_isaretler()
        Dim renkler As New List(Of Color)
        Dim ph As Object = Nothing
        Dim zaman As Object = Nothing
        Dim numaralar As Object() = Nothing
        GprsAc(Sub(g)
                   Sekme(g, g.IstasyonSayfasi)
                   ' The first three messages share 001/002/003 and so rewrite row 0; the fourth,
                   ' with 004, adds row 1 numbered 2. Row 0 turns GreenYellow when first added and
                   ' again when 12:45:00 replaces 12:30:45. It turns White when 12:45:00 comes a
                   ' second time, and the fourth message leaves it White.
                   For Each mesaj In {"GP00100200312:30:457.2*28.5*", "GP00100200312:45:007.4*29*", "GP00100200312:45:007.5*29*", "GP00400500613:00:006.9*21*"}
                       File.WriteAllText("egprs.gpr", mesaj & vbCrLf)
                       g.Button1.PerformClick()
                       renkler.Add(g.DataGridView1.Rows(0).Cells("_datetime").Style.BackColor)
                   Next
                   ph = Hucre(g, 0, "_ph")
                   zaman = Hucre(g, 0, "_datetime")
                   numaralar = {Hucre(g, 0, "_no"), Hucre(g, 1, "_kode"), Hucre(g, 1, "_no")}
               End Sub)
        ' a new time is marked, the same time again is not
        Assert.Equal({Color.GreenYellow, Color.GreenYellow, Color.White, Color.White}, renkler.ToArray())
        ' Row 0 keeps the last reading of its station, 7.5, not the first.
        Assert.Equal("7.5", ph)
        Assert.Equal("12:45:00", zaman)
        Assert.Equal(New Object() {1, "004", 2}, numaralar)
    End Sub

    <Fact>
    Public Sub Durdur_alma_isini_bitirir_ve_baglantiyi_kapatir()
        ' Each test listens on its own port so that runs do not collide.
        Using modem As New ModemCihaz(47091)
            Dim calisiyordu, calisiyor As Boolean
            Dim baslik As String = Nothing
            Dim portAcik As Boolean
            GprsAc(Sub(g)
                       Bagla(g, modem)
                       ' th is the receive thread started by Bagla; it must be running before the
                       ' stop is pressed.
                       calisiyordu = g.th.IsAlive
                       Sekme(g, g.IstasyonSayfasi)
                       g.Button2.PerformClick()
                       ' Allows up to 3 s for the thread to finish after Button2.
                       g.th.Join(3000)
                       calisiyor = g.th.IsAlive
                       baslik = g.CaptionName.Text
                       portAcik = g.cmbPort.Enabled
                   End Sub)
            Assert.True(calisiyordu)
            Assert.False(calisiyor)
            Assert.Equal("Bağlantı durduruldu.", baslik)
            Assert.True(portAcik)
            ' Waits up to 3 s for the listener to see the screen's connection closed.
            Olana(Function() modem.BagliIstemci = 0, 3000)
            Assert.Equal(0, modem.BagliIstemci)
        End Using
    End Sub

    <Fact>
    Public Sub Ayar_yukleme_iki_komutu_gonderir_ve_cevapsiz_kalinca_uyarir()
        Using modem As New ModemCihaz(47092)
            Dim uyari As String = Nothing
            Dim kilitli As Boolean
            GprsAc(Sub(g)
                       Bagla(g, modem)
                       Sekme(g, g.AyarSayfasi)
                       g.YukleKullaniciTextBox.Text = "7"
                       g.YukleBirimTextBox.Text = "12"
                       g.TxtPin1TextBox.Text = "1234"
                       g.YuklePortTextBox.Text = "5000"
                       g.TelYukleLabel.Text = "5551112233"
                       g.YukleIpTextBox.Text = "127.0.0.1"
                       g.gprs.Checked = True
                       g.tel3ifaCheck.Checked = True
                       ' Cut to 20 ms so the warning that follows the unanswered upload comes
                       ' quickly.
                       g.YP4_time2.Interval = 20
                       ' The warning text is kept, and 300 ms later the receive thread is stopped
                       ' and the screen closed so that GprsAc returns.
                       PencereAcilinca("MessageBoxForm", Sub(m)
                                                             uyari = MesajMetni(m)
                                                             Sonra(300, Sub()
                                                                            Durdur(g)
                                                                            g.Close()
                                                                        End Sub)
                                                         End Sub)
                       ' If no warning appears, the screen is closed after 15 s so that ShowDialog
                       ' returns and the asserts fail instead of hanging.
                       Sonra(15000, Sub() If Not g.IsDisposed AndAlso g.Visible Then g.Close())
                       g.ButtonOk.PerformClick()
                       ' Read right after the click: the upload locks the IP box and hides the
                       ' phone panel.
                       kilitli = g.YukleIpTextBox.ReadOnly AndAlso Not g.Tel_girPanel.Visible
                   End Sub, False)
            ' Hidden parts go out as the tokens of their stand-in.
            Dim bos = "k5649k5610"
            ' The typed values appear in the expected text in form order: pin 1234, port 5000,
            ' phone 5551112233, then 127.0.0.1.
            Dim ikinci = "k7159" & "k56767" & "k5696" & "k184612" & "k71501234" & "5000k5610" & bos & bos & "5551112233k5610" & bos & bos & bos & bos & bos & "127.0.0.1k5610" & "k5620" & "3" & "k7108" & "k5696" & "k5607"
            ' Alindi polls for up to 5 s; on failure the message shows all that the listener
            ' received.
            Assert.True(Alindi(modem, "k5493" & ikinci), modem.Alinan())
            Assert.True(kilitli)
            ' The expected warning is the entry at index 17 of the Turkish list in that resource
            ' file.
            Dim metinler = XElement.Load(Path.Combine(ProgramKlasoru, "kaynak070")).Element("kaynak628").Element("tr").Elements("kaynak629").ToArray()
            Assert.Equal(metinler(17).Value, uyari)
        End Using
    End Sub

    <Fact>
    Public Sub Sistem_iki_komutunu_gonderir()
        Using modem As New ModemCihaz(47093)
            GprsAc(Sub(g)
                       Bagla(g, modem)
                       Sekme(g, g.AyarSayfasi)
                       g.Sistem.PerformClick()
                       ' Waiting for the command before stopping keeps the stop from cutting it
                       ' off.
                       Alindi(modem, "k12103")
                       Durdur(g)
                   End Sub)
            ' The system command follows the same leading piece that the settings upload sends
            ' first.
            Assert.EndsWith("k5493k12103", modem.Alinan())
        End Using
    End Sub

    <Fact>
    Public Sub Telefon_yukle_gizli_metnin_yerinde_durur()
        Dim hata As Exception = Nothing
        Dim yukleAcik, aktarGorunur, okuAcik As Boolean
        GprsAc(Sub(g)
                   Sekme(g, g.AyarSayfasi)
                   ' Record.Exception keeps the failure from ending the job, so the button states
                   ' after it are still read.
                   hata = Record.Exception(Sub() g.TelYukle.PerformClick())
                   yukleAcik = g.ButtonYukle.Enabled
                   aktarGorunur = g.BtnVerAktar.Visible
                   okuAcik = g.VeriOkuButton.Enabled
               End Sub)
        ' The Sifregir setter gets the stand-in token, which is no Boolean.
        Assert.IsType(Of InvalidCastException)(hata)
        Assert.True(yukleAcik)
        Assert.False(aktarGorunur)
        Assert.True(okuAcik)
    End Sub

    <Fact>
    Public Sub Sifre_kutulari_telefon_seceneklerini_kaldirir()
        Dim kalan As Boolean() = Nothing
        GprsAc(Sub(g)
                   Sekme(g, g.AyarSayfasi)
                   g.tel3ifaCheck.Checked = True
                   g.tel4ifaCheck.Checked = True
                   g.GPRSsifrecheck.Checked = True
                   g.GSMSifreCheck.Checked = True
                   ' Checking the two password boxes clears both phone options.
                   kalan = {g.tel3ifaCheck.Checked, g.tel4ifaCheck.Checked}
               End Sub)
        Assert.Equal({False, False}, kalan)
    End Sub

    <Fact>
    Public Sub Onizleme_basligi_ve_yatay_sayfayi_gosterir()
        Dim sayfalar As Integer
        Dim baslik As String = Nothing
        Dim yatay, onizlemeAcildi As Boolean
        GprsAc(Sub(g)
                   Sekme(g, g.AyarSayfasi)
                   ' Counts the pages drawn for the preview; exactly one is expected.
                   AddHandler g.MyPrintDocument.PrintPage, Sub() sayfalar += 1
                   Yazici.DiyaloguOnayla()
                   PencereAcilinca("PrintPreviewDialog", Sub(p)
                                                             onizlemeAcildi = True
                                                             ' Closing the preview after 1 s lets PerformClick
                                                             ' return.
                                                             Sonra(1000, AddressOf p.Close)
                                                         End Sub, False)
                   g.PrintPreview.PerformClick()
                   baslik = g.MyPrintDocument.DocumentName
                   yatay = g.MyPrintDocument.DefaultPageSettings.Landscape
               End Sub)
        Assert.True(onizlemeAcildi)
        Assert.Equal("GPRS Modem Ayarları", baslik)
        Assert.True(yatay)
        Assert.Equal(1, sayfalar)
    End Sub
End Class
