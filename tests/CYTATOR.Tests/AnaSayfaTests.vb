Imports CYTATOR

''' <summary>AnaSayfa, part 1: opening in both modes, closing, meter read, meter programming, digit boxes.</summary>
Public Class AnaSayfaTests

    ' A meter dump laid out as the read expects: device, modes, serial, card number up to "U", pulse
    ' digit, algorithm, counter, cover count, Sol, reed, two digits, two 12-digit groups, two skipped,
    ' load, index, date, eleven passwords each ended by "U", four characters, valve, relay, mode.
    Private Const Dokum As String = "UC100M01M02S03" & "12345678U" & "2" & "A1" & "00000150" & "0003" & "00001234" & "1" & "48" &
        "123456789012" & "210987654321" & "00" & "245" & "0002-010" & "1512261030" &
        "1111U2222UU4444U5555U6666U7777U8888U9999U0000U1212U" & "ABCD" & "1" & "0" & "3"

    <Fact>
    Public Sub DataLogger_acilisi_kayitlari_gosterir_ve_portu_9600_ile_acar()
        Dim dosya = Path.Combine(Directory.GetCurrentDirectory(), "veriL.dkd")
        File.WriteAllLines(dosya, {"1"}.Concat(Enumerable.Range(1, 10).Select(Function(i) "a" & i)).Concat(Enumerable.Range(1, 10).Select(Function(i) "b" & i)))
        Dim sekme = "", baslik = "", portlar = 0, etkin = False, satirlar As New List(Of String), ayar = ""
        Using cihaz As New SeriCihaz(AnaSayfaYardim.No), y As New AnaSayfaYardim()
            y.Ac("DataLogger", Sub(a)
                                   sekme = a.Table_Para.SelectedTab.Name
                                   baslik = a.Kontrol1.Text & "|" & a.Sekmeler.TabPages(0).Text
                                   etkin = a.PortkurBTN.Enabled AndAlso a.ManuelisimEntry.Enabled
                                   portlar = a.CB6.Items.Cast(Of String).Count(Function(p) p = AnaSayfaYardim.PortAdi) + a.Combo1param.Items.Cast(Of String).Count(Function(p) p = AnaSayfaYardim.PortAdi)
                                   For Each r As DataGridViewRow In a.DataGridView1520.Rows
                                       If Not r.IsNewRow Then satirlar.Add(String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                                   Next
                                   ayar = AnaSayfaYardim.Ayarlar()
                               End Sub)
            Assert.Equal("ALRMRCV", cihaz.AlinanMetin("RCV"))
            Assert.Empty(y.Mesajlar)
        End Using
        File.Delete(dosya)
        Assert.Equal("ANLIK2_btn", sekme)
        Assert.Equal("Seri No|Bağlantı", baslik)
        Assert.Equal(2, portlar)
        Assert.True(etkin)
        Assert.Equal({"a1,a2,a3,a4,a5,a6,a7,a8,a9,a10", "b1,b2,b3,b4,b5,b6,b7,b8,b9,b10"}, satirlar)
        Assert.Contains("speed 9600 baud", ayar)
        Assert.Matches("(^|\s)cs8(\s|$)", ayar)
        Assert.Matches("(^|\s)-parenb(\s|$)", ayar)
        Assert.Matches("(^|\s)-cstopb(\s|$)", ayar)
    End Sub
End Class
