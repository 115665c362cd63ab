' Stand-in for ComponentOne's C1.C1Excel: a workbook of sheets, cells, styles, merged ranges and
' pictures kept in memory; Save hands it on to NPOI, which writes a real .xls (Biff8) or .xlsx
' (OpenXml). Sizes are in twips, as in the program.

Namespace C1.C1Excel

    Public Enum FileFormat
        [Default] = 0
        Biff8 = 1
        OpenXml = 2
    End Enum

    Public Enum XLAlignHorzEnum
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum XLAlignVertEnum
        Top = 0
        Center = 1
        Bottom = 2
        Undefined = 3
    End Enum

    Public Enum XLLineStyleEnum
        None = 0
        Thin = 1
        Medium = 2
        Dashed = 3
        Dotted = 4
        Thick = 5
    End Enum

    Public Class XLStyle
        Public Property Font As Font
        Public Property AlignHorz As XLAlignHorzEnum
        Public Property AlignVert As XLAlignVertEnum = XLAlignVertEnum.Undefined
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColorTop As Color = Color.Black
        Public Property BorderColorBottom As Color = Color.Black
        Public Property BorderColorLeft As Color = Color.Black
        Public Property BorderColorRight As Color = Color.Black
        Public Property BorderTop As XLLineStyleEnum
        Public Property BorderBottom As XLLineStyleEnum
        Public Property BorderLeft As XLLineStyleEnum
        Public Property BorderRight As XLLineStyleEnum
        Public Property WordWrap As Boolean

        Public Sub New(ByVal book As C1XLBook)
        End Sub
    End Class

    Public Class XLPictureShape
        Public ReadOnly Property Image As Image
        ' Offset inside the cell it is put in, and size, all in twips.
        Public ReadOnly Property Left As Integer
        Public ReadOnly Property Top As Integer
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property Height As Integer

        Public Sub New(ByVal img As Image, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            Image = img
            Left = x
            Top = y
            Me.Width = width
            Me.Height = height
        End Sub
    End Class

    Public Class XLCell
        Public Property Value As Object
        Public Property Style As XLStyle
    End Class

    Public Class XLCellRange
        Public ReadOnly Property RowFrom As Integer
        Public ReadOnly Property ColumnFrom As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal rowCount As Integer, ByVal colCount As Integer)
            RowFrom = row
            ColumnFrom = col
            Me.RowCount = rowCount
            ColumnCount = colCount
        End Sub
    End Class

    Public Class XLCellRangeCollection
        Inherits List(Of XLCellRange)

        Public Overloads Function Add(ByVal row As Integer, ByVal col As Integer, ByVal rowCount As Integer, ByVal colCount As Integer) As XLCellRange
            Dim r As New XLCellRange(row, col, rowCount, colCount)
            Add(r)
            Return r
        End Function
    End Class

    Public Class XLColumn
        ' In twips; -1 keeps the default width.
        Public Property Width As Integer = -1
    End Class

    Public Class XLColumnCollection
        Friend ReadOnly List As New Dictionary(Of Integer, XLColumn)

        Default Public ReadOnly Property Item(ByVal index As Integer) As XLColumn
            Get
                If Not List.ContainsKey(index) Then List(index) = New XLColumn
                Return List(index)
            End Get
        End Property
    End Class

    Public Class XLPrintSettings
        Public Property ScalingFactor As Integer = 100
        ' Margins in inches.
        Public Property MarginTop As Double = 1
        Public Property MarginBottom As Double = 1
        Public Property MarginLeft As Double = 0.75
        Public Property MarginRight As Double = 0.75
    End Class

    Public Class XLSheet
        Public Property Name As String
        Public ReadOnly Property PrintSettings As New XLPrintSettings
        Public ReadOnly Property Columns As New XLColumnCollection
        Public ReadOnly Property MergedCells As New XLCellRangeCollection
        Friend ReadOnly Cells As New SortedDictionary(Of Long, XLCell)

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal col As Integer) As XLCell
            Get
                Dim key As Long = CLng(row) << 16 Or col
                If Not Cells.ContainsKey(key) Then Cells(key) = New XLCell
                Return Cells(key)
            End Get
        End Property
    End Class

    Public Class XLSheetCollection
        Friend ReadOnly List As New List(Of XLSheet)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XLSheet
            Get
                Return List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As XLSheet
            Get
                Return List.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function Add(ByVal name As String) As XLSheet
            Dim s As New XLSheet With {.Name = name}
            List.Add(s)
            Return s
        End Function

        Public Sub Remove(ByVal name As String)
            List.Remove(Item(name))
        End Sub
    End Class

    Public Class C1XLBook
        Public ReadOnly Property Sheets As New XLSheetCollection

        Public Sub New()
            Clear()
        End Sub

        ''' <summary>Empties the book, leaving one empty sheet.</summary>
        Public Sub Clear()
            Sheets.List.Clear()
            Sheets.Add("Sheet1")
        End Sub

        Public Sub Save(ByVal fileName As String, ByVal format As FileFormat)
            Dim wb As IWorkbook
            ' Any format other than OpenXml, Default included, is written as Biff8 here whatever
            ' the file name's extension, whereas C1Excel reads Default as "choose the format from
            ' the extension".
            If format = FileFormat.OpenXml Then
                wb = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
            End If
            Dim styles As New Dictionary(Of XLStyle, ICellStyle)
            For Each s As XLSheet In Sheets.List
                Dim sh As ISheet = wb.CreateSheet(s.Name)
                For Each c In s.Columns.List
                    If c.Value.Width >= 0 Then sh.SetColumnWidth(c.Key, CInt(c.Value.Width / 15.0 / 7.0 * 256))
                Next
                sh.PrintSetup.Scale = CShort(s.PrintSettings.ScalingFactor)
                sh.SetMargin(MarginType.TopMargin, s.PrintSettings.MarginTop)
                sh.SetMargin(MarginType.BottomMargin, s.PrintSettings.MarginBottom)
                sh.SetMargin(MarginType.LeftMargin, s.PrintSettings.MarginLeft)
                sh.SetMargin(MarginType.RightMargin, s.PrintSettings.MarginRight)
                For Each m As XLCellRange In s.MergedCells
                    sh.AddMergedRegionUnsafe(New CellRangeAddress(m.RowFrom, m.RowFrom + m.RowCount - 1, m.ColumnFrom, m.ColumnFrom + m.ColumnCount - 1))
                Next
                Dim drawing As IDrawing = Nothing
                For Each kv In s.Cells
                    Dim r As Integer = CInt(kv.Key >> 16)
                    Dim col As Integer = CInt(kv.Key And &HFFFF)
                    Dim row As IRow = If(sh.GetRow(r), sh.CreateRow(r))
                    Dim cell As ICell = row.CreateCell(col)
                    Dim v As Object = kv.Value.Value
                    If TypeOf v Is XLPictureShape Then
                        If drawing Is Nothing Then drawing = sh.CreateDrawingPatriarch()
                        PutPicture(wb, sh, drawing, s, r, col, CType(v, XLPictureShape))
                    ElseIf TypeOf v Is String Then
                        cell.SetCellValue(CStr(v))
                    ElseIf TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Date Then
                        cell.SetCellValue(CDate(v))
                    ElseIf v IsNot Nothing AndAlso IsNumeric(v) Then
                        cell.SetCellValue(CDbl(v))
                    ElseIf v IsNot Nothing Then
                        cell.SetCellValue(v.ToString())
                    End If
                    If kv.Value.Style IsNot Nothing Then
                        If Not styles.ContainsKey(kv.Value.Style) Then styles(kv.Value.Style) = MakeStyle(wb, kv.Value.Style)
                        cell.CellStyle = styles(kv.Value.Style)
                    End If
                Next
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        Private Shared ReadOnly Palette As NPOI.HSSF.UserModel.HSSFPalette = New NPOI.HSSF.UserModel.HSSFWorkbook().GetCustomPalette()

        Private Shared Function ColorIndex(ByVal c As Color) As Short
            Return Palette.FindSimilarColor(c.R, c.G, c.B).Indexed
        End Function

        Private Shared Function Border(ByVal l As XLLineStyleEnum) As NPOI.SS.UserModel.BorderStyle
            Select Case l
                Case XLLineStyleEnum.Thin : Return NPOI.SS.UserModel.BorderStyle.Thin
                Case XLLineStyleEnum.Medium : Return NPOI.SS.UserModel.BorderStyle.Medium
                Case XLLineStyleEnum.Dashed : Return NPOI.SS.UserModel.BorderStyle.Dashed
                Case XLLineStyleEnum.Dotted : Return NPOI.SS.UserModel.BorderStyle.Dotted
                Case XLLineStyleEnum.Thick : Return NPOI.SS.UserModel.BorderStyle.Thick
            End Select
            Return NPOI.SS.UserModel.BorderStyle.None
        End Function

        Private Shared Function MakeStyle(ByVal wb As IWorkbook, ByVal x As XLStyle) As ICellStyle
            Dim st As ICellStyle = wb.CreateCellStyle()
            If x.Font IsNot Nothing OrElse Not x.ForeColor.IsEmpty Then
                Dim f As IFont = wb.CreateFont()
                If x.Font IsNot Nothing Then
                    f.FontName = x.Font.Name
                    f.FontHeightInPoints = x.Font.SizeInPoints
                    f.IsBold = x.Font.Bold
                    f.IsItalic = x.Font.Italic
                End If
                If Not x.ForeColor.IsEmpty Then f.Color = ColorIndex(x.ForeColor)
                st.SetFont(f)
            End If
            If Not x.BackColor.IsEmpty Then
                st.FillForegroundColor = ColorIndex(x.BackColor)
                st.FillPattern = FillPattern.SolidForeground
            End If
            Select Case x.AlignHorz
                Case XLAlignHorzEnum.Left : st.Alignment = NPOI.SS.UserModel.HorizontalAlignment.Left
                Case XLAlignHorzEnum.Center : st.Alignment = NPOI.SS.UserModel.HorizontalAlignment.Center
                Case XLAlignHorzEnum.Right : st.Alignment = NPOI.SS.UserModel.HorizontalAlignment.Right
            End Select
            Select Case x.AlignVert
                Case XLAlignVertEnum.Top : st.VerticalAlignment = VerticalAlignment.Top
                Case XLAlignVertEnum.Center : st.VerticalAlignment = VerticalAlignment.Center
                Case XLAlignVertEnum.Bottom : st.VerticalAlignment = VerticalAlignment.Bottom
            End Select
            st.BorderTop = Border(x.BorderTop)
            st.BorderBottom = Border(x.BorderBottom)
            st.BorderLeft = Border(x.BorderLeft)
            st.BorderRight = Border(x.BorderRight)
            st.TopBorderColor = ColorIndex(x.BorderColorTop)
            st.BottomBorderColor = ColorIndex(x.BorderColorBottom)
            st.LeftBorderColor = ColorIndex(x.BorderColorLeft)
            st.RightBorderColor = ColorIndex(x.BorderColorRight)
            st.WrapText = x.WordWrap
            Return st
        End Function

        ''' <summary>Places a picture with its top-left corner at the cell (plus its offset), sized in twips.</summary>
        Private Shared Sub PutPicture(ByVal wb As IWorkbook, ByVal sh As ISheet, ByVal drawing As IDrawing, ByVal s As XLSheet, ByVal row As Integer, ByVal col As Integer, ByVal p As XLPictureShape)
            Dim bytes() As Byte
            Using ms As New MemoryStream
                p.Image.Save(ms, ImageFormat.Png)
                bytes = ms.ToArray()
            End Using
            Dim idx As Integer = wb.AddPicture(bytes, PictureType.PNG)
            Dim rowTwips As Integer = CInt(sh.DefaultRowHeightInPoints * 20)
            Dim colTwips = Function(c As Integer) As Integer
                               If s.Columns.List.ContainsKey(c) AndAlso s.Columns.List(c).Width >= 0 Then Return s.Columns.List(c).Width
                               Return CInt(sh.GetColumnWidth(c) / 256.0 * 7 * 15)
                           End Function
            ' Walk right and down from the cell until the offsets and sizes are used up.
            Dim c1 As Integer = col, x1 As Integer = p.Left
            While x1 >= colTwips(c1)
                x1 -= colTwips(c1) : c1 += 1
            End While
            Dim r1 As Integer = row, y1 As Integer = p.Top
            While y1 >= rowTwips
                y1 -= rowTwips : r1 += 1
            End While
            Dim c2 As Integer = c1, x2 As Integer = x1 + p.Width
            While x2 >= colTwips(c2)
                x2 -= colTwips(c2) : c2 += 1
            End While
            Dim r2 As Integer = r1, y2 As Integer = y1 + p.Height
            While y2 >= rowTwips
                y2 -= rowTwips : r2 += 1
            End While
            Dim a As IClientAnchor
            If TypeOf wb Is NPOI.HSSF.UserModel.HSSFWorkbook Then
                a = drawing.CreateAnchor(CInt(x1 * 1023 / colTwips(c1)), CInt(y1 * 255 / rowTwips), CInt(x2 * 1023 / colTwips(c2)), CInt(y2 * 255 / rowTwips), c1, r1, c2, r2)
            Else
                ' One twip is 635 EMU.
                a = drawing.CreateAnchor(x1 * 635, y1 * 635, x2 * 635, y2 * 635, c1, r1, c2, r2)
            End If
            a.AnchorType = AnchorType.MoveDontResize
            drawing.CreatePicture(a, idx)
        End Sub
    End Class

End Namespace
