''' <summary>
''' Excell's load stops where it needs the real culture name of a hidden string; the other jobs are
''' driven on the screen as it stands behind that stop.
''' </summary>
Public Class ExcellTests
    Implements IDisposable

    Private ReadOnly klasor As String = Path.Combine(Path.GetTempPath(), "excell_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly dilDosyasi As String = Path.Combine(ProgramKlasoru, "Dil.xml")
    Private ReadOnly ilkDil As String = File.ReadAllText(dilDosyasi)
    Private yuklemeHatasi As Exception
    Private ReadOnly hataYakala As Threading.ThreadExceptionEventHandler = Sub(s, e) yuklemeHatasi = e.Exception
    Private acik As Excell

    Public Sub New()
        Directory.CreateDirectory(klasor)
        AddHandler System.Windows.Forms.Application.ThreadException, hataYakala
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler System.Windows.Forms.Application.ThreadException, hataYakala
        ' Closing throws after the stopped load (see the closing test), so the screen is disposed.
        If acik IsNot Nothing Then acik.Dispose()
        File.WriteAllText(dilDosyasi, ilkDil)
        Directory.Delete(klasor, True)
    End Sub

    ''' <summary>The screen as the program builds it, shown; its load stops at the hidden culture.</summary>
    Private Function Ac() As Excell
        acik = New Excell
        acik.Show()
        Bekle(200)
        Assert.IsType(Of CultureNotFoundException)(yuklemeHatasi)
        Return acik
    End Function

    Private Shared Function Kontroller(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Kontroller(x)))
    End Function

    Private Shared Function Satirlar(ByVal g As C1.Win.C1FlexGrid.C1FlexGrid) As String()
        Return Enumerable.Range(g.Rows.Fixed, g.Rows.Count - g.Rows.Fixed).Select(Function(r) CStr(g(r, 0))).ToArray()
    End Function

    <Fact>
    Public Sub Secimde_Excell_acilir_ve_yukleme_gizli_kultur_adinda_durur()
        Dim secim As New SelectFirma
        secim.Show()
        Assert.Contains("Excell", secim.Liste.Items.Cast(Of String)())
        secim.Liste.SelectedItem = "Excell"
        Dim acilan As Excell = Nothing
        Acilinca(Of Excell)(Sub(f)
                                acilan = f
                                f.Dispose()
                            End Sub)
        ' Closing the stopped screen fails as well (see the closing test).
        Assert.ThrowsAny(Of Exception)(Sub() secim.Tamam.PerformClick())
        Assert.Equal("Excell", secim.SecimYap)
        Assert.NotNull(acilan)
        ' Tools.strFolderNames(10058) gives its token, which is no culture name.
        Assert.IsType(Of CultureNotFoundException)(yuklemeHatasi)
        Assert.Contains("Excell_Load", yuklemeHatasi.StackTrace)
        secim.Close()
    End Sub

    <Fact>
    Public Sub Sablon_secimi_raporlarini_listeler_yeni_rapor_yapar_ve_siler()
        File.WriteAllText(Path.Combine(klasor, "ABCDEF.xlsx"), "sablon")
        File.WriteAllText(Path.Combine(klasor, "ABCDEF_010126.xlsx"), "r1")
        File.WriteAllText(Path.Combine(klasor, "ABCDEF_150325.xlsx"), "r2")
        File.WriteAllText(Path.Combine(klasor, "XYZABC_010126.xls"), "baska")
        ' The template dialog opens in the folder the folder choice stored (see the folder test).
        Dim dil = XElement.Load(dilDosyasi)
        dil.Element("Paths").Element("tr").Elements("Path")(1).Value = klasor
        dil.Save(dilDosyasi)
        Dim f = Ac()
        f.tabIsler.SelectedTab = f.tpSablon
        Dim baslik As String = Nothing
        PencereAcilinca("DialogForm",
                        Sub(d)
                            baslik = d.Text
                            Kontroller(d).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.Combine(klasor, "ABCDEF.xlsx")
                            Kontroller(d).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                        End Sub, False)
        f.Btn_SablonSec.PerformClick()
        Assert.Equal("Excel şablonu", baslik)
        Assert.Equal(Path.Combine(klasor, "ABCDEF.xlsx"), f.TB_dosyaAdi.Text)
        Assert.Equal({"ABCDEF"}, Satirlar(f.c1fgSablon))
        Assert.False(f.btn_yeni.Enabled)

        ' Picking the template lists its reports, ordered by the date in their names.
        f.c1fgSablon.Select(0, 0)
        ' The template's own name is too short for a date: its row stays, unsorted, at the end.
        Assert.Equal({"ABCDEF_150325.xlsx", "ABCDEF_010126.xlsx", "ABCDEF.xlsx"}, Satirlar(f.c1fgKayit))

        f.c1fgKayit.Select(1, 0)
        Assert.True(f.btn_yeni.Enabled)
        f.btn_yeni.PerformClick()
        Dim bugun = "ABCDEF_" & Date.Today.ToString("ddMMyy") & ".xlsx"
        Assert.True(Olana(Function() Satirlar(f.c1fgKayit).Contains(bugun), 30000))
        Assert.Equal("sablon", File.ReadAllText(Path.Combine(klasor, bugun)))

        f.c1fgKayit.Select(Array.IndexOf(Satirlar(f.c1fgKayit), "ABCDEF_010126.xlsx"), 0)
        f.btn_sil.PerformClick()
        Assert.True(Olana(Function() Not Satirlar(f.c1fgKayit).Contains("ABCDEF_010126.xlsx"), 30000))
        Assert.False(File.Exists(Path.Combine(klasor, "ABCDEF_010126.xlsx")))
        Assert.True(File.Exists(Path.Combine(klasor, bugun)))
    End Sub

    ''' <summary>Walks the folder dialog's tree down to the folder and confirms it.</summary>
    Private Shared Sub KlasorSec(ByVal d As Form, ByVal yol As String)
        Dim agac = Kontroller(d).OfType(Of TreeView)().First()
        Dim dugum As TreeNode = agac.Nodes(0)
        dugum.Expand()
        dugum = dugum.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.StartsWith("HDD"))
        For Each parca In yol.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            dugum.Expand()
            dugum = dugum.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = parca)
        Next
        agac.SelectedNode = dugum
        Kontroller(d).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    <Fact>
    Public Sub Klasor_secimi_klasoru_saklar_ve_gizli_yoldan_okunan_basliklarda_durur()
        File.WriteAllText(Path.Combine(klasor, "ABCDEF.xlsx"), "sablon")
        Dim f = Ac()
        f.tabIsler.SelectedTab = f.tpSablon
        PencereAcilinca("DialogForm", Sub(d) KlasorSec(d, klasor), False)
        ' Dil_Ayarla reads the captions that the load reads through a hidden path after its stop.
        Dim hata = Assert.Throws(Of NullReferenceException)(Sub() f.Btn_KlasorSec.PerformClick())
        Assert.Contains("Dil_Ayarla", hata.StackTrace)
        Assert.Equal(klasor, f.TB_KlasorYolu.Text)
        Assert.Equal(klasor, XElement.Load(dilDosyasi).Element("Paths").Element("tr").Elements("Path")(1).Value)
        Assert.Equal(0, f.c1fgSablon.Rows.Count)
    End Sub

    <Theory>
    <InlineData(False, ".xls")>
    <InlineData(True, ".xlsx")>
    Public Sub Excel_disa_aktarimi_hesap_raporunu_yazar(ByVal xlsx As Boolean, ByVal uzanti As String)
        Dim f = Ac()
        f.tabIsler.SelectedTab = f.tpRapor
        f.txtFolder.Text = klasor
        f.txtPeriod.Text = "2026"
        f.gridReport(0, 0) = "Yillik"
        f.gridReport.Select(0, 0)
        f.rbXlsx.Checked = xlsx
        f.rbXls.Checked = Not xlsx
        f.btnReportOnExcel.PerformClick()
        Dim dosya = Path.Combine(klasor, "Yillik" & uzanti)
        Assert.True(Olana(Function() f.pb1.Value = 100 AndAlso f.btnReportOnExcel.Enabled AndAlso Not f.UseWaitCursor, 30000))

        Using fs As New FileStream(dosya, FileMode.Open, FileAccess.Read)
            Dim wb As IWorkbook = WorkbookFactory.Create(fs)
            Assert.Equal({"Özet", "Kasa_Aylık", "Kasa_Kayıtlar", "Kasa_En Yüksek", "Kasa_Grafik", "Banka_Aylık", "Banka_Kayıtlar", "Banka_En Yüksek", "Banka_Grafik"},
                         Enumerable.Range(0, wb.NumberOfSheets).Select(Function(i) wb.GetSheetName(i)).ToArray())
            Dim hucre = Function(s As String, r As Integer, c As Integer) wb.GetSheet(s).GetRow(r).GetCell(c)
            ' Summary: yearly total per account, then the grand total ("1.250" is read as 1250).
            Assert.Equal("Kasa", hucre("Özet", 8, 1).StringCellValue)
            Assert.Equal(2050, hucre("Özet", 8, 2).NumericCellValue)
            Assert.Equal(2000, hucre("Özet", 9, 2).NumericCellValue)
            Assert.Equal("Toplam", hucre("Özet", 10, 1).StringCellValue)
            Assert.Equal(4050, hucre("Özet", 10, 2).NumericCellValue)
            ' Daily matrix: day 5 of month 1, day 10 of month 3, the monthly totals and the year.
            Assert.Equal(1550, hucre("Kasa_Aylık", 12, 2).NumericCellValue)
            Assert.Equal(500, hucre("Kasa_Aylık", 17, 4).NumericCellValue)
            Assert.Equal(1550, hucre("Kasa_Aylık", 40, 2).NumericCellValue)
            Assert.Equal(2050, hucre("Kasa_Aylık", 42, 4).NumericCellValue)
            Assert.Equal("Dönem: 2026 2026: Yıl", hucre("Kasa_Aylık", 44, 1).StringCellValue)
            ' Entry list: header row, the day's entries and its subtotal.
            Assert.Equal("Tarih", hucre("Kasa_Kayıtlar", 3, 1).StringCellValue)
            Assert.Equal("5.1.Kasa", hucre("Kasa_Kayıtlar", 4, 1).StringCellValue)
            Assert.Equal("İade", hucre("Kasa_Kayıtlar", 5, 2).StringCellValue)
            Assert.Equal(1550, hucre("Kasa_Kayıtlar", 6, 3).NumericCellValue)
            ' Top entries of group 1 (limit 5): both entries of 5 January together.
            Assert.Equal("5: dk", hucre("Kasa_En Yüksek", 8, 1).StringCellValue)
            Assert.Equal(1550, hucre("Kasa_En Yüksek", 8, 3).NumericCellValue)
            Assert.Equal("Satış", hucre("Kasa_En Yüksek", 8, 5).StringCellValue)
            ' The logo on every sheet and one chart picture per account.
            Assert.Equal(1 + 2 * 3 + 2, wb.GetAllPictures().Count)
        End Using
    End Sub

    <Fact>
    Public Sub Grafik_menusu_on_iki_degeri_cubuk_ya_da_cizgi_cizer_ve_kodu_gosterir()
        Dim f = Ac()
        f.tabIsler.SelectedTab = f.tpGrafik
        Dim grup = f.c1ChartSheet.ChartGroups.ChartGroupsCollection(0)
        f.GPL.PerformClick()
        Assert.Equal(1, grup.ChartData.SeriesList.Count)
        Dim seri = grup.ChartData.SeriesList(0)
        Assert.Equal(12, seri.Y.Length)
        For i = 0 To 11
            Assert.InRange(seri.Y(i), i + 1, 2 * (i + 1))
        Next
        ' The 2D item (checked at start) draws a flat line with diamonds, the 3D item 3D bars.
        Assert.Equal(C1.Win.C1Chart.Chart2DTypeEnum.XYPlot, grup.ChartType)
        Assert.False(grup.Use3D)
        Assert.Equal(C1.Win.C1Chart.SymbolShapeEnum.Diamond, grup.ChartData.SeriesList(0).SymbolStyle.Shape)
        Assert.Equal("Ay", f.c1ChartSheet.ChartArea.AxisX.Text)

        f.Type2dRadioMnu.Checked = False
        f.Type3dRadioMnu.Checked = True
        f.GPL.PerformClick()
        Assert.Equal(C1.Win.C1Chart.Chart2DTypeEnum.Bar, grup.ChartType)
        Assert.True(grup.Use3D)

        Dim kod As String = Nothing
        Acilinca(Of KodPenceresi)(Sub(k) kod = k.Kod.Text)
        f.ViewCodeMnu.PerformClick()
        Assert.Equal(XElement.Load(Path.Combine(ProgramKlasoru, "XML", "Grafik.xml")).ToString(), kod)
    End Sub

    <Fact>
    Public Sub Klasor_agaci_kaybolan_klasoru_acarken_bos_birakir()
        Dim silinen = Path.Combine(klasor, "silinen")
        Directory.CreateDirectory(Path.Combine(silinen, "alt"))
        Using agac As New DirectoryTreeview
            Dim dugum = agac.Nodes.Add(silinen)
            dugum.Nodes.Add("Loading...")
            Directory.Delete(silinen, True)
            dugum.Expand()
            Assert.Empty(dugum.Nodes)
        End Using
    End Sub

    <Fact>
    Public Sub Kapanis_yuklemenin_saklamadigi_ayiraclari_geri_yazamaz()
        Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            Dim f = Ac()
            yuklemeHatasi = Nothing
            f.Close()
            ' The separators are saved after the culture switch, which the load never reaches.
            Assert.IsType(Of ArgumentNullException)(yuklemeHatasi)
            Assert.Contains("Excell_FormClosing", yuklemeHatasi.StackTrace)
            Assert.Equal(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub
End Class
