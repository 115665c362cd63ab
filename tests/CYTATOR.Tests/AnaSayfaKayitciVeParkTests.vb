''' <summary>AnaSayfa: the logger download, the parking terminal and the two pickers, in the Turkish
''' culture the program starts in (there LCase("I") is a dotless "ı").</summary>
Public Class AnaSayfaKayitciVeParkTests
    Implements IDisposable

    ''' <summary>
    ''' Port number shared by SeriCihaz and AnaSayfaAcikken, which stores "/dev/ttyUSB6" in the
    ''' registry under SERIALPORT10 for the DataLogger entry, so the screen and the device meet on
    ''' the same port.
    ''' </summary>
    Private Const No As Integer = 6
    ''' <summary>
    ''' VB runs field initializers before the constructor body, so this keeps the culture the thread
    ''' had before the constructor switches it to tr-TR.
    ''' </summary>
    Private ReadOnly ilkKultur As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
    End Sub

    ''' <summary>
    ''' xUnit disposes each test-class instance after its test, so the thread gets its earlier
    ''' culture back and tr-TR does not carry over into later tests run on it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = ilkKultur
    End Sub

    <Fact>
    Public Sub Kayitci_bloklari_okunur_ve_metin_dosyasina_yazilir()
        Dim dosya = Path.GetFullPath("LOG_CYT1A_120523.txt")
        ' A longer file from an earlier download of the same name is replaced whole.
        File.WriteAllLines(dosya, Enumerable.Repeat("eski satır", 20))
        ' Two rules in the "BYTES => REPLY" form: the RR request is answered with a binary buffer
        ' and HH1 with "<SDL>"; the record lines asserted at the end come from that buffer.
        Using cihaz As New SeriCihaz(No, "RR => \x0C\x05\x17\x0A\x1E\x07\x0C\x05\x17\x0B\x00\x03\x7C\x00\x00\x00\x00\x00", "HH1 => <SDL>")
            AnaSayfaAcikken(No,
                Sub(f)
                    SekmesiniGoster(f.ButtonStart)
                    f.TextBox7.Text = "5"
                    ' The clear takes its count from TextBox7: the device's input must end in
                    ' "CCXXX5LOGGERMEMORY", and the registry value documentX must hold the same
                    ' "5".
                    f.ButtonClear.PerformClick()
                    Assert.EndsWith("CCXXX5LOGGERMEMORY", cihaz.AlinanMetin("MEMORY"))
                    Assert.Equal("5", Microsoft.Win32.Registry.CurrentUser.GetValue("documentX"))
                    ' These entries come back, in this order, as the header lines of the written
                    ' file, with the Turkish "İ" kept as typed.
                    f.TextBoxDeviceNo.Text = "42"
                    f.TextBoxOwner.Text = "DSİ"
                    f.TextBoxPrName.Text = "CYT"
                    f.TextBoxHWRev.Text = "1A"
                    f.TextBoxDate.Text = "12.05.2023"
                    f.MaskedTextBoxDate.Text = "120523"
                    f.TextBoxPolesayisi.Text = "2"
                    f.ButtonStart.PerformClick()
                    cihaz.AlinanMetin("RR")
                    Bekle(500)
                    ' The first finish click comes after the RR reply and must be followed by the
                    ' HH1 request, with TextBoxStx showing "120".
                    f.ButtonSonlandir.PerformClick()
                    Assert.EndsWith("RRHH1", cihaz.AlinanMetin("HH1"))
                    Assert.Equal("120", f.TextBoxStx.Text)
                    Bekle(500)
                    ' A second finish click ends the download, leaving the progress bar at its
                    ' maximum.
                    f.ButtonSonlandir.PerformClick()
                    Assert.Equal(f.ProgressBarOkuma.Maximum, f.ProgressBarOkuma.Value)
                    ' No program opens the file here; the screen still names it.
                    Assert.Equal("LOG_CYT1A_120523.txt", f.LabelDurum.Text)
                End Sub)
        End Using
        ' The 20 old lines are gone: the file holds the header, a blank line, the "Kayıt aralığı"
        ' and "Veri sonu" lines and one line for each of the two records.
        Assert.Equal({"LOG_CYT1A_120523_bilgi.txt", "42", "DSİ", "CYT", "1A", "12.05.2023", "12.05.23",
                      "0C.05.17 0B:00", "", "Kayıt aralığı", "Veri sonu",
                      "0C.05.17 0A:1E  14", "0C.05.17 0B:00  6"}, File.ReadAllLines(dosya))
    End Sub

    <Fact>
    Public Sub Durak_aktarimi_durdurur_ekrani_sifirlar()
        ' This reply is 12 bytes long, the same value the progress bar must show after the first
        ' finish click.
        Using cihaz As New SeriCihaz(No, "RR => \x0C\x05\x17\x0A\x1E\x07\x7C\x00\x00\x00\x00\x00")
            AnaSayfaAcikken(No,
                Sub(f)
                    SekmesiniGoster(f.ButtonStart)
                    f.ButtonStart.PerformClick()
                    cihaz.AlinanMetin("RR")
                    Bekle(500)
                    f.ButtonSonlandir.PerformClick()
                    Assert.Equal(12, f.ProgressBarOkuma.Value)
                    ' The stop button sets the bar back to 0 and hides itself; Start stays
                    ' disabled and the finish button stays enabled.
                    f.ButtonDurak.PerformClick()
                    Assert.Equal(0, f.ProgressBarOkuma.Value)
                    Assert.False(f.ButtonDurak.Visible)
                    Assert.False(f.ButtonStart.Enabled)
                    Assert.True(f.ButtonSonlandir.Enabled)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Bitmeyen_kisa_tampon_eksik_veri_bildirir()
        Dim mesajlar As List(Of String)
        ' The reply breaks off after nine bytes; the only box shown is "Veri eksik geldi." and the
        ' finish button stays enabled.
        Using cihaz As New SeriCihaz(No, "RR => \x0C\x05\x17\x0A\x1E\x07\x0C\x05\x17")
            mesajlar = AnaSayfaAcikken(No,
                Sub(f)
                    SekmesiniGoster(f.ButtonStart)
                    f.ButtonStart.PerformClick()
                    cihaz.AlinanMetin("RR")
                    Bekle(500)
                    f.ButtonSonlandir.PerformClick()
                    Assert.True(f.ButtonSonlandir.Enabled)
                End Sub)
        End Using
        Assert.Equal({"Veri eksik geldi."}, mesajlar.ToArray())
    End Sub

    <Fact>
    Public Sub Park_terminali_komutlari_gonderir_ve_liste_satiri_silinir()
        Dim mesajlar As List(Of String)
        ' With no rules the device answers nothing, so this test checks only what the screen
        ' sends.
        Using cihaz As New SeriCihaz(No)
            mesajlar = AnaSayfaAcikken(No,
                Sub(f)
                    SekmesiniGoster(f.BtnPortAc)
                    f.BtnPortAc.PerformClick()
                    cihaz.AlinanMetin("H4.8")
                    ' The menu item names do not match their effects: this one must raise DTR and
                    ' RTS, the next selects the Params tab, TahsilKapat sends "H4.9 " with the
                    ' plate and a carriage return, and EthernetSifre sends "H4.3 " with ParkYeri.
                    f.PortAcToolStripMenuItem.PerformClick()
                    Assert.True(f.Rs232Port.Dtr AndAlso f.Rs232Port.Rts)
                    f.SeriPortToolStripMenuItem.PerformClick()
                    Assert.Same(f.Params, f.RiSekme.SelectedTab)
                    f.TahsilPlakaNo.Text = "34ABC12"
                    f.TahsilKapatToolStripMenuItem.PerformClick()
                    cihaz.AlinanMetin("H4.9 34ABC12" & vbCr)
                    f.ParkYeri.Text = "12"
                    f.EthernetSifreToolStripMenuItem.PerformClick()
                    ' The whole received stream in order: "ALRMRCV" from opening, then "H4.8",
                    ' "ALH4.2 H4.2" and the two commands.
                    Assert.EndsWith("ALRMRCVH4.8ALH4.2 H4.2H4.9 34ABC12" & vbCr & "H4.3 12" & vbCr, cihaz.AlinanMetin("H4.3 12" & vbCr))

                    SekmesiniGoster(f.DataGridView)
                    f.DataGridView.Rows.Add("1", "A1", "34AB1")
                    f.DataGridView.Rows.Add("2", "A2", "34AB2")
                    f.DataGridView.Rows.Add("3", "A3", "34AB3")
                    ' Delete before any row was picked removes nothing.
                    f.UrunListesiToolStripMenuItem.PerformClick()
                    ' The three added rows plus the grid's empty new-row line make 4, so nothing
                    ' was removed.
                    Assert.Equal(4, f.DataGridView.Rows.Count)
                    ' OnCellClick is protected, so reflection raises the click on column 1 of row
                    ' index 1, the second row; it must fill ParkYeri and PlakaNo from that row.
                    GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.DataGridView, {New DataGridViewCellEventArgs(1, 1)})
                    Assert.Equal("A2", f.ParkYeri.Text)
                    Assert.Equal("34AB2", f.PlakaNo.Text)
                    f.UrunListesiToolStripMenuItem.PerformClick()
                    ' With the new-row line left out, the rows keep their park values, but STsNo
                    ' is renumbered to 1 and 2.
                    Dim kalan = f.DataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow)
                    Assert.Equal({"A1", "A3"}, kalan.Select(Function(r) CStr(r.Cells("STsPark").Value)).ToArray())
                    Assert.Equal({1, 2}, kalan.Select(Function(r) CInt(r.Cells("STsNo").Value)).ToArray())
                End Sub)
        End Using
        ' Only the first delete, made with no row picked, shows a box.
        Assert.Equal({"Satır silinemedi."}, mesajlar.ToArray())
    End Sub

    <Fact>
    Public Sub Ay_ve_fiyat_listesi_secilir_alti_karakter_temizlenir()
        Dim mesajlar As List(Of String)
        Using cihaz As New SeriCihaz(No)
            mesajlar = AnaSayfaAcikken(No,
                Sub(f)
                    SekmesiniGoster(f.iceri_btn_yazi)
                    f.iceri_btn_yazi.Focus()
                    f.iceri_btn_yazi.Text = "OCAK 21"
                    ' Moving focus away is what makes the screen read the box; "OCAK 21" must give
                    ' aylar 13.
                    f.FiyatListesiKutu.Focus()
                    Assert.Equal(13, f.aylar)
                    ' The text has the "k"-plus-key form that Kaynak.MetinTablosu.Getir returns,
                    ' and it must pick price list 3 once focus moves on.
                    f.FiyatListesiKutu.Text = "k5830"
                    f.iceri_btn_yazi.Focus()
                    Assert.Equal(3, f.FiyatListesiNo)
                    ' "TEMMUZ" has six characters, one over the limit: aylar still becomes 10, the
                    ' box is emptied and "En fazla 5 karakter girilebilir." is shown.
                    f.iceri_btn_yazi.Text = "TEMMUZ"
                    f.FiyatListesiKutu.Focus()
                    Assert.Equal(10, f.aylar)
                    Assert.Equal("", f.iceri_btn_yazi.Text)
                End Sub)
        End Using
        Assert.Equal({"En fazla 5 karakter girilebilir."}, mesajlar.ToArray())
    End Sub
End Class
