''' <summary>The daily-totals screen, opened from Form1 through SelectFirma as the program does,
''' in the Turkish culture the program runs in.</summary>
Public Class ExcellGunTopTests
    Implements IDisposable

    ''' <summary>
    ''' The file's text is read when the instance is built, and xUnit builds one for each test, so
    ''' Dispose writes back what the file held before that test.
    ''' </summary>
    Private ReadOnly dilDosyasi As String = Path.Combine(ProgramKlasoru, "XML", "Dil.xml")
    Private ReadOnly ilkHali As String = File.ReadAllText(dilDosyasi)
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the culture from before
    ''' the switch to tr-TR.
    ''' </summary>
    Private ReadOnly ilkKultur As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' With a Turkish culture, decimals print with a comma, as in the "11,11." cell checked in
        ' the page test.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the default Form1 instance, so the next test's Ac shows a new one.
        MyProject.Forms.Form1 = Nothing
        File.WriteAllText(dilDosyasi, ilkHali)
        Threading.Thread.CurrentThread.CurrentCulture = ilkKultur
    End Sub

    ''' <summary>Starts Form1 in the given language, picks the screen in SelectFirma and runs the handler on it.</summary>
    Private Sub Ac(ByVal dil As Integer, ByVal handler As Action(Of Excell_GunTop))
        Dim f = MyProject.Forms.Form1
        f.Show()
        ' Lets the form's load and shown events run before the language is picked.
        Bekle(200)
        ' Going by the tests, index 0 gives the Turkish captions and 1 the English ones ("Daily
        ' Totals").
        f.Lang.SelectedIndex = dil
        Dim calisti = False
        ' Both handlers are registered before ShowDialog, which blocks; their timers tick inside
        ' its modal loop. Tamam on SelectFirma leads to Excell_GunTop, whose handler runs and then
        ' closes it.
        Acilinca(Of Excell_GunTop)(Sub(g)
                                       handler(g)
                                       calisti = True
                                   End Sub)
        Acilinca(Of SelectFirma)(Sub(s)
                                     s.Liste.SelectedItem = "Excell_GunTop"
                                     s.Tamam.PerformClick()
                                 End Sub)
        MyProject.Forms.SelectFirma.ShowDialog()
        ' Fails if no Excell_GunTop became visible within Acilinca's 15 s.
        Assert.True(calisti)
    End Sub

    <Fact>
    Public Sub Gunler_toplamlariyla_secilen_dilde_listelenir()
        ' In English, and in a culture whose decimal separator is a point.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Dim satirlar As New List(Of String)
        ' yazdir starts True, so the False assertion shows the handler read the button.
        Dim baslik As String = Nothing, yazdir As Boolean = True
        Ac(1, Sub(g)
                  baslik = g.Text
                  yazdir = g.Exc_Btn1.Enabled
                  ' Row 0 is the header, with an empty first cell, which gives "|Day|Total".
                  For r = 0 To g.Exc_DayFlx.Rows.Count - 1
                      satirlar.Add(g.Exc_DayFlx(r, 0) & "|" & g.Exc_DayFlx(r, 1) & "|" & g.Exc_DayFlx(r, 2))
                  Next
              End Sub)
        Assert.Equal("Daily Totals", baslik)
        Assert.False(yazdir)
        Assert.Equal({"|Day|Total", "1|5.1.2026|19.75", "2|6.1.2026|3", "3|9.1.2026|26", "4|14.1.2026|8.75",
                      "5|2.2.2026|17.5", "6|3.2.2026|6.6", "7|17.2.2026|11.11"}, satirlar.ToArray())
    End Sub

    <Fact>
    Public Sub Sayfa_baslik_resim_ve_iki_yarim_tabloyla_kurulur()
        Dim alan As RenderArea = Nothing, yazdir = False
        Ac(0, Sub(g)
                  g.Exc_Btn2.PerformClick()
                  yazdir = g.Exc_Btn1.Enabled
                  ' The body's first child holds the title, the banner and the table, in that
                  ' order.
                  alan = CType(g.C1D.Body.Children(0), RenderArea)
              End Sub)
        Assert.True(yazdir)
        Assert.Equal("Gün Toplam - TL Yazdır Birim TL Toplam", CType(alan.Children(0), RenderText).Text)
        Assert.Equal("MyBanner", alan.Children(1).Name)
        Dim tablo = CType(alan.Children(2), RenderTable)
        Dim hucre = Function(r As Integer, c As Integer) CType(tablo.Cells(r, c).RenderObject, RenderText).Text
        ' Left half: header and rows 1-3; right half: header again and rows 4-7, from column 4 on.
        Assert.Equal({"Gün.", "3.", "9.1.2026.", "26."}, {hucre(0, 1), hucre(3, 0), hucre(3, 1), hucre(3, 2)})
        ' The 7 rows split into 3 on the left and 4 on the right, from column 4. Right row 4 is
        ' row 7: "7." and "11,11.".
        Assert.Equal({"Toplam.", "14.1.2026.", "7.", "11,11."}, {hucre(0, 6), hucre(1, 5), hucre(4, 4), hucre(4, 6)})
        ' The left half has only 3 data rows, so row 4 there stays empty.
        Assert.Null(tablo.Cells(4, 1).RenderObject)
    End Sub

    <Fact>
    Public Sub Yazdir_sayfayi_bolmede_butun_gosterir()
        Dim goruntu As Bitmap = Nothing
        Ac(0, Sub(g)
                  g.Exc_Btn2.PerformClick()
                  g.Exc_Btn1.PerformClick()
                  Assert.Same(g.C1D, g.C1Pane.Document)
                  goruntu = New Bitmap(g.C1Pane.Width, g.C1Pane.Height)
                  g.C1Pane.DrawToBitmap(goruntu, New Rectangle(Point.Empty, g.C1Pane.Size))
              End Sub)
        ' The whole page fits the pane: white paper down the middle with dark print on it.
        Dim orta = goruntu.Width \ 2
        Dim beyaz = 0, koyu = 0
        For y = 0 To goruntu.Height - 1
            For x = 0 To goruntu.Width - 1
                Dim p = goruntu.GetPixel(x, y)
                ' Counts only pure white pixels; dark ones need every channel below 100.
                If p.R = 255 AndAlso p.G = 255 AndAlso p.B = 255 Then beyaz += 1
                If p.R < 100 AndAlso p.G < 100 AndAlso p.B < 100 Then koyu += 1
            Next
        Next
        Assert.True(goruntu.GetPixel(orta, goruntu.Height \ 2).ToArgb() = Color.White.ToArgb())
        ' The count must come to at least a quarter of the pane's pixels.
        Assert.InRange(beyaz, goruntu.Width * goruntu.Height \ 4, goruntu.Width * goruntu.Height)
        Assert.True(koyu > 200, "no print on the page: " & koyu)
    End Sub
End Class
