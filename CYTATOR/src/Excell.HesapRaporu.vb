' Builds a workbook report of daily entries for a list of accounts and saves it as .xls or .xlsx,
' using C1Excel for the workbook, C1FlexGrid as scratch tables and C1Chart for an embedded
' picture. ContoBanIns reads its texts by position from xmlLang and its data from
' getDatabase(xmlParameter). It first writes one summary sheet of yearly totals per account. Then,
' for each account in xmlParameter, it adds four sheets: a day-by-month grid, a list of entries
' per day with day totals, a table built from amounts grouped under GetGroupLimit and sorted by
' size, and a chart of monthly totals. The monthly totals reach the chart through the shared
' monthIndex and monthTotal arrays, so the grid sheet of an account must be filled before its
' chart sheet. Progress goes to pgsBarCustom throughout, and the method ends by saving, optionally
' opening the file, and aborting threadExport.
Imports C1.C1Excel
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports System.Drawing.Imaging
Partial Public Class Excell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and reads everything else from form state: xmlLang, xmlParameter, the
    ''' format radio buttons rbXls and rbXlsx, the chart radio buttons rbChartBar and rbChartLine,
    ''' chkOpenFile, txtFolder.Tag, the selected gridReport row, colorChart and txtPeriod. Sheets
    ''' are built strictly in order, and each new sheet is reached as the last one in book.Sheets,
    ''' so that order has to be kept.
    ''' </summary>
    Private Sub ContoBanIns()
        Call pgsBarCustom(0)
        Call clearreference(False)
        ' The running sums nest by level. sumCol holds one day and is added into sumRow for a
        ' month, which is added into sumPeriod for an account's year. sumall adds the yearly
        ' totals on the summary sheet only. Each level is zeroed right after it is added to the
        ' next, so it starts at zero for the following day, month or account.
        Dim sumCol As Decimal = 0
        Dim sumRow As Decimal = 0
        Dim sumPeriod As Decimal = 0
        Dim sumall As Decimal = 0
        Dim book As C1XLBook
        Dim girisSayisi As Integer = 0
        ' acNumber, grids and grpmcr are used only at indices 1 to 14, one slot per group number
        ' passed to GetGroupLimit. Index 0 stays unused.
        Dim acNumber(14) As Decimal
        Dim incr As Integer = 0
        Dim grids(14) As C1FlexGrid
        Dim imgChart As XLPictureShape
        Dim imgMk As Image
        Dim ms As System.IO.MemoryStream
        Dim grpmcr(14) As Integer
        Dim lineIdx As Integer
        Dim mnth, dy, idx As Integer
        Dim logoResmi As Image = My.Resources.rendadex
        Dim ie As Integer
        Dim col As Integer
        Dim imgHead As XLPictureShape
        Dim gi As Integer
        Dim sheet As XLSheet
        Dim sheetIdx, satir, dataIdx As Integer
        ' One chart and one series object serve every account. Each chart sheet clears the series
        ' list and re-adds this same series with new data, so any setting made on the series or
        ' the chart in one pass carries over to the next.
        Dim chart As New C1Chart
        Dim series As New ChartDataSeries

        ' The value of setting/language, lowercased, selects a child of header (or of message for
        ' errors), and every label below is taken by its position among that child's data (or msg)
        ' elements. Reordering those elements changes every label in the report.
        If xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("logo").Value.ToString = "1" Then
            logoResmi = My.Resources.rendadex
        End If
        ' This single picture shape is assigned to the merged logo block at column 11 of every
        ' report sheet except the entry lists.
        imgHead = New XLPictureShape(logoResmi, 3, 3, 2475, 1016)
        Call pgsBarCustom(5)
        ' The parts read from the result are: Monthly, whose currency fields fill each sheet
        ' header; lines/line, with one account name each; and rows/line/row/column. Each column
        ' holds the name, value and count lists of one day, kept parallel by position.
        Dim hesapVerisi As XElement = getDatabase(xmlParameter)
        book = New C1XLBook
        ' The sheet removed next is the one present after Clear. With it gone, the book holds only
        ' the sheets added below, and book.Sheets.Count - 1 picks the sheet just added.
        book.Clear()
        book.Sheets.Remove(book.Sheets(0).Name)
        'create style
        Dim s0 As XLStyle = New XLStyle(book)
        s0.Font = New Font("tahoma", 11, FontStyle.Regular)
        s0.AlignHorz = XLAlignHorzEnum.Center
        s0.AlignVert = XLAlignVertEnum.Center
        s0.ForeColor = Color.Black
        Dim s2 As XLStyle = New XLStyle(book)
        s2.Font = New Font("tahoma", 13, FontStyle.Bold)
        s2.AlignHorz = XLAlignHorzEnum.Center
        s2.AlignVert = XLAlignVertEnum.Center
        s2.ForeColor = Color.Black
        Dim s1 As XLStyle = New XLStyle(book)
        s1.Font = New Font("tahoma", 11, FontStyle.Regular)
        s1.AlignHorz = XLAlignHorzEnum.Left
        s1.AlignVert = XLAlignVertEnum.Center
        s1.ForeColor = Color.Black

        Dim s7 As XLStyle = New XLStyle(book)
        s7.Font = New Font("tahoma", 11, FontStyle.Regular)
        s7.ForeColor = Color.Black
        s7.AlignHorz = XLAlignHorzEnum.Center
        s7.AlignVert = XLAlignVertEnum.Center
        s7.BorderColorTop = Color.Black
        s7.BorderColorRight = Color.Black
        s7.BorderColorLeft = Color.Black
        s7.BorderLeft = XLLineStyleEnum.Thin
        s7.BorderRight = XLLineStyleEnum.Thin
        s7.BorderTop = XLLineStyleEnum.Thin
        s7.WordWrap = True

        Dim s8 As XLStyle = New XLStyle(book)
        s8.Font = New Font("tahoma", 11, FontStyle.Regular)
        s8.ForeColor = Color.Black
        s8.AlignHorz = XLAlignHorzEnum.Center
        s8.AlignVert = XLAlignVertEnum.Center
        s8.BorderColorBottom = Color.Black
        s8.BorderColorRight = Color.Black
        s8.BorderColorLeft = Color.Black
        s8.BorderLeft = XLLineStyleEnum.Thin
        s8.BorderRight = XLLineStyleEnum.Thin
        s8.BorderBottom = XLLineStyleEnum.Thin
        Dim s9 As XLStyle = New XLStyle(book)
        s9.Font = New Font("tahoma", 11, FontStyle.Regular)
        s9.ForeColor = Color.Black
        s9.AlignHorz = XLAlignHorzEnum.Center
        s9.AlignVert = XLAlignVertEnum.Center
        s9.BorderColorBottom = Color.Black
        s9.BorderColorLeft = Color.Black
        s9.BorderColorTop = Color.Black
        s9.BorderLeft = XLLineStyleEnum.Thin
        s9.BorderBottom = XLLineStyleEnum.Thin
        s9.BorderTop = XLLineStyleEnum.Thin

        Dim s10 As XLStyle = New XLStyle(book)
        s10.Font = New Font("tahoma", 11, FontStyle.Regular)
        s10.ForeColor = Color.Black
        s10.AlignHorz = XLAlignHorzEnum.Center
        s10.AlignVert = XLAlignVertEnum.Center
        s10.BorderColorBottom = Color.Black
        s10.BorderColorRight = Color.Black
        s10.BorderColorTop = Color.Black
        s10.BorderRight = XLLineStyleEnum.Thin
        s10.BorderBottom = XLLineStyleEnum.Thin
        s10.BorderTop = XLLineStyleEnum.Thin
        Dim s11 As XLStyle = New XLStyle(book)
        s11.Font = New Font("tahoma", 11, FontStyle.Regular)
        s11.ForeColor = Color.Black
        s11.AlignHorz = XLAlignHorzEnum.Center
        s11.AlignVert = XLAlignVertEnum.Center
        s11.BorderColorBottom = Color.Black
        s11.BorderColorTop = Color.Black

        s11.BorderBottom = XLLineStyleEnum.Thin
        s11.BorderTop = XLLineStyleEnum.Thin


        Dim s3 As XLStyle = New XLStyle(book)
        s3.Font = New Font("tahoma", 11, FontStyle.Regular)
        s3.ForeColor = Color.Black
        s3.AlignHorz = XLAlignHorzEnum.Center
        s3.AlignVert = XLAlignVertEnum.Center
        s3.BorderColorBottom = Color.Black
        s3.BorderColorTop = Color.Black
        s3.BorderColorLeft = Color.Black
        s3.BorderColorRight = Color.Black
        s3.BorderBottom = XLLineStyleEnum.Thin
        s3.BorderTop = XLLineStyleEnum.Thin
        s3.BorderLeft = XLLineStyleEnum.Thin
        s3.BorderRight = XLLineStyleEnum.Thin

        Dim s4 As XLStyle = New XLStyle(book)
        s4.Font = New Font("tahoma", 11, FontStyle.Regular)
        s4.ForeColor = Color.Black

        Dim s5 As XLStyle = New XLStyle(book)
        s5.Font = New Font("tahoma", 13, FontStyle.Regular)
        s5.ForeColor = Color.Black
        Dim s6 As XLStyle = New XLStyle(book)
        s6.Font = New Font("tahoma", 11, FontStyle.Regular)
        s6.ForeColor = Color.Black
        s6.BorderColorBottom = Color.Black
        s6.BorderColorTop = Color.Black
        s6.BorderColorRight = Color.Black
        s6.BorderColorLeft = Color.Black
        s6.BorderLeft = XLLineStyleEnum.Thin
        s6.BorderRight = XLLineStyleEnum.Thin
        s6.BorderBottom = XLLineStyleEnum.Thin
        s6.BorderTop = XLLineStyleEnum.Thin
        ' s15, s12 and s16 colour the three heading cells of each day block on the entry-list
        ' sheet. The styles after them draw that block's outline: s14/s17w/s17o for its first row,
        ' s18/s13/s19 for middle rows and s17h/s17v/s17q for its last row, with medium lines on
        ' the outer edges.
        Dim s15 As XLStyle = New XLStyle(book)
        s15.Font = New Font("tahoma", 11, FontStyle.Regular)
        s15.ForeColor = Color.White
        s15.BackColor = Color.Red
        s15.AlignHorz = XLAlignHorzEnum.Right
        s15.BorderColorBottom = Color.Red
        s15.BorderColorTop = Color.Red
        s15.BorderColorRight = Color.Red
        s15.BorderColorLeft = Color.Red
        s15.BorderLeft = XLLineStyleEnum.Thin
        s15.BorderRight = XLLineStyleEnum.Thin
        s15.BorderBottom = XLLineStyleEnum.Thin
        s15.BorderTop = XLLineStyleEnum.Thin
        Dim s12 As XLStyle = New XLStyle(book)
        s12.Font = New Font("tahoma", 11, FontStyle.Regular)
        s12.ForeColor = Color.White
        s12.BackColor = Color.Blue
        s12.AlignHorz = XLAlignHorzEnum.Right
        s12.BorderColorBottom = Color.Blue
        s12.BorderColorTop = Color.Blue
        s12.BorderColorRight = Color.Blue
        s12.BorderColorLeft = Color.Blue
        s12.BorderLeft = XLLineStyleEnum.Thin
        s12.BorderRight = XLLineStyleEnum.Thin
        s12.BorderBottom = XLLineStyleEnum.Thin
        s12.BorderTop = XLLineStyleEnum.Thin

        Dim s16 As XLStyle = New XLStyle(book)
        s16.Font = New Font("tahoma", 11, FontStyle.Regular)
        s16.ForeColor = Color.White
        s16.BackColor = Color.Green
        s16.AlignHorz = XLAlignHorzEnum.Right
        s16.BorderColorBottom = Color.Blue
        s16.BorderColorRight = Color.Green

        s16.BorderRight = XLLineStyleEnum.Thin
        s16.BorderBottom = XLLineStyleEnum.Thin
        Dim s18 As XLStyle = New XLStyle(book)
        s18.Font = New Font("tahoma", 11, FontStyle.Regular)
        s18.AlignHorz = XLAlignHorzEnum.Right

        s18.ForeColor = Color.Black
        s18.BorderColorBottom = Color.Blue
        s18.BorderColorRight = Color.Red
        s18.BorderColorLeft = Color.Red

        s18.BorderLeft = XLLineStyleEnum.Medium
        s18.BorderRight = XLLineStyleEnum.Thin
        s18.BorderBottom = XLLineStyleEnum.Thin

        'middle
        Dim s13 As XLStyle = New XLStyle(book)
        s13.Font = New Font("tahoma", 11, FontStyle.Regular)
        s13.ForeColor = Color.Black
        s13.AlignHorz = XLAlignHorzEnum.Right
        s13.BorderColorBottom = Color.Blue
        s13.BorderColorRight = Color.Blue
        s13.BorderColorLeft = Color.Red

        s13.BorderLeft = XLLineStyleEnum.Thin
        s13.BorderRight = XLLineStyleEnum.Thin
        s13.BorderBottom = XLLineStyleEnum.Thin

        Dim s19 As XLStyle = New XLStyle(book)
        s19.Font = New Font("tahoma", 11, FontStyle.Regular)
        s19.ForeColor = Color.Black
        s19.BorderColorBottom = Color.Blue
        s19.BorderColorRight = Color.Green
        s19.BorderColorLeft = Color.Blue

        s19.BorderLeft = XLLineStyleEnum.Thin
        s19.BorderRight = XLLineStyleEnum.Medium
        s19.BorderBottom = XLLineStyleEnum.Thin

        'left
        Dim s14 As XLStyle = New XLStyle(book)
        s14.Font = New Font("tahoma", 11, FontStyle.Regular)
        s14.AlignHorz = XLAlignHorzEnum.Right
        s14.ForeColor = Color.Black
        s14.BorderColorBottom = Color.Blue
        s14.BorderColorRight = Color.Red
        s14.BorderColorLeft = Color.Red
        s14.BorderColorTop = Color.Red
        s14.BorderLeft = XLLineStyleEnum.Medium
        s14.BorderRight = XLLineStyleEnum.Thin
        s14.BorderBottom = XLLineStyleEnum.Thin
        s14.BorderTop = XLLineStyleEnum.Medium

        Dim s17w As XLStyle = New XLStyle(book)
        s17w.Font = New Font("tahoma", 11, FontStyle.Regular)
        s17w.AlignHorz = XLAlignHorzEnum.Right

        s17w.ForeColor = Color.Black
        s17w.BorderColorBottom = Color.Blue
        s17w.BorderColorRight = Color.Blue
        s17w.BorderColorTop = Color.Blue
        s17w.BorderColorLeft = Color.Red
        s17w.BorderLeft = XLLineStyleEnum.Thin
        s17w.BorderRight = XLLineStyleEnum.Thin
        s17w.BorderBottom = XLLineStyleEnum.Thin
        s17w.BorderTop = XLLineStyleEnum.Medium
        Dim s17o As XLStyle = New XLStyle(book)
        s17o.Font = New Font("tahoma", 11, FontStyle.Regular)
        s17o.ForeColor = Color.Black
        s17o.BorderColorBottom = Color.Blue
        s17o.BorderColorRight = Color.Green
        s17o.BorderColorTop = Color.Green
        s17o.BorderColorLeft = Color.Blue
        s17o.BorderLeft = XLLineStyleEnum.Thin
        s17o.BorderRight = XLLineStyleEnum.Medium
        s17o.BorderBottom = XLLineStyleEnum.Thin
        s17o.BorderTop = XLLineStyleEnum.Medium



        Dim s17h As XLStyle = New XLStyle(book)
        s17h.Font = New Font("tahoma", 11, FontStyle.Regular)
        s17h.AlignHorz = XLAlignHorzEnum.Right
        s17h.ForeColor = Color.Black
        s17h.BorderColorBottom = Color.Red
        s17h.BorderColorRight = Color.Red
        s17h.BorderColorLeft = Color.Red
        s17h.BorderLeft = XLLineStyleEnum.Medium
        s17h.BorderRight = XLLineStyleEnum.Thin
        s17h.BorderBottom = XLLineStyleEnum.Medium

        Dim s17v As XLStyle = New XLStyle(book)
        s17v.Font = New Font("tahoma", 11, FontStyle.Regular)
        s17v.AlignHorz = XLAlignHorzEnum.Right
        s17v.ForeColor = Color.Black
        s17v.BorderColorBottom = Color.Blue
        s17v.BorderColorRight = Color.Blue
        s17v.BorderColorLeft = Color.Red
        s17v.BorderLeft = XLLineStyleEnum.Thin
        s17v.BorderRight = XLLineStyleEnum.Thin
        s17v.BorderBottom = XLLineStyleEnum.Medium


        Dim s17q As XLStyle = New XLStyle(book)
        s17q.Font = New Font("tahoma", 11, FontStyle.Regular)
        s17q.ForeColor = Color.Black
        s17q.BorderColorBottom = Color.Green
        s17q.BorderColorRight = Color.Green
        s17q.BorderColorLeft = Color.Blue
        s17q.BorderLeft = XLLineStyleEnum.Thin
        s17q.BorderRight = XLLineStyleEnum.Medium
        s17q.BorderBottom = XLLineStyleEnum.Medium

        'Get Data
        Call pgsBarCustom(10)
        'First Sheet
        book.Sheets.Add(xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(4).Value)
        ' satir is the base row for this sheet's layout. With satir = 1, the title is row 1, the
        ' header labels are rows 2 and 3, the two-row column heading is rows 6 and 7, and account
        ' rows start at row 8.
        satir = 1
        girisSayisi = 0
        sumCol = 0
        sumRow = 0
        sumPeriod = 0
        sumall = 0
        sheet = book.Sheets(book.Sheets.Count - 1)
        ' The same print setup is repeated for every sheet: 80 percent scale, equal top and bottom
        ' margins, and no side margins.
        sheet.PrintSettings.ScalingFactor = 80
        sheet.PrintSettings.MarginTop = 0.576923
        sheet.PrintSettings.MarginBottom = 0.576923
        sheet.PrintSettings.MarginLeft = 0
        sheet.PrintSettings.MarginRight = 0

        ' Content starts in column 1. Columns 1 to 13 share one width so that the twelve month
        ' columns and the day column of the grid sheets line up.
        sheet.Columns(0).Width = 1100
        sheet.Columns(1).Width = 825
        sheet.Columns(2).Width = 825
        sheet.Columns(3).Width = 825
        sheet.Columns(4).Width = 825
        sheet.Columns(5).Width = 825
        sheet.Columns(6).Width = 825
        sheet.Columns(7).Width = 825
        sheet.Columns(8).Width = 825
        sheet.Columns(9).Width = 825
        sheet.Columns(10).Width = 825
        sheet.Columns(11).Width = 825
        sheet.Columns(12).Width = 825
        sheet.Columns(13).Width = 825
        ' MergedCells.Add takes the first row, first column, row count and column count. key1
        ' joins columns 1 to 10 of the title row, key1b is a 4-row by 3-column block from column
        ' 11 that holds the logo, and key6 joins rows 6 and 7 over columns 1 to 3 for the column
        ' heading.
        Dim key1 As XLCellRange = sheet.MergedCells.Add(satir, 1, 1, 10)
        Dim key1b As XLCellRange = sheet.MergedCells.Add(satir, 11, 4, 3)
        Dim key2 As XLCellRange = sheet.MergedCells.Add(satir + 1, 1, 1, 3)
        Dim key3 As XLCellRange = sheet.MergedCells.Add(satir + 2, 1, 1, 3)
        Dim key4 As XLCellRange = sheet.MergedCells.Add(satir + 1, 4, 1, 7)
        Dim key5 As XLCellRange = sheet.MergedCells.Add(satir + 2, 4, 1, 7)
        Dim key6 As XLCellRange = sheet.MergedCells.Add(satir + 5, 1, 2, 3)
        sheet(satir, 1).Style = s2
        sheet(satir + 1, 1).Style = s1
        sheet(satir + 2, 1).Style = s1
        sheet(satir + 3, 1).Style = s1
        sheet(satir + 5, 1).Style = s7
        sheet(satir + 6, 1).Style = s8
        sheet(satir + 5, 2).Style = s7
        sheet(satir + 6, 2).Style = s8
        sheet(satir + 5, 3).Style = s10
        sheet(satir + 6, 3).Style = s10
        sheet(satir, 11).Value = imgHead
        ' One row is styled and named per account in hesapVerisi, and on the last pass the total
        ' row is added below it. With no accounts the loop does not run, so no total row is drawn,
        ' yet the grand total below is still written to row 8 as 0.
        For ie = 0 To hesapVerisi.Elements("lines").Elements("line").Count - 1

            ' Columns 2 and 3 of each account row are merged, so the yearly total written to
            ' column 2 fills both.
            Dim key7 As XLCellRange = sheet.MergedCells.Add(satir + ie + 7, 2, 1, 2)
            sheet(satir + ie + 7, 1).Style = s3
            sheet(satir + ie + 7, 2).Style = s9
            sheet(satir + ie + 7, 3).Style = s10
            sheet(satir + ie + 7, 1).Value = hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(ie).Value 'name
            If ie = hesapVerisi.Elements("lines").Elements("line").Count - 1 Then
                Dim key8 As XLCellRange = sheet.MergedCells.Add(satir + ie + 8, 2, 1, 2)
                sheet(satir + ie + 8, 1).Style = s3
                sheet(satir + ie + 8, 2).Style = s9
                sheet(satir + ie + 8, 3).Style = s10
                sheet(satir + ie + 8, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(5).Value 'total
            End If
        Next
        sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(30).Value
        sheet(satir + 1, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(12).Value
        sheet(satir + 2, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(11).Value
        ' The currency fields come from the Monthly section and are the same on every sheet of the
        ' report.
        sheet(satir + 1, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyCode").Value
        sheet(satir + 2, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyName").Value & " " & hesapVerisi.Elements("Monthly").Elements("ConvertName").Value & " " & hesapVerisi.Elements("Monthly").Elements("Monthly").Value
        sheet(satir + 5, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(16).Value
        ' Here accounts are taken from hesapVerisi, while the per-account sheets below are driven
        ' by xmlParameter.
        For lineIdx = 0 To hesapVerisi.Elements("lines").Elements("line").Count - 1
            ' Months 1 to 12 and days 1 to 31 are used directly as element positions, so element 0
            ' of each row and column list is skipped. Each line needs row elements up to index 12,
            ' and each row needs column elements up to index 31. ElementAtOrDefault gives Nothing
            ' past the end, and calling Elements on Nothing throws outside any Try.
            For mnth = 1 To 12
                For dy = 1 To 31
                    ' The number of name elements sets the entry count for the day, and values are
                    ' then read at the same positions. If a day has fewer value elements than
                    ' names, reading the missing value throws inside the Try below.
                    girisSayisi = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(lineIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").Count
                    If girisSayisi = 0 Then
                    Else
                        Try
                            For idx = 0 To girisSayisi - 1
                                ' Every dot is removed before CDec converts the text, so "1.250"
                                ' becomes 1250 and "12.5" becomes 125.
                                sumCol = sumCol + CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(lineIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(idx).Value, ".", ""))
                            Next
                            sumRow = sumRow + sumCol
                            sumCol = 0
                        Catch ex As Exception
                            sumCol = 0
                            MsgBox(ex.Message)
                        End Try
                    End If
                Next
                ' The month's sum is added only after all 31 day positions, so sumPeriod ends as
                ' the account's sum over the whole year.
                sumPeriod = sumPeriod + sumRow
                sumRow = 0
            Next
            ' satir goes up by one per line, so line i's yearly total lands in row 8 + i, beside
            ' its name written at satir + ie + 7 with satir = 1.
            sheet(satir + 7, 2).Value = sumPeriod
            sumall = sumall + sumPeriod
            sumPeriod = 0
            satir = satir + 1
        Next
        ' After the loop, satir is 1 plus the number of lines, so the grand total lands in the row
        ' the loop styled and labelled as the total row. For example, with 3 lines, the names and
        ' totals fill rows 8 to 10 and the grand total fills row 11.
        sheet(satir + 7, 2).Value = sumall
        Call pgsBarCustom(15)

        ' The account list is taken from xmlParameter, but the data for account sheetIdx is read
        ' from hesapVerisi at the same index. The two line lists must therefore be in the same order
        ' and have the same length.
        For sheetIdx = 0 To xmlParameter.Elements("lines").Elements("line").Count - 1
            ' Progress runs from 15 toward 95 over all accounts, in fifths per account. For
            ' example, with 4 accounts, sheetIdx 2 and step 1, the value is 15 + 20 * (2 + 1/5) =
            ' 59.
            Call pgsBarCustom(CInt(15 + 80 / xmlParameter.Elements("lines").Elements("line").Count * (sheetIdx + 1 / 5)))
            ' This is the first sheet of each account: the day-by-month grid. Its name is the
            ' xmlParameter account name, an underscore and text 3, and the account name shown
            ' inside the sheet comes from hesapVerisi at the same index.
            book.Sheets.Add(xmlParameter.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value.ToString & "_" & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(3).Value)
            ' All running sums except sumall are zeroed here, so the totals on this sheet cover
            ' only the current account.
            satir = 1
            girisSayisi = 0
            sumCol = 0
            sumRow = 0
            sumPeriod = 0
            sheet = book.Sheets(book.Sheets.Count - 1)
            sheet.PrintSettings.ScalingFactor = 80
            sheet.PrintSettings.MarginTop = 0.576923
            sheet.PrintSettings.MarginBottom = 0.576923
            sheet.PrintSettings.MarginLeft = 0
            sheet.PrintSettings.MarginRight = 0

            sheet.Columns(0).Width = 1100
            sheet.Columns(1).Width = 825
            sheet.Columns(2).Width = 825
            sheet.Columns(3).Width = 825
            sheet.Columns(4).Width = 825
            sheet.Columns(5).Width = 825
            sheet.Columns(6).Width = 825
            sheet.Columns(7).Width = 825
            sheet.Columns(8).Width = 825
            sheet.Columns(9).Width = 825
            sheet.Columns(10).Width = 825
            sheet.Columns(11).Width = 825
            sheet.Columns(12).Width = 825
            sheet.Columns(13).Width = 825

            Dim key1x As XLCellRange = sheet.MergedCells.Add(satir, 1, 1, 10)
            Dim key1bx As XLCellRange = sheet.MergedCells.Add(satir, 11, 4, 3)
            Dim key2x As XLCellRange = sheet.MergedCells.Add(satir + 1, 1, 1, 3)
            Dim key3x As XLCellRange = sheet.MergedCells.Add(satir + 2, 1, 1, 3)
            ' key4x to key7x add a third header row, which holds the account name beside text 16.
            Dim key4x As XLCellRange = sheet.MergedCells.Add(satir + 3, 1, 1, 3)
            Dim key5x As XLCellRange = sheet.MergedCells.Add(satir + 1, 4, 1, 7)
            Dim key6x As XLCellRange = sheet.MergedCells.Add(satir + 2, 4, 1, 7)
            Dim key7x As XLCellRange = sheet.MergedCells.Add(satir + 3, 4, 1, 7)

            ' key6d joins the day heading over rows 6 and 7 of column 1. key7d spans columns 2 to
            ' 13 with the month heading in row 6 only, leaving row 7 free for the month numbers.
            Dim key6d As XLCellRange = sheet.MergedCells.Add(satir + 5, 1, 2, 1)
            Dim key7d As XLCellRange = sheet.MergedCells.Add(satir + 5, 2, 1, 12)

            ' key6l and key7l join the yearly total label (columns 1 to 3) and its value (columns
            ' 4 and 5) in row satir + 41. key7t joins the footer row satir + 43 across 13 columns.
            Dim key6l As XLCellRange = sheet.MergedCells.Add(satir + 41, 1, 1, 3)
            Dim key7l As XLCellRange = sheet.MergedCells.Add(satir + 41, 4, 1, 2)
            Dim key7t As XLCellRange = sheet.MergedCells.Add(satir + 43, 1, 1, 13)
            sheet(satir, 1).Style = s2
            sheet(satir + 1, 1).Style = s1
            sheet(satir + 2, 1).Style = s1
            sheet(satir + 3, 1).Style = s1
            sheet(satir + 5, 1).Style = s7
            sheet(satir + 6, 1).Style = s8
            sheet(satir + 5, 2).Style = s9
            sheet(satir + 5, 2).Style = s9
            sheet(satir + 5, 13).Style = s10
            sheet(satir, 11).Value = imgHead

            ' Columns 3 to 12 take the middle style between s9 at column 2 and s10 at column 13,
            ' so the merged month heading shows one continuous border.
            For ie = 3 To 12
                sheet(satir + 5, ie).Style = s11
            Next
            ' Row satir + 6 holds the month numbers 1 to 12 in columns 2 to 13, so month mnth is
            ' in column mnth + 1.
            For ie = 2 To 13
                sheet(satir + 6, ie).Style = s3
                sheet(satir + 6, ie).Value = ie - 1
            Next
            For ie = 7 To 37
                For col = 1 To 13
                    sheet(satir + ie, col).Style = s3
                    ' Days 1 to 31 are written to rows satir + 7 to satir + 37, so day dy is in
                    ' row satir + 6 + dy, as used when the daily sums are written.
                    If col = 1 Then sheet(satir + ie, col).Value = ie - 6
                Next
            Next
            ' Row satir + 39 is boxed across columns 1 to 13 for the monthly totals, with text 3
            ' as its label in column 1.
            For ie = 1 To 13
                sheet(satir + 39, ie).Style = s3
            Next
            sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(31).Value
            sheet(satir + 1, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(12).Value
            sheet(satir + 2, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(11).Value
            sheet(satir + 1, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyCode").Value
            sheet(satir + 2, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyName").Value & " " & hesapVerisi.Elements("Monthly").Elements("ConvertName").Value & " " & hesapVerisi.Elements("Monthly").Elements("Monthly").Value
            sheet(satir + 3, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(16).Value
            sheet(satir + 5, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(19).Value 'columnheader
            sheet(satir + 5, 2).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(20).Value 'column header
            sheet(satir + 39, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(3).Value
            sheet(satir + 41, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(4).Value & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(5).Value & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(21).Value
            sheet(satir + 3, 4).Value = hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
            ' The footer joins text 17, the period field shown twice, and text 18.
            sheet(satir + 43, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(17).Value & ": " & txtPeriod.Text & " " & txtPeriod.Text & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(18).Value
            For mnth = 1 To 12
                For dy = 1 To 31
                    girisSayisi = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").Count
                    If girisSayisi = 0 Then
                    Else
                        Try
                            For idx = 0 To girisSayisi - 1
                                sumCol = sumCol + CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(idx).Value, ".", ""))
                            Next
                            ' A day with no entries is left blank rather than set to 0. For
                            ' example, day 15 of month 3 goes to row 1 + 6 + 15 = 22, column 4.
                            sheet(satir + 6 + dy, mnth + 1).Value = sumCol
                            sumRow = sumRow + sumCol
                            sumCol = 0
                        Catch ex As Exception
                            sumCol = 0
                            MsgBox(ex.Message)
                        End Try
                    End If
                Next
                ' Positions 0 to 11 of the shared arrays receive month numbers 1 to 12 and their
                ' totals. The chart sheet of the same account copies these arrays, and the next
                ' account overwrites them.
                monthIndex(mnth - 1) = mnth
                monthTotal(mnth - 1) = sumRow
                ' Monthly totals go in row satir + 39, below the day rows, in the same column as
                ' that month.
                sheet(satir + 39, mnth + 1).Value = sumRow
                sumPeriod = sumPeriod + sumRow
                sumRow = 0
            Next
            ' The yearly total for this account goes in the merged cell next to the label in row
            ' satir + 41.
            sheet(satir + 41, 4).Value = sumPeriod

            ' Same progress formula, at two fifths of this account's share.
            Call pgsBarCustom(CInt(15 + 80 / xmlParameter.Elements("lines").Elements("line").Count * (sheetIdx + 2 / 5)))
            ' This is the second sheet per account: each day with entries appears as its own block
            ' of rows. Its name is the account name and text 1.
            book.Sheets.Add(xmlParameter.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value.ToString & "_" & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(1).Value)
            sumCol = 0
            sheet = book.Sheets(book.Sheets.Count - 1)
            sheet.PrintSettings.ScalingFactor = 80
            sheet.PrintSettings.MarginTop = 0.576923
            sheet.PrintSettings.MarginBottom = 0.576923
            sheet.PrintSettings.MarginLeft = 0
            sheet.PrintSettings.MarginRight = 0
            ' Only the title row is merged, across columns 1 to 5. The entry blocks below use
            ' columns 1 to 3.
            Dim keyTitle As XLCellRange = sheet.MergedCells.Add(1, 1, 1, 5)
            sheet(1, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(1).Value & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(7).Value
            sheet(1, 1).Style = s5
            sheet.Columns(1).Width = 1302
            sheet.Columns(2).Width = 990
            sheet.Columns(3).Width = 1210
            ' satir is the next free row. It starts below the title and grows by the size of each
            ' day block.
            satir = 3
            For mnth = 1 To 12
                For dy = 1 To 31
                    girisSayisi = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").Count
                    If girisSayisi = 0 Then
                    Else
                        ' The block's heading row has three coloured cells labelled with texts 8,
                        ' 9 and 10, above the date-label, name and amount columns of the entry
                        ' rows.
                        sheet(satir, 1).Style = s15
                        sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(8).Value
                        sheet(satir, 2).Style = s12
                        sheet(satir, 2).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(9).Value
                        sheet(satir, 3).Style = s16
                        sheet(satir, 3).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(10).Value
                        satir = satir + 1
                        For idx = 0 To girisSayisi - 1
                            Try
                                ' Case 0 is tested first, so a day with one entry gets the
                                ' first-row styles. The last-row look then comes only from the
                                ' total row that follows.
                                Select Case idx
                                    Case 0
                                        sheet(satir, 1).Style = s14
                                        sheet(satir, 2).Style = s17w
                                        sheet(satir, 3).Style = s17o
                                    Case girisSayisi - 1
                                        sheet(satir, 1).Style = s17h
                                        sheet(satir, 2).Style = s17v
                                        sheet(satir, 3).Style = s17q
                                    Case Else
                                        sheet(satir, 1).Style = s18
                                        sheet(satir, 2).Style = s13
                                        sheet(satir, 3).Style = s19
                                End Select
                                ' The date label is day, month and account name joined by dots.
                                ' For example, day 5 of month 3 for an account named A gives
                                ' "5.3.A".
                                sheet(satir, 1).Value = dy & "." & mnth & "." & hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
                                sheet(satir, 2).Value = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").ElementAtOrDefault(idx).Value
                                sheet(satir, 3).Value = CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(idx).Value, ".", ""))
                                sumCol = sumCol + CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(idx).Value, ".", ""))
                                satir = satir + 1
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                        Next
                        ' The total row joins columns 1 and 2 for a label built from texts 2 and
                        ' 5, and puts the day's sum in column 3.
                        Dim keyTotal As XLCellRange = sheet.MergedCells.Add(satir, 1, 1, 2)
                        sheet(satir, 1).Style = s17h
                        sheet(satir, 2).Style = s17v
                        sheet(satir, 3).Style = s17q
                        sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(2).Value & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(5).Value
                        sheet(satir, 3).Value = sumCol
                        satir = satir + 1
                        sumCol = 0
                        ' The two increments leave one empty row between blocks. For example, a
                        ' day with 2 entries starting at row 3 uses row 3 for the heading, rows 4
                        ' and 5 for the entries and row 6 for the total, so the next block starts
                        ' at row 8.
                        satir = satir + 1
                    End If
                Next
            Next

            Call pgsBarCustom(CInt(15 + 80 / xmlParameter.Elements("lines").Elements("line").Count * (sheetIdx + 3 / 5)))
            ' This is the third sheet per account: one row per group, filled from amounts grouped
            ' by GetGroupLimit. Its name is the account name and text 6.
            book.Sheets.Add(xmlParameter.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value.ToString & "_" & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(6).Value)
            satir = 1
            ' Fresh grids are made for each account, so no group rows carry over. Rows.Count
            ' starts at 2 so that row 1 exists to be read even for a group with no entries. With
            ' Cols.Fixed = 0, column 0 is a data column for the amount, and columns 1 and 2 hold
            ' the date label and the name.
            For gi = 1 To 14
                Try
                    grids(gi) = New C1FlexGrid
                    grids(gi).Clear()
                    grids(gi).Rows.Count = 2
                    grids(gi).Cols.Fixed = 0
                    grids(gi).Cols.Count = 3
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            Next
            sheet = book.Sheets(book.Sheets.Count - 1)
            sheet.PrintSettings.ScalingFactor = 80
            sheet.PrintSettings.MarginTop = 0.576923
            sheet.PrintSettings.MarginBottom = 0.576923
            sheet.PrintSettings.MarginLeft = 0
            sheet.PrintSettings.MarginRight = 0

            sheet.Columns(0).Width = 1100
            sheet.Columns(1).Width = 880
            sheet.Columns(2).Width = 880
            sheet.Columns(3).Width = 880
            sheet.Columns(4).Width = 1155
            sheet.Columns(5).Width = 825
            sheet.Columns(6).Width = 825
            sheet.Columns(7).Width = 770
            sheet.Columns(8).Width = 770
            sheet.Columns(9).Width = 550
            sheet.Columns(10).Width = 715
            sheet.Columns(11).Width = 825
            sheet.Columns(12).Width = 825
            sheet.Columns(13).Width = 825
            Dim key1r As XLCellRange = sheet.MergedCells.Add(satir, 1, 1, 10)
            Dim key1br As XLCellRange = sheet.MergedCells.Add(satir, 11, 4, 3)
            Dim key2r As XLCellRange = sheet.MergedCells.Add(satir + 1, 1, 1, 3)
            Dim key3r As XLCellRange = sheet.MergedCells.Add(satir + 2, 1, 1, 3)
            Dim key4r As XLCellRange = sheet.MergedCells.Add(satir + 3, 1, 1, 3)
            Dim key5r As XLCellRange = sheet.MergedCells.Add(satir + 1, 4, 1, 7)
            Dim key6r As XLCellRange = sheet.MergedCells.Add(satir + 2, 4, 1, 7)
            Dim key7r As XLCellRange = sheet.MergedCells.Add(satir + 3, 4, 1, 7)
            ' key8r and key9r join the two heading rows over columns 1 and 2 and over column 3.
            ' key10r joins columns 4 and 5 in the top heading row, with texts 8 and 9 under it in
            ' row 7.
            Dim key8r As XLCellRange = sheet.MergedCells.Add(satir + 5, 1, 2, 2)
            Dim key9r As XLCellRange = sheet.MergedCells.Add(satir + 5, 3, 2, 1)
            Dim key10r As XLCellRange = sheet.MergedCells.Add(satir + 5, 4, 1, 2)
            sheet(satir, 11).Value = imgHead
            sheet(satir, 1).Style = s2
            sheet(satir + 1, 1).Style = s1
            sheet(satir + 2, 1).Style = s1
            sheet(satir + 3, 1).Style = s1
            sheet(satir + 5, 1).Style = s7
            sheet(satir + 6, 1).Style = s8
            sheet(satir + 5, 2).Style = s7
            sheet(satir + 6, 2).Style = s8
            sheet(satir + 5, 3).Style = s7
            sheet(satir + 6, 3).Style = s8
            sheet(satir + 5, 4).Style = s9
            sheet(satir + 5, 5).Style = s10
            sheet(satir + 6, 4).Style = s7
            sheet(satir + 6, 5).Style = s8
            sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(33).Value
            sheet(satir + 1, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(12).Value
            sheet(satir + 2, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(11).Value
            sheet(satir + 1, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyCode").Value
            sheet(satir + 2, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyName").Value & " " & hesapVerisi.Elements("Monthly").Elements("ConvertName").Value & " " & hesapVerisi.Elements("Monthly").Elements("Monthly").Value
            sheet(satir + 3, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(16).Value
            sheet(satir + 3, 4).Value = hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
            sheet(satir + 5, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(23).Value
            sheet(satir + 5, 3).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(24).Value
            sheet(satir + 5, 4).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(26).Value
            sheet(satir + 6, 4).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(8).Value
            sheet(satir + 6, 5).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(9).Value
            ' Rows satir + 7 to satir + 20 are boxed for the 14 groups, with columns 1 and 2
            ' merged for the group label.
            For ie = 1 To 14
                Dim keyRow As XLCellRange = sheet.MergedCells.Add(satir + 6 + ie, 1, 1, 2)
                sheet(satir + 6 + ie, 1).Style = s3
                sheet(satir + 6 + ie, 2).Style = s3
                sheet(satir + 6 + ie, 3).Style = s3
                sheet(satir + 6 + ie, 4).Style = s3
                sheet(satir + 6 + ie, 5).Style = s3
            Next
            For mnth = 1 To 12
                For dy = 1 To 31
                    girisSayisi = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").Count
                    If girisSayisi = 0 Then
                    Else
                        ' A day with a single entry adds the same row (amount, date label, name)
                        ' to all 14 grids, without consulting GetGroupLimit.
                        If girisSayisi = 1 Then
                            For gi = 1 To 14
                                grids(gi).Rows.Count = grids(gi).Rows.Count + 1
                                grids(gi)(grids(gi).Rows.Count - 1, 0) = CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(0).Value, ".", ""))
                                grids(gi)(grids(gi).Rows.Count - 1, 1) = dy & "." & mnth & "." & hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
                                grids(gi)(grids(gi).Rows.Count - 1, 2) = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").ElementAtOrDefault(0).Value
                            Next
                        Else
                            ' For each group, a window opens at each entry in turn (dataIdx). From
                            ' the window's start, values are added to acNumber while grpmcr gains
                            ' the count of the following entry. The window closes when grpmcr
                            ' passes GetGroupLimit(gi), or at the last entry, where grpmcr is
                            ' forced past it. Closing appends the sum with the start entry's name.
                            ' A day with n entries therefore adds n rows to each grid.
                            For gi = 1 To 14
                                acNumber(gi) = 0
                                grpmcr(gi) = 0
                                dataIdx = 0
                                For idx = 0 To girisSayisi - 1
                                    ' Worked example with values 10, 20 and 30, a count of 1 on
                                    ' the second and third entries, and a limit of 2: the start at
                                    ' 0 reaches grpmcr 1, then 2, then the last entry forces 2 + 1
                                    ' = 3 and appends 60. The start at 1 appends 50, and the start
                                    ' at 2 appends 30. Had the second count been 5, the start at 0
                                    ' would close at once with 10.
                                    If idx < girisSayisi - 1 Then
                                        incr = CInt(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("count").ElementAtOrDefault(idx + 1).Value)
                                    Else
                                        grpmcr(gi) = GetGroupLimit(gi)
                                        incr = 1
                                    End If
                                    ' Values are parsed as elsewhere, with dots removed. The count
                                    ' elements are converted by CInt outside any Try, so a count
                                    ' that cannot convert ends the export with an exception.
                                    acNumber(gi) = acNumber(gi) + CDec(Replace(hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("value").ElementAtOrDefault(idx).Value, ".", ""))
                                    grpmcr(gi) = grpmcr(gi) + incr
                                    If grpmcr(gi) > GetGroupLimit(gi) Then
                                        grids(gi).Rows.Count = grids(gi).Rows.Count + 1
                                        grids(gi)(grids(gi).Rows.Count - 1, 0) = acNumber(gi)
                                        grids(gi)(grids(gi).Rows.Count - 1, 1) = dy & "." & mnth & "." & hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
                                        grids(gi)(grids(gi).Rows.Count - 1, 2) = hesapVerisi.Elements("rows").Elements("line").ElementAtOrDefault(sheetIdx).Elements("row").ElementAtOrDefault(mnth).Elements("column").ElementAtOrDefault(dy).Elements("name").ElementAtOrDefault(dataIdx).Value
                                        grpmcr(gi) = 0
                                        acNumber(gi) = 0
                                        ' idx is set back to the window's start before dataIdx
                                        ' advances, so the For's own step lands on the next start,
                                        ' dataIdx + 1. When that passes the last entry, the loop
                                        ' ends.
                                        idx = dataIdx
                                        dataIdx = dataIdx + 1
                                    End If
                                Next
                            Next
                        End If
                    End If
                Next
            Next
            ' Each grid is sorted by its amount column in descending order, using the Sort setting
            ' just given to column 0.
            For gi = 1 To 14
                grids(gi).Cols(0).Sort = SortFlags.Descending
                grids(gi).Sort(SortFlags.UseColSort, 0)
            Next
            ' Sheet rows 8 to 21 hold groups 1 to 14 (row minus 7). These are the rows styled
            ' above at satir + 6 + ie with satir = 1. The amount goes in column 3, the date label
            ' in column 4 and the name in column 5.
            For gi = 8 To 21
                ' Row gi holds group gi - 7: a label made of the group's GetGroupLimit value and
                ' text 25, followed by the first row of that group's grid after the sort.
                sheet(gi, 1).Value = GetGroupLimit(gi - 7) & ": " & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(25).Value
                sheet(gi, 3).Value = grids(gi - 7)(1, 0)
                sheet(gi, 4).Value = grids(gi - 7)(1, 1)
                sheet(gi, 5).Value = grids(gi - 7)(1, 2)
            Next

            ' This is the fourth sheet per account: a chart of monthly totals. Its name is the
            ' account name and text 28.
            Call pgsBarCustom(CInt(15 + 80 / xmlParameter.Elements("lines").Elements("line").Count * (sheetIdx + 4 / 5)))
            book.Sheets.Add(xmlParameter.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value.ToString & "_" & xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(28).Value)
            satir = 1
            girisSayisi = 0
            sumCol = 0
            sumRow = 0
            sumPeriod = 0
            sheet = book.Sheets(book.Sheets.Count - 1)
            sheet.PrintSettings.ScalingFactor = 80
            sheet.PrintSettings.MarginTop = 0.576923
            sheet.PrintSettings.MarginBottom = 0.576923
            sheet.PrintSettings.MarginLeft = 0
            sheet.PrintSettings.MarginRight = 0

            sheet.Columns(0).Width = 1100
            sheet.Columns(1).Width = 825
            sheet.Columns(2).Width = 825
            sheet.Columns(3).Width = 825
            sheet.Columns(4).Width = 825
            sheet.Columns(5).Width = 825
            sheet.Columns(6).Width = 825
            sheet.Columns(7).Width = 825
            sheet.Columns(8).Width = 825
            sheet.Columns(9).Width = 825
            sheet.Columns(10).Width = 825
            sheet.Columns(11).Width = 825
            sheet.Columns(12).Width = 825
            sheet.Columns(13).Width = 825
            Dim key1c As XLCellRange = sheet.MergedCells.Add(satir, 1, 1, 10)
            Dim key1bc As XLCellRange = sheet.MergedCells.Add(satir, 11, 4, 3)
            Dim key2c As XLCellRange = sheet.MergedCells.Add(satir + 1, 1, 1, 3)
            Dim key3c As XLCellRange = sheet.MergedCells.Add(satir + 2, 1, 1, 3)
            Dim key4c As XLCellRange = sheet.MergedCells.Add(satir + 3, 1, 1, 3)
            Dim key5c As XLCellRange = sheet.MergedCells.Add(satir + 1, 4, 1, 7)
            Dim key6c As XLCellRange = sheet.MergedCells.Add(satir + 2, 4, 1, 7)
            Dim key7c As XLCellRange = sheet.MergedCells.Add(satir + 3, 4, 1, 7)
            ' key8c joins 31 rows by 13 columns from row 6. This is the block the chart picture is
            ' placed into.
            Dim key8c As XLCellRange = sheet.MergedCells.Add(satir + 5, 1, 31, 13)
            sheet(satir, 1).Style = s2
            sheet(satir + 1, 1).Style = s1
            sheet(satir + 2, 1).Style = s1
            sheet(satir + 3, 1).Style = s1
            sheet(satir, 11).Value = imgHead
            sheet(satir, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(34).Value
            sheet(satir + 1, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(12).Value
            sheet(satir + 2, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(11).Value
            sheet(satir + 1, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyCode").Value
            sheet(satir + 2, 4).Value = hesapVerisi.Elements("Monthly").Elements("CurrencyName").Value & " " & hesapVerisi.Elements("Monthly").Elements("ConvertName").Value & " " & hesapVerisi.Elements("Monthly").Elements("Monthly").Value
            sheet(satir + 3, 1).Value = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(16).Value
            sheet(satir + 3, 4).Value = hesapVerisi.Elements("lines").Elements("line").ElementAtOrDefault(sheetIdx).Value
            ' The series list is cleared before the shared series is re-added, so the chart never
            ' holds more than this one series.
            chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList.Clear()
            With series
                ' X gets the month numbers and Y the monthly totals, both left by this account's
                ' grid sheet.
                .X.CopyDataIn(monthIndex)
                .Y.CopyDataIn(monthTotal)
                .FillStyle.GradientStyle = CType(5, GradientStyleEnum)
                .FillStyle.FillType = CType(1, FillTypeEnum)
                .FillStyle.Color1 = colorChart.Color2
                .FillStyle.Color2 = colorChart.Color1
            End With
            chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList.Add(series)
            ' The two radio buttons are checked on their own. If neither is set, the chart type
            ' stays as the previous pass or the chart's default left it.
            If rbChartBar.Checked Then
                chart.ChartGroups.ChartGroupsCollection(0).ChartType = Chart2DTypeEnum.Bar
                chart.ChartGroups.ChartGroupsCollection(0).Use3D = True
                chart.ChartArea.PlotArea.View3D.Depth = 4
                chart.ChartArea.PlotArea.View3D.Elevation = 45
                chart.ChartArea.PlotArea.View3D.Rotation = 45
            End If
            If rbChartLine.Checked Then
                chart.ChartGroups.ChartGroupsCollection(0).ChartType = Chart2DTypeEnum.XYPlot
                chart.ChartGroups.ChartGroupsCollection(0).Use3D = False
                ' SeriesList(0) is the series just added, so the line look set here applies to
                ' that same shared object on later passes too.
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).LineStyle.Pattern = LinePatternEnum.Solid
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).LineStyle.Thickness = 2
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).LineStyle.Color = colorChart.Color2
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).SymbolStyle.Shape = CType(4, SymbolShapeEnum)
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).SymbolStyle.Color = colorChart.Color2
                chart.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).SymbolStyle.Size = 7
            End If
            chart.ChartArea.AxisX.Text = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(20).Value
            chart.ChartArea.AxisY.Text = xmlLang.Elements("header").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("data").ElementAtOrDefault(10).Value
            ' The fixed range 0.5 to 12.5, with a major unit of 1, puts months 1 to 12 on whole
            ' units with half a unit of space at each end.
            chart.ChartArea.AxisX.Min = 0.5
            chart.ChartArea.AxisX.Max = 12.5
            chart.ChartArea.AxisX.AutoMax = False
            chart.ChartArea.AxisX.AutoMin = False
            chart.ChartArea.AxisX.AutoMajor = False
            chart.ChartArea.AxisX.UnitMajor = 1
            chart.ChartArea.AxisX.UnitMinor = 0.5
            chart.ChartArea.AxisY.GridMajor.Color = Color.BlueViolet
            chart.ChartArea.AxisY.GridMajor.Pattern = LinePatternEnum.Dash
            chart.ChartArea.AxisY.GridMajor.Visible = True
            ' The Y axis scales itself to each account's monthly totals, so charts of different
            ' accounts can have different scales.
            chart.ChartArea.AxisY.AutoMax = True
            chart.ChartArea.AxisY.AutoMin = True
            chart.ChartArea.AxisY.AutoMajor = True
            chart.ChartArea.AxisY.AutoMinor = True
            chart.ChartArea.AxisY.AutoOrigin = True
            chart.BackColor = Color.White
            chart.Legend.Visible = False
            chart.ChartArea.Margins.SetMargins(0, 0, 0, 0)
            ' The chart renders at 750 by 600 pixels into a JPEG in memory. The image read back is
            ' placed as a picture shape sized 10725 by 7877 in the merged block at row 6.
            chart.Size = New Size(750, 600)
            ms = New System.IO.MemoryStream
            chart.SaveImage(ms, ImageFormat.Jpeg)
            ' ms is left open, as Image.FromStream needs its stream to stay open while the image
            ' is in use.
            imgMk = Image.FromStream(ms)
            imgChart = New XLPictureShape(imgMk, 7, 1, 10725, 7877)
            sheet(satir + 5, 1).Value = imgChart
            ' With the share at a full five fifths, progress reaches 15 + 80 = 95 after the last
            ' account.
            Call pgsBarCustom(CInt(15 + 80 / xmlParameter.Elements("lines").Elements("line").Count * (sheetIdx + 5 / 5)))
        Next

        Call pgsBarCustom(95)
        ' The format follows the radio buttons: .xls uses the Biff8 format and .xlsx the OpenXml
        ' format.
        If rbXls.Checked Then
            Try
                ' The file path is the folder in txtFolder.Tag, a backslash, the value in column 0
                ' of the selected gridReport row, and the extension. An existing file of that name
                ' is passed straight to Save.
                book.Save(txtFolder.Tag & "\" & gridReport(gridReport.Selection.r1, 0) & ".xls", FileFormat.Biff8)
            Catch ex As Exception
                ' On a failed save, message 2 is shown, clearreference(True) is called, progress
                ' is set back to 0 and threadExport is aborted, and the later steps are skipped.
                MsgBox(xmlLang.Elements("message").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("msg").ElementAtOrDefault(2).Value)
                Call clearreference(True)
                Call pgsBarCustom(0)
                threadExport.Abort()
                Exit Sub
            End Try
        End If
        If rbXlsx.Checked Then
            Try
                book.Save(txtFolder.Tag & "\" & gridReport(gridReport.Selection.r1, 0) & ".xlsx", FileFormat.OpenXml)
            Catch ex As Exception
                MsgBox(xmlLang.Elements("message").Elements(LCase(xmlLang.Elements("setting").Elements("language").Value.ToString)).Elements("msg").ElementAtOrDefault(2).Value)
                Call clearreference(True)
                Call pgsBarCustom(0)
                threadExport.Abort()
                Exit Sub
            End Try
        End If
        ' The saved file is opened by path through Process.Start, and any error from that call is
        ' ignored.
        If chkOpenFile.Checked Then
            Try
                If rbXls.Checked Then
                    Process.Start(txtFolder.Tag & "\" & gridReport(gridReport.Selection.r1, 0) & ".xls")
                End If
                If rbXlsx.Checked Then
                    Process.Start(txtFolder.Tag & "\" & gridReport(gridReport.Selection.r1, 0) & ".xlsx")
                End If
            Catch ex As Exception
            End Try
        End If
        ' Progress ends at 100, and controls are re-enabled before threadExport is aborted.
        Call pgsBarCustom(100)
        Call EnableControls(True)
        Call ShowWaiting(False)
        threadExport.Abort()
    End Sub

End Class
