''' <summary>
''' Prints a DataGridView through a PrintDocument: the title, then the column headers and the rows,
''' page after page. DrawDataGridView draws one page and returns True while rows remain.
''' </summary>
Public Class cDataGridViewPrinter

    Private ReadOnly Tablo As DataGridView
    Private ReadOnly Ortala As Boolean
    Private ReadOnly BaslikVar As Boolean
    Private ReadOnly Baslik As String
    Private ReadOnly BaslikYaziTipi As Font
    Private ReadOnly BaslikRengi As Color
    Private ReadOnly SayfaNoVar As Boolean

    ' The next row to print and the number of the page being drawn.
    Private SiradakiSatir As Integer
    Private SayfaNo As Integer

    Public Sub New(ByVal grid As DataGridView, ByVal doc As Printing.PrintDocument, ByVal centerOnPage As Boolean, ByVal withTitle As Boolean, ByVal title As String, ByVal titleFont As Font, ByVal titleColor As Color, ByVal withPaging As Boolean)
        Tablo = grid
        Ortala = centerOnPage
        BaslikVar = withTitle
        Baslik = title
        BaslikYaziTipi = titleFont
        BaslikRengi = titleColor
        SayfaNoVar = withPaging
    End Sub

    Public Function DrawDataGridView(ByVal e As Printing.PrintPageEventArgs) As Boolean
        Dim g As Graphics = e.Graphics
        ' Kept inside the page: Mono hands a landscape page portrait PageBounds with landscape margins.
        Dim alan As Rectangle = Rectangle.Intersect(e.MarginBounds, e.PageBounds)
        Dim yaziTipi As Font = Tablo.Font
        Dim satirYuksekligi As Single = yaziTipi.GetHeight(g) + 6

        ' Visible columns in display order; widths shrink together when they are wider than the page.
        Dim sutunlar = Tablo.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim toplam As Single = sutunlar.Sum(Function(c) c.Width)
        Dim oran As Single = If(toplam > alan.Width, alan.Width / toplam, 1.0F)
        Dim sol As Single = alan.Left
        If Ortala Then sol += (alan.Width - toplam * oran) / 2

        SayfaNo += 1
        Dim y As Single = alan.Top

        If BaslikVar AndAlso Not String.IsNullOrEmpty(Baslik) Then
            Dim boyut As SizeF = g.MeasureString(Baslik, BaslikYaziTipi, alan.Width)
            Dim baslikX As Single = If(Ortala, alan.Left + (alan.Width - boyut.Width) / 2, alan.Left)
            Using firca As New SolidBrush(BaslikRengi)
                g.DrawString(Baslik, BaslikYaziTipi, firca, New RectangleF(baslikX, y, boyut.Width + 1, boyut.Height))
            End Using
            y += boyut.Height + 10
        End If

        Dim bicim As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap, .LineAlignment = StringAlignment.Center}

        ' Column headers on every page.
        Dim x As Single = sol
        For Each sutun In sutunlar
            Dim kutu As New RectangleF(x, y, sutun.Width * oran, satirYuksekligi)
            g.FillRectangle(Brushes.LightGray, kutu)
            g.DrawRectangle(Pens.Black, kutu.X, kutu.Y, kutu.Width, kutu.Height)
            g.DrawString(sutun.HeaderText, yaziTipi, Brushes.Black, Metin(kutu), bicim)
            x += kutu.Width
        Next
        y += satirYuksekligi

        ' Rows while they fit; room is kept for the page number at the bottom.
        Dim alt As Single = alan.Bottom - If(SayfaNoVar, satirYuksekligi, 0)
        Dim satirlar = Tablo.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Dim basilan As Integer = 0
        While SiradakiSatir < satirlar.Count AndAlso (y + satirYuksekligi <= alt OrElse basilan = 0)
            Dim satir = satirlar(SiradakiSatir)
            x = sol
            For Each sutun In sutunlar
                Dim kutu As New RectangleF(x, y, sutun.Width * oran, satirYuksekligi)
                g.DrawRectangle(Pens.Black, kutu.X, kutu.Y, kutu.Width, kutu.Height)
                Dim deger = satir.Cells(sutun.Index).FormattedValue
                g.DrawString(If(deger Is Nothing, "", deger.ToString()), yaziTipi, Brushes.Black, Metin(kutu), bicim)
                x += kutu.Width
            Next
            y += satirYuksekligi
            SiradakiSatir += 1
            basilan += 1
        End While

        If SayfaNoVar Then
            Dim no As String = SayfaNo.ToString()
            Dim boyut As SizeF = g.MeasureString(no, yaziTipi)
            g.DrawString(no, yaziTipi, Brushes.Black, alan.Left + (alan.Width - boyut.Width) / 2, alan.Bottom - boyut.Height)
        End If

        If SiradakiSatir < satirlar.Count Then Return True

        ' The document is done: a second run (print after preview) starts again at the first row.
        SiradakiSatir = 0
        SayfaNo = 0
        Return False
    End Function

    ''' <summary>The text area of a cell: a few points in from its borders.</summary>
    Private Shared Function Metin(ByVal kutu As RectangleF) As RectangleF
        Return RectangleF.Inflate(kutu, -4, 0)
    End Function
End Class
