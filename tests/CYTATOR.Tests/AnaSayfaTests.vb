''' <summary>AnaSayfa: opening in both modes, closing, meter read, meter programming, digit boxes.</summary>
Public Class AnaSayfaTests

    ' A meter dump laid out as the read expects: device, modes, serial, card number up to "U", pulse
    ' digit, algorithm, counter, cover count, Sol, reed, two digits, two 12-digit groups, two skipped,
    ' load, index, date, eleven passwords each ended by "U", four characters, valve, relay, mode.
    Private Const Dokum As String = "UC100M01M02S03" & "12345678U" & "2" & "A1" & "00000150" & "0003" & "00001234" & "1" & "48" &
        "123456789012" & "210987654321" & "00" & "245" & "0002-010" & "1512261030" &
        "1111U2222UU4444U5555U6666U7777U8888U9999U0000U1212U" & "ABCD" & "1" & "0" & "3"

    <Fact>
    Public Sub DataLogger_acilisi_kayitlari_gosterir_ve_portu_9600_ile_acar()
        ' The file is written in the working directory before the screen opens; its first line "1"
        ' is followed by twenty values that must show as two grid rows of ten.
        Dim dosya = Path.Combine(Directory.GetCurrentDirectory(), "veriL.dkd")
        File.WriteAllLines(dosya, {"1"}.Concat(Enumerable.Range(1, 10).Select(Function(i) "a" & i)).Concat(Enumerable.Range(1, 10).Select(Function(i) "b" & i)))
        Dim sekme = "", baslik = "", portlar = 0, etkin = False, satirlar As New List(Of String), ayar = "", ikinciSatirlar = 0
        ' With no reply rules the device only records what the screen sends.
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            Dim mesajlar = AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    sekme = a.Table_Para.SelectedTab.Name
                    baslik = a.Kontrol1.Text & "|" & a.Sekmeler.TabPages(0).Text
                    etkin = a.PortkurBTN.Enabled AndAlso a.ManuelisimEntry.Enabled
                    ' Counts PortAdi across both port lists; the total must be 2.
                    portlar = a.CB6.Items.Cast(Of String).Count(Function(p) p = AnaSayfaYardim.PortAdi) + a.Combo1param.Items.Cast(Of String).Count(Function(p) p = AnaSayfaYardim.PortAdi)
                    For Each r As DataGridViewRow In a.DataGridView1520.Rows
                        If Not r.IsNewRow Then satirlar.Add(String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                    Next
                    ' The Ayarlar text is checked below against stty flags: 9600 baud, cs8 for 8
                    ' data bits, -parenb for no parity and -cstopb for one stop bit.
                    ayar = AnaSayfaYardim.Ayarlar()
                End Sub)
            ' On opening, the DataLogger screen sends exactly "ALRMRCV" and shows no message box.
            Assert.Equal("ALRMRCV", cihaz.AlinanMetin("RCV"))
            Assert.Empty(mesajlar)
            ' Opened again from SelectFirma, the screen is a new one: the file's rows are shown once.
            AnaSayfaAcikken(AnaSayfaYardim.No, Sub(a) ikinciSatirlar = a.DataGridView1520.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
        ' The file is deleted before the asserts, so a failing assert does not leave it behind for
        ' the next test.
        File.Delete(dosya)
        Assert.Equal(2, ikinciSatirlar)
        Assert.Equal("ANLIK2_btn", sekme)
        Assert.Equal("Seri No|Bağlantı", baslik)
        Assert.Equal(2, portlar)
        Assert.True(etkin)
        Assert.Equal({"a1,a2,a3,a4,a5,a6,a7,a8,a9,a10", "b1,b2,b3,b4,b5,b6,b7,b8,b9,b10"}, satirlar)
        Assert.Contains("speed 9600 baud", ayar)
        ' The whitespace guards require each flag as a whole token, so it is not found inside a
        ' longer word.
        Assert.Matches("(^|\s)cs8(\s|$)", ayar)
        Assert.Matches("(^|\s)-parenb(\s|$)", ayar)
        Assert.Matches("(^|\s)-cstopb(\s|$)", ayar)
    End Sub
    ''' <summary>
    ''' Choosing "Radar" makes AnaSayfaAcikken write the port under SERIALCN instead of
    ''' SERIALPORT10; this mode must send "RCVCONTECHO1" and open at 19200 baud.
    ''' </summary>
    <Fact>
    Public Sub Radar_acilisi_portu_19200_ile_acar()
        Dim sekme = 0, etkin = True, ayar = ""
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    sekme = a.Table_Para.SelectedIndex
                    etkin = a.PortkurBTN.Enabled
                    ayar = AnaSayfaYardim.Ayarlar()
                End Sub, "Radar")
            Assert.Equal("RCVCONTECHO1", cihaz.AlinanMetin("ECHO1"))
        End Using
        ' Radar mode must land on the first tab with PortkurBTN disabled, whereas DataLogger mode
        ' selects ANLIK2_btn with it enabled.
        Assert.Equal(0, sekme)
        Assert.False(etkin)
        Assert.Contains("speed 19200 baud", ayar)
    End Sub

    <Fact>
    Public Sub Kapaninca_ayarlari_yazar_ve_portu_kapatir()
        Dim acikti = False
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    ' The port is checked open inside the screen and again after AnaSayfaAcikken
                    ' returns, where it must be closed.
                    acikti = AnaSayfaYardim.PortAcik()
                    a.ZamanAralik.Text = "30"
                    a.LucBaud.Text = "4800"
                End Sub, "Radar")
            Assert.True(acikti)
            Assert.False(AnaSayfaYardim.PortAcik())
        End Using
        ' The two boxes changed before closing must be saved to the current user's registry as
        ' comportn and lucbaud.
        Assert.Equal("30", Microsoft.Win32.Registry.CurrentUser.GetValue("comportn"))
        Assert.Equal("4800", Microsoft.Win32.Registry.CurrentUser.GetValue("lucbaud"))
    End Sub

    <Fact>
    Public Sub Sayac_okuma_dokumu_alanlara_ayirir()
        Dim alanlar = "", sifreler = "", durum = ""
        ' Cihaz matches RCV anywhere in its input, so the "ALRMRCV" the screen sends on opening is
        ' already enough to trigger this dump.
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No, "RCV => " & Dokum)
            Dim mesajlar = AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaSayac")
                    Bekle(100)
                    a.BtnSayacOku.PerformClick()
                    Bekle(2000)
                    alanlar = String.Join("|", a.TXTCihaz.Text, a.TXTCMod.Text, a.TXTCMod1.Text, a.TXTCSeri.Text, a.TXKartNo.Text, a.TXTAlgoMod.Text, a.TextBox15.Text,
                                          a.TextBox100.Text, a.TXSol.Text, a.TextBox7.Text, a.TextBox8.Text, a.TextBox9.Text, a.hescekUD1.Value, a.MultiplierLbl.Text, a.Label81.Text, a.Label201.Text)
                    sifreler = String.Join("|", a.TextBox98.Text, a.TextBox96.Text, a.TextBox23.Text, a.TextBox19.Text, a.TextBox29.Text, a.TextBox31.Text,
                                           a.TextBox25.Text, a.TextBox47.Text, a.TextBox13.Text, a.TextBox17.Text, a.TextBox27.Text, a.TextBox2.Text)
                    durum = String.Join("|", a.Checkvana.Checked, a.Validvana.Checked, a.Checrole.Checked, a.Validrole.Checked, a.ModOto.Checked, a.ModManuel.Checked, a.TmrVeriAl.Enabled)
                End Sub)
            ' Even after a full dump, the only box shown is "Kayıt bulunamadı.".
            Assert.Equal({"Kayıt bulunamadı."}, mesajlar)
        End Using
        ' Worked mapping: the two 12-digit groups come back as dash-separated pairs, the load
        ' "245" fills hescekUD1 and shows as "2.45 kW", and "1512261030" becomes "15-12-26-10-30".
        Assert.Equal("C100|M01|M02|S03|12345678|A1|00000150|0003|00001234|48|12-34-56-78-90-12|21-09-87-65-43-21|245|2.45 kW|1066T OLU|15-12-26-10-30", alanlar)
        ' The third password is empty (the "UU") and stays an empty box, so the later passwords
        ' keep their places; "ABCD" is the four characters.
        Assert.Equal("1111|2222||4444|5555|6666|7777|8888|9999|0000|1212|ABCD", sifreler)
        ' With valve "1", relay "0" and mode "3": the valve is checked and valid, the relay is
        ' unchecked but valid, automatic mode is on and manual off, and TmrVeriAl is stopped.
        Assert.Equal("True|True|False|True|True|False|False", durum)
    End Sub

    <Fact>
    Public Sub Sayac_okuma_bos_sayac_alanini_gecer()
        Dim alanlar = ""
        ' The eight-digit counter becomes eight "U"s: TextBox15 stays empty while the cover count
        ' and the date still land in their boxes, so the later fields do not shift.
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No, "RCV => " & Dokum.Replace("A1" & "00000150", "A1" & "UUUUUUUU"))
            AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaSayac")
                    Bekle(100)
                    a.BtnSayacOku.PerformClick()
                    Bekle(2000)
                    alanlar = String.Join("|", a.TextBox15.Text, a.TextBox100.Text, a.Label201.Text)
                End Sub)
        End Using
        Assert.Equal("|0003|15-12-26-10-30", alanlar)
    End Sub

    <Fact>
    Public Sub Sayac_okuma_hata_kodunun_mesajini_gosterir()
        Dim cihazAlani = "x"
        ' This reply is not in the Dokum layout: two boxes appear in this order, and TXTCihaz
        ' stays empty.
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No, "RCV => 5557123")
            Dim mesajlar = AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaSayac")
                    Bekle(100)
                    a.BtnSayacOku.PerformClick()
                    Bekle(2000)
                    cihazAlani = a.TXTCihaz.Text
                End Sub)
            Assert.Equal({"Metal kodunda hata var.", "Sayaç sınıfı okundu."}, mesajlar)
        End Using
        Assert.Equal("", cihazAlani)
    End Sub

    <Fact>
    Public Sub Sayac_programlama_eksik_girisi_isaretler_ve_gondermez()
        Dim kisa = "", sifir As String() = Nothing, hata As Exception = Nothing
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            Dim mesajlar = AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaProgram")
                    Bekle(100)
                    ' "123" is one character short: the error provider shows "En az 4 karakter
                    ' girin", and the only message box is "Sayaç numarası eksik.".
                    a.txbSayacNumarasi.Text = "123"
                    a.TbAyarlaveKaydet.PerformClick()
                    Bekle(300)
                    kisa = a.ErrorProviderTb.GetError(a.txbSayacNumarasi)
                    a.txbSayacNumarasi.Text = "1234"
                    ' With a zero limit, all four limit boxes, the untouched ones included, get
                    ' "Geçersiz değer".
                    a.txbTcklLimit.Text = "0"
                    a.TbAyarlaveKaydet.PerformClick()
                    sifir = {a.txbTcklLimit, a.txbAsilLimit, a.txbIkazLimiti, a.txbGonderilecekGrm}.Select(Function(t) a.ErrorProviderTb.GetError(t)).ToArray()
                    a.txbTcklLimit.Text = "75"
                    a.txbAsilLimit.Text = "80"
                    a.txbIkazLimiti.Text = "60"
                    a.txbGonderilecekGrm.Text = "250"
                    ' Record.Exception keeps the exception from the click so that it can be
                    ' checked after the screen closes.
                    hata = Record.Exception(Sub() a.TbAyarlaveKaydet.PerformClick())
                End Sub)
            Assert.Equal({"Sayaç numarası eksik."}, mesajlar)
            ' Nothing beyond the opening "ALRMRCV" reaches the device, so none of the three clicks
            ' sends anything.
            Assert.Equal("ALRMRCV", cihaz.AlinanMetin("", 500))
        End Using
        Assert.Equal("En az 4 karakter girin", kisa)
        Assert.Equal(Enumerable.Repeat("Geçersiz değer", 4), sifir)
        ' Good input runs to the setting read through blank names (xAyarlar.Elements("")), which stops it.
        Assert.IsType(Of ArgumentException)(hata)
        Assert.Contains("TbAyarlaveKaydet_Click", hata.StackTrace)
    End Sub

    <Fact>
    Public Sub Sayac_programlama_dugmeleri()
        Dim kod = "", oku = "", sifirla = "", yeni = ""
        Dim secimler As New List(Of Object)
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            Dim mesajlar = AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaProgram")
                    Bekle(100)
                    a.btnKodDegistir.PerformClick()
                    kod = String.Join("|", a.txbKod1.Visible, a.lblKod1.Visible, a.txbKod2.Visible, a.btnKodGonder.Visible)
                    a.lblToplamKayit.Text = "250 kayıt"
                    a.btnOku.PerformClick()
                    ' "250 kayıt" gives pbrOkuma a maximum of 250; reading shows the panel,
                    ' disables btnOku and starts Timer1.
                    oku = String.Join("|", a.pnlOkuma.Visible, a.btnOku.Enabled, a.pbrOkuma.Maximum, a.Timer1.Enabled)
                    ' Timer1 is switched off by hand so that the True seen after Button30 can come
                    ' only from that click.
                    a.Timer1.Enabled = False
                    ' Button30 resets the screen: the panel and the code box are hidden, btnOku
                    ' and btnAyarla are enabled and Timer1 runs again.
                    a.Button30.PerformClick()
                    sifirla = String.Join("|", a.pnlOkuma.Visible, a.btnOku.Enabled, a.txbKod1.Visible, a.btnAyarla.Enabled, a.Timer1.Enabled)
                    a.txbSayacNumarasi.Text = "99"
                    ' A new record clears the meter number but keeps its box visible, and it
                    ' disables its own button.
                    a.btnYeniKayit.PerformClick()
                    yeni = String.Join("|", a.txbSayacNumarasi.Text, a.txbSayacNumarasi.Visible, a.btnYeniKayit.Enabled)
                    a.cmbxKisiKurum.SelectedIndex = 1
                    ' Each combo choice is written to the current user's default unnamed registry
                    ' value: "Kurum" for cmbxKisiKurum index 1, then "Tek Faz" for cmbxFaz index
                    ' 0.
                    secimler.Add(Microsoft.Win32.Registry.CurrentUser.GetValue(""))
                    a.cmbxFaz.SelectedIndex = 0
                    secimler.Add(Microsoft.Win32.Registry.CurrentUser.GetValue(""))
                End Sub)
            Assert.Empty(mesajlar)
            Assert.Equal("ALRMRCV", cihaz.AlinanMetin("", 500))
        End Using
        Assert.Equal("True|True|False|False", kod)
        Assert.Equal("True|False|250|True", oku)
        Assert.Equal("False|True|False|True|True", sifirla)
        Assert.Equal("|True|False", yeni)
        Assert.Equal({"Kurum", "Tek Faz"}, secimler)
    End Sub

    <Fact>
    Public Sub Rakam_kutulari_harf_almaz_dorduncu_rakam_kilidi_acar()
        Dim metin = "", kilit = ""
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No)
            AnaSayfaAcikken(AnaSayfaYardim.No,
                Sub(a)
                    a.Table_Para.SelectedTab = a.Table_Para.TabPages("sayfaKutular")
                    Bekle(100)
                    ' Letters are dropped while typing, so after "1a2b3" only three digits are in;
                    ' Kutu1 stays read-only and Kontrol19 hidden.
                    AnaSayfaYardim.Yaz(a.Kutu6, "1a2b3")
                    kilit = String.Join("|", a.Kutu1.ReadOnly, a.Kontrol19.Visible)
                    ' The fourth digit completes "1234" and unlocks the boxes: Kutu1 and Kutu16
                    ' become editable, Kontrol18 is disabled and Kontrol19 is shown.
                    AnaSayfaYardim.Yaz(a.Kutu6, "4")
                    metin = a.Kutu6.Text
                    kilit &= "|" & String.Join("|", a.Kutu1.ReadOnly, a.Kutu16.ReadOnly, a.Kontrol18.Enabled, a.Kontrol19.Visible)
                End Sub)
        End Using
        Assert.Equal("1234", metin)
        Assert.Equal("True|False|False|False|False|True", kilit)
    End Sub
End Class
