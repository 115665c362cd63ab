''' <summary>
''' Checks the GprsModem screen opened the way the selection list opens it. It covers what the
''' screen shows at start, how setup connects to a ModemCihaz listener on a local port, and how
''' replies pushed with Gonder become messages and field values. It also covers which commands the
''' buttons send and what closing saves. Ac queues the job, opens the screen modally and disposes it
''' afterwards; Baglan fills the connection fields and waits for the "AT" that ends start-up.
''' Results are read from the listener's received text and log and from message boxes caught by
''' Mesajlar. backup.txt and the COMPortu registry value are shared state, cleared around each test.
''' </summary>
Public Class GprsModemTests
    Implements IDisposable

    ''' <summary>
    ''' The screen reads this file at start and writes it on closing: a row count line, then 15
    ''' values per station.
    ''' </summary>
    Private ReadOnly yedek As String = Path.Combine(Environment.CurrentDirectory, "backup.txt")
    Private ReadOnly dil As New DilSecimi()

    Public Sub New()
        ' Removed first so that no earlier run seeds the station list.
        File.Delete(yedek)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(yedek)
        ' With False, a missing value is no error; once the value is gone, the next screen shows
        ' COM1 in the port box.
        Microsoft.Win32.Registry.CurrentUser.DeleteValue("COMPortu", False)
    End Sub

    ''' <summary>
    ''' Opens GprsModem as the selection does (My.Forms.GprsModem, modal; SelectFirma lists it) and
    ''' runs the job on it.
    ''' Closing the screen ends the program (Application.Exit); its quit message is taken here.
    ''' </summary>
    Private Sub Ac(ByVal isi As Action(Of GprsModem))
        ' The job is queued before ShowDialog, which does not return until the screen closes.
        Acilinca(Of GprsModem)(Sub(g)
                                   ' The screen is drawn before the user acts.
                                   Bekle(300)
                                   isi(g)
                               End Sub, 60000)
        Dim ekran = MyProject.Forms.GprsModem
        ekran.ShowDialog()
        ' A modal form stays undisposed after closing; the next test gets a new one.
        ekran.Dispose()
        Bekle(100)
    End Sub

    ''' <summary>Types the stand-in's address and a station address, and presses Buton_Kurulum.</summary>
    Private Sub Baglan(ByVal g As GprsModem, ByVal modem As ModemCihaz)
        g.txt_IP.Text = "127.0.0.1"
        g.txt_PORT.Text = CStr(modem.Port)
        g.Text_UrlAddress.Text = "1234"
        ' Text_UrlAddress must be set: with it empty, setup only shows a message and does not
        ' connect.
        g.Buton_Kurulum.PerformClick()
        ' The start-up replies are read first, so that each later reply comes alone.
        Assert.True(modem.Bekle("AT" & vbCrLf), modem.Log() & "|" & g.Text)
        ' Gives the screen time to finish its start-up handling before the test sends replies of
        ' its own.
        Bekle(1000)
    End Sub

    <Fact>
    Public Sub Secimde_GprsModem_var_acilista_basliklar_COM_portu_ve_yedekteki_istasyonlar()
        Using s As New SelectFirma()
            Assert.Contains("GprsModem", s.Liste.Items.Cast(Of String)())
        End Using
        ' "2" is the row count, and 30 values follow, 15 per row. Loading skips cell 7, so row 0
        ' gets d1 in cell 0. Row 1 takes d16 to d30 across cells 0 to 6 and 8 to 15, which puts
        ' d30 in cell 15 and leaves cell 7 Nothing.
        File.WriteAllLines(yedek, {"2"}.Concat(Enumerable.Range(1, 30).Select(Function(i) "d" & i)))
        Dim sonuc As Object() = Nothing
        Ac(Sub(g)
               sonuc = {g.AnaMenu1.Text, g.Modem1.Text, g.Label247.Text, g.cmdDisConnect.Text, g.COMPortu.Text,
                        g.KisiListesi.Rows(0).Cells(0).Value, g.KisiListesi.Rows(1).Cells(15).Value, g.KisiListesi.Rows(1).Cells(7).Value}
           End Sub)
        Assert.Equal(New Object() {dil.Yazi68, dil.Yazi69, dil.Yazi1, dil.Yazi18, "COM1", "d1", "d30", Nothing}, sonuc)
    End Sub

    <Fact>
    Public Sub Baglanti_modeme_SGACT_ve_AT_gonderir()
        Using modem As New ModemCihaz(47080)
            Dim sonuc As String() = Nothing
            Ac(Sub(g)
                   Baglan(g, modem)
                   sonuc = {g.Liste_GprsAyar.Text, g.Text}
               End Sub)
            ' In the log, "< " lines are what the screen sent and "> " lines are the replies, with
            ' CR and LF written as \r\n; SGACT gets OK, then AT follows.
            Assert.Contains("< AT#SGACT=1,1\r\n" & vbLf & "> \r\nOK\r\n" & vbLf & "< AT\r\n" & vbLf, modem.Log())
            Assert.Equal({"Modem kuruluyor..." & vbCrLf, "Modeme bağlanıldı."}, sonuc)
        End Using
    End Sub

    <Fact>
    Public Sub Bos_istasyon_adresi_ve_sifresiyle_baglanmaz_kurulum_yeniden_denenir()
        Using modem As New ModemCihaz(47081), kutular As New Mesajlar()
            Dim sonuc As Object() = Nothing
            Ac(Sub(g)
                   g.txt_IP.Text = "127.0.0.1"
                   g.txt_PORT.Text = CStr(modem.Port)
                   g.Buton_Kurulum.PerformClick()
                   ' The first press, made without a station address, leaves the button enabled.
                   Dim bosta = g.Buton_Kurulum.Enabled
                   ' A port where nothing listens: the connection fails.
                   g.txt_PORT.Text = CStr(modem.Port + 90)
                   g.Text_UrlAddress.Text = "1234"
                   g.Buton_Kurulum.PerformClick()
                   sonuc = {bosta, g.Buton_Kurulum.Enabled, g.Text}
               End Sub)
            Assert.Equal(New Object() {True, True, "Modeme bağlanılamadı."}, sonuc)
            ' Only the missing-address case uses a message box; the failed connection is reported
            ' in the title.
            Assert.Equal({"İstasyon adresi ve şifresi girilmedi."}, kutular.Metinler)
            Assert.Equal(0, modem.BagliIstemci)
            ' No "< " entry means nothing was ever sent to the listener.
            Assert.DoesNotContain("< ", modem.Log())
        End Using
    End Sub

    <Fact>
    Public Sub Modem_yanitlari_Receive_in_dedigi_gibi_islenir()
        ' A "%" status frame: number, times, serial, baud flag, limit, counters, dates, eleven texts, address, flags.
        Dim cerceve = "%0012030005010SN123'1050000123412AB12345678X07241215103045241215113050XX1300042X0172412151030" &
                      "a'b'c'd'e'f'g'h'i'j'k'0001TU3|"
        Using modem As New ModemCihaz(47082), kutular As New Mesajlar()
            Dim alanlar As String() = Nothing
            Dim isaretler As Boolean() = Nothing
            Ac(Sub(g)
                   Baglan(g, modem)
                   ' Each reply and the message it brings; the last three go on after their keyword.
                   For Each yanit In {("TWU.", dil.Msg16), ("SEQ", dil.Msg21), ("\x15", dil.Msg24), (cerceve, dil.Msg11),
                                      ("ANSWER 1\r\n", dil.Msg22), ("ATDISCONNECT\r\n", dil.Msg8), ("FMT ok\r\n", dil.Msg10)}
                       ' Each reply waits for its own message before the next is sent, so replies
                       ' and messages match one to one.
                       modem.Gonder(yanit.Item1)
                       Assert.True(kutular.Bekle(yanit.Item2), yanit.Item1)
                   Next
                   alanlar = {g.txtSno.Text, g.txtSsure.Text, g.txtSesik.Text, g.txtSisik.Text, g.txtSseri.Text, g.txtBaud.Text,
                              g.tumlimit.Text, g.txtSayicalis.Text, g.txtToplamLimit.Text, g.txtCarektor1.Text, g.txtTsetupmsn.Text,
                              g.txtClfotmsn.Text, g.txtZamanBilgisi1.Text, g.txtZamanBilgisi2.Text, g.txtOhsure.Text, g.txtOsure.Text,
                              g.txtSayicim.Text, g.ProgressBar1.Text, g.txtZamanBilgisi3.Text, g.txtSuingTeleI.Text, g.txtA30dStop.Text,
                              g.txtAddresses.Text}
                   isaretler = {g.chkFtpVar.Checked, g.chkFtpFilter.Checked, g.chkKuyrukTink1.Checked, g.chkKuyrukTink2.Checked,
                                g.chkGprsCinsi.Checked, g.chkGsmCinsi.Checked}
               End Sub)
            ' From the frame: the "1" after SN123' shows as Active in txtBaud, and of the eleven
            ' quoted texts, txtSuingTeleI gets "a" and txtA30dStop gets "k".
            Assert.Equal({"0012", "030", "005", "010", "SN123", "Active", "05", "00001234", "5", "12AB", "12345678", "07",
                          "24121510:3045", "24121511:30:50", "130", "1:30'", "22193", "100'", "24121510:30", "a", "k", "0001"}, alanlar)
            Assert.Equal({True, True, False, True, True, False}, isaretler)
        End Using
    End Sub

    <Fact>
    Public Sub Modem_baglantiyi_kapatinca_alma_biter()
        ' Port 0 lets the system choose a free port, read back from LocalEndpoint.
        Dim dinleyici As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        dinleyici.Start()
        Dim bitti As Boolean
        Ac(Sub(g)
               g.txt_IP.Text = "127.0.0.1"
               g.txt_PORT.Text = CStr(CType(dinleyici.LocalEndpoint, Net.IPEndPoint).Port)
               g.Text_UrlAddress.Text = "1234"
               g.Buton_Kurulum.PerformClick()
               Dim modem = dinleyici.AcceptSocket()
               ' One reply, then the connection is closed from the listener's side; th must end
               ' within 3 s.
               modem.Send(System.Text.Encoding.ASCII.GetBytes("OK" & vbCrLf))
               Bekle(500)
               modem.Close()
               bitti = Olana(Function() Not g.th.IsAlive, 3000)
           End Sub)
        dinleyici.Stop()
        Assert.True(bitti)
    End Sub

    <Fact>
    Public Sub Dugmelerin_modem_komutlari_yazildigi_gibi_gider()
        Using modem As New ModemCihaz(47083)
            Dim kodHatasi As String = Nothing
            Dim miktarHatasi As Exception = Nothing
            Ac(Sub(g)
                   Baglan(g, modem)
                   g.TabMenu.SelectedTab = g.Modem1
                   g.TMemodembagla.PerformClick()
                   g.btn_gprs_basla.PerformClick()
                   Tikla(g.cbx_hata)
                   Yaz(g.txt_numara, "0532x1112233")
                   Assert.True(g.btn_sec_grupl.Visible)
                   g.hatayi_dis.PerformClick()
                   Tikla(g.txt_nufus_kodu)
                   g.txt_nufus_kodu.Text = "12"
                   g.btn_list.PerformClick()
                   ' A two-digit code is refused with Hata3.
                   kodHatasi = g.HataMesaj.GetError(g.txt_nufus_kodu)
                   g.txt_nufus_kodu.Text = "1234"
                   g.txt_kod_kodu.Text = "5678"
                   g.btn_list.PerformClick()
                   ' Typed codes take digits only, and the fourth digit turns btn_list off (as written).
                   Yaz(g.txt_nufus_kodu, "12x34")
                   Assert.Equal("1234", g.txt_nufus_kodu.Text)
                   Assert.False(g.btn_list.Enabled)
                   g.txt_miktar.Text = "12"
                   ' Record.Exception catches anything that clearing the box throws; the assert
                   ' below expects none.
                   miktarHatasi = Record.Exception(Sub() g.txt_miktar.Text = "")
                   FareTikla(g.GprsGonder)
                   Assert.False(g.GprsGonder.Enabled)
                   Assert.True(modem.Bekle("AT+CMGS=""""" & vbCr))
               End Sub)
            Assert.Equal(dil.Hata3, kodHatasi)
            ' Clearing the amount box is no error.
            Assert.Null(miktarHatasi)
            ' Substring drops the connect prefix. The buttons' commands follow in click order. The
            ' typed "0532x1112233" is dialled as 05321112233, and the codes 1234 and 5678 go out
            ' joined as 12345678.
            Assert.Equal("ATS0=2" & vbCrLf & "AT+CFUN=1""superline2g""90555000000036304AT+CGDCONT=1,IP," & vbCrLf &
                         "AT#SGACT=1,1" & vbCrLf & "AT#SD=1,0,80,""www.ptt.gov.tr""" & vbCrLf &
                         "ATS0=2" & vbCrLf & "ATD05321112233" & vbCrLf &
                         "ATS0=2" & vbCrLf & "AT#SD=1,0,80,""www.tckimlik.nvi.gov.tr""12345678" & vbCrLf &
                         "AT+CMGF=1" & vbCr & "AT+CMGS=""""" & vbCr,
                         modem.Alinan().Substring(("AT#SGACT=1,1" & vbCrLf & "AT" & vbCrLf).Length))
            ' The listener answered at least one command with ERROR.
            Assert.Contains("> \r\nERROR\r\n", modem.Log())
        End Using
    End Sub

    <Fact>
    Public Sub Cihaz_IP_ve_kimlik_ayari_IPE_KSMG_sirasiyla_gider()
        Using modem As New ModemCihaz(47084)
            Dim zaman As Date
            Ac(Sub(g)
                   Baglan(g, modem)
                   g.TabMenu.SelectedTab = g.TabEthernet
                   g.txtAddr.Text = "1234"
                   g.txtClientGwIP.Text = "1"
                   g.txtNetMask.Text = "25"
                   g.txtClientIp.Text = "255"
                   g.txtModemIp.Text = "123"
                   g.txtAddress.Text = "ABC"
                   g.cmbMode.Text = "1"
                   ' Taken just before the click because the command carries the current time.
                   zaman = Now
                   g.cmdDisConnect.PerformClick()
                   Assert.True(modem.Bekle("exit", 3000))
                   Assert.True(g.txtClientIp.ReadOnly)
                   Assert.False(g.txtAddr.Visible)
               End Sub)
            Dim tarih = zaman.ToString("ddMMyyHHmm")
            ' The fields go out as address 1234, modem IP 123, gateway "1" padded to 001, netmask
            ' "25" padded to 025, client IP 255, then ABC and mode '1. The time follows as
            ' ddMMyyHHmm and seconds, then "0", DayOfWeek as a number, "0" and "exit".
            Assert.Equal("exitIPEKSMG1234123001025255ABC'1" & tarih & zaman.ToString("ss") & "0" & CInt(zaman.DayOfWeek) & "0exit",
                         modem.Alinan().Substring(("AT#SGACT=1,1" & vbCrLf & "AT" & vbCrLf).Length))
        End Using
    End Sub

    <Fact>
    Public Sub Cihaz_ayari_kisa_adres_ve_bos_alanlari_reddeder()
        Using kutular As New Mesajlar()
            Dim hatalar As String() = Nothing
            Ac(Sub(g)
                   g.TabMenu.SelectedTab = g.TabEthernet
                   ' A two-digit address fails at once, with Msg7 shown and Hata2 set on the box.
                   g.txtAddr.Text = "12"
                   g.cmdDisConnect.PerformClick()
                   Assert.True(kutular.Bekle(dil.Msg7))
                   Dim adresHatasi = g.HataMesaj.GetError(g.txtAddr)
                   g.txtAddr.Text = "1234"
                   g.txtClientGwIP.Text = "1"
                   ' Gateway "1" passes and netmask "exit" is refused. The empty client and modem
                   ' IP boxes are refused too, each with Hata1.
                   g.txtNetMask.Text = "exit"
                   g.cmdDisConnect.PerformClick()
                   hatalar = {adresHatasi, g.HataMesaj.GetError(g.txtAddr), g.HataMesaj.GetError(g.txtClientGwIP),
                              g.HataMesaj.GetError(g.txtNetMask), g.HataMesaj.GetError(g.txtClientIp), g.HataMesaj.GetError(g.txtModemIp)}
               End Sub)
            Assert.Equal({CStr(dil.Hata2), "", "", CStr(dil.Hata1), CStr(dil.Hata1), CStr(dil.Hata1)}, hatalar)
            ' "exit" for the leading command goes out before the check; nothing else does.
        End Using
    End Sub

    <Fact>
    Public Sub Kapanis_istasyonlari_ve_portu_saklar_baglantiyi_kapatir_programi_bitirir()
        Using modem As New ModemCihaz(47085)
            Dim form1 = MyProject.Forms.Form1
            ' Shown so that the program ending on close can be seen as Form1 being disposed.
            form1.Show()
            Ac(Sub(g)
                   Baglan(g, modem)
                   g.COMPortu.Text = "COM3"
                   ' Sixteen cells with cell 7 Nothing; the backup stores the other 15 after a row
                   ' count of 1.
                   g.KisiListesi.Rows.Add("Ali", "Yılmaz", "0532", "a@b", "Depo", "Seviye", "1", Nothing, "Su", "Kuzey", "1", "2", "3", "4", "5", "6")
               End Sub)
            Assert.True(modem.Bekle("", 100))
            ' Closing the screen closes its connection, which the listener logs last.
            Assert.EndsWith("# baglanti kapandi" & vbLf, modem.Log())
            ' The typed port is saved under COMPortu in the current user's registry.
            Assert.Equal("COM3", Microsoft.Win32.Registry.CurrentUser.GetValue("COMPortu"))
            Dim satirlar = File.ReadAllLines(yedek)
            Assert.Equal("1", satirlar(0))
            Assert.Equal({"Ali", "Yılmaz", "0532", "a@b", "Depo", "Seviye", "1", "Su", "Kuzey", "1", "2", "3", "4", "5", "6"}, satirlar.Skip(1).Take(15))
            Assert.True(form1.IsDisposed)
        End Using
    End Sub
End Class
