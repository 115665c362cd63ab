' Stand-in for ComponentOne's C1.Win.C1FlexGrid.C1FlexGrid: a grid of cells addressed by row and
' column (fixed rows and columns counted in), drawn plainly, with row selection by mouse or keys,
' column sorting and the SelChange/RowColChange events.

Namespace C1.Win.C1FlexGrid

    Public Enum SelectionModeEnum
        [Default] = 0
        Cell = 1
        CellRange = 2
        Row = 3
        RowRange = 4
        Column = 5
        ColumnRange = 6
        ListBox = 7
    End Enum

    Public Enum VisualStyle
        Custom = 0
        System = 1
        Office2007Blue = 2
        Office2007Silver = 3
        Office2007Black = 4
        Office2010Blue = 5
        Office2010Silver = 6
        Office2010Black = 7
    End Enum

    <Flags()>
    Public Enum SortFlags
        None = 0
        Ascending = 1
        Descending = 2
        UseColSort = 128
    End Enum

    Public Enum TextAlignEnum
        LeftTop = 0
        LeftCenter = 1
        LeftBottom = 2
        CenterTop = 3
        CenterCenter = 4
        CenterBottom = 5
        RightTop = 6
        RightCenter = 7
        RightBottom = 8
        GeneralTop = 9
        GeneralCenter = 10
        GeneralBottom = 11
    End Enum

    Public Structure CellRange
        Public r1 As Integer
        Public c1 As Integer
        Public r2 As Integer
        Public c2 As Integer
    End Structure

    Public Class Row
        Friend Cells As New List(Of Object)
        Friend Grid As C1FlexGrid
        Public Property TextAlign As TextAlignEnum = TextAlignEnum.GeneralCenter

        Public Property Selected As Boolean
            Get
                Return Grid.SelectedRows.Contains(Me)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    If Not Grid.SelectedRows.Contains(Me) Then Grid.SelectedRows.Add(Me)
                Else
                    Grid.SelectedRows.Remove(Me)
                End If
                Grid.Invalidate()
            End Set
        End Property
    End Class

    Public Class Column
        Public Property Sort As SortFlags
        Public Property Visible As Boolean = True
        Public Property Width As Integer = -1
    End Class

    Public Class RowCollection
        Private ReadOnly Grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Row)
        Public Property DefaultSize As Integer = 19

        Friend Sub New(ByVal grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        Private _fixed As Integer = 1
        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                If Count < value Then Count = value
                Grid.Changed()
            End Set
        End Property

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                While List.Count < value
                    Dim r As New Row With {.Grid = Grid}
                    For c As Integer = 1 To Grid.Cols.Count
                        r.Cells.Add(Nothing)
                    Next
                    List.Add(r)
                End While
                While List.Count > value
                    Grid.SelectedRows.Remove(List(List.Count - 1))
                    List.RemoveAt(List.Count - 1)
                End While
                Grid.Changed()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly Grid As C1FlexGrid
        Friend ReadOnly List As New List(Of Column)
        Public Property DefaultSize As Integer = 85

        Friend Sub New(ByVal grid As C1FlexGrid)
            Me.Grid = grid
        End Sub

        Private _fixed As Integer = 1
        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(ByVal value As Integer)
                _fixed = value
                If Count < value Then Count = value
                Grid.Changed()
            End Set
        End Property

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                While List.Count < value
                    List.Add(New Column)
                    For Each r As Row In Grid.Rows.List
                        r.Cells.Add(Nothing)
                    Next
                End While
                While List.Count > value
                    List.RemoveAt(List.Count - 1)
                    For Each r As Row In Grid.Rows.List
                        r.Cells.RemoveAt(r.Cells.Count - 1)
                    Next
                End While
                Grid.Changed()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property
    End Class

    Public Class C1FlexGrid
        Inherits ScrollableControl
        Implements ISupportInitialize

        Public Event SelChange As EventHandler
        Public Event RowColChange As EventHandler

        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection
        Friend ReadOnly SelectedRows As New List(Of Row)
        Public Property AllowEditing As Boolean = True
        ''' <summary>
        ''' StyleInfo and VisualStyle are only stored and nothing in this stub reads them, whereas
        ''' in C1FlexGrid they change how the grid is drawn.
        ''' </summary>
        Public Property StyleInfo As String
        Public Property SelectionMode As SelectionModeEnum
        Public Property VisualStyle As VisualStyle
        Private _row As Integer = -1
        Private _col As Integer = -1

        Public Sub New()
            Rows = New RowCollection(Me)
            Cols = New ColumnCollection(Me)
            Cols.Count = 10
            Rows.Count = 50
            DoubleBuffered = True
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        ''' <summary>Column layout as the designer writes it: "count,fixed,...,Columns:0{Width:51;}…".</summary>
        Public Property ColumnInfo As String
            Get
                ' The getter gives only the column count, fixed count and default width, followed
                ' by an empty column list, so widths set on single columns do not come back out of
                ' it, whereas C1FlexGrid writes each column's settings into this string.
                Return Cols.Count & "," & Cols.Fixed & ",0,0,0," & Cols.DefaultSize & ",Columns:"
            End Get
            Set(ByVal value As String)
                Dim head() As String = value.Split(New String() {"Columns:"}, StringSplitOptions.None)
                Dim n() As String = head(0).Split(","c)
                Cols.Count = CInt(n(0))
                Cols.Fixed = CInt(n(1))
                If n.Length > 5 AndAlso n(5) <> "" Then Cols.DefaultSize = CInt(n(5))
                If head.Length > 1 Then
                    For Each part As String In head(1).Split(ControlChars.Tab)
                        Dim m = System.Text.RegularExpressions.Regex.Match(part, "^\s*(\d+)\{.*Width:(\d+);")
                        If m.Success AndAlso CInt(m.Groups(1).Value) < Cols.Count Then
                            Cols(CInt(m.Groups(1).Value)).Width = CInt(m.Groups(2).Value)
                        End If
                    Next
                End If
            End Set
        End Property

        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Return Rows(row).Cells(col)
            End Get
            Set(ByVal value As Object)
                Rows(row).Cells(col) = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return _col
            End Get
        End Property

        Public ReadOnly Property Selection As CellRange
            Get
                ' This always spans only the cursor cell, whatever the SelectionMode or the rows
                ' marked as selected, whereas C1FlexGrid's Selection runs from Row and Col to
                ' RowSel and ColSel.
                Return New CellRange With {.r1 = _row, .c1 = _col, .r2 = _row, .c2 = _col}
            End Get
        End Property

        ''' <summary>Moves the cursor to a cell, as a click on it does, and raises the events.</summary>
        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer)
            If row = _row AndAlso col = _col Then Return
            _row = row
            _col = col
            If SelectionMode = SelectionModeEnum.ListBox Then
                SelectedRows.Clear()
                If row >= 0 Then SelectedRows.Add(Rows(row))
            End If
            Invalidate()
            RaiseEvent RowColChange(Me, EventArgs.Empty)
            RaiseEvent SelChange(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Empties every cell; the numbers of rows and columns stay.</summary>
        Public Sub Clear()
            For Each r As Row In Rows.List
                For c As Integer = 0 To r.Cells.Count - 1
                    r.Cells(c) = Nothing
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>Sorts the rows below the fixed ones on one column; empty cells go last.</summary>
        Public Sub Sort(ByVal flags As SortFlags, ByVal col As Integer)
            If (flags And SortFlags.UseColSort) <> 0 Then flags = Cols(col).Sort
            Dim desc As Boolean = (flags And SortFlags.Descending) <> 0
            Dim data = Rows.List.Skip(Rows.Fixed).ToList()
            Dim sorted = data.OrderBy(Function(r) r.Cells(col) Is Nothing)
            If desc Then
                sorted = sorted.ThenByDescending(Function(r) r.Cells(col), New CellComparer)
            Else
                sorted = sorted.ThenBy(Function(r) r.Cells(col), New CellComparer)
            End If
            Dim result = sorted.ToList()
            Rows.List.RemoveRange(Rows.Fixed, result.Count)
            Rows.List.AddRange(result)
            Invalidate()
        End Sub

        Private Class CellComparer
            Implements IComparer(Of Object)
            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                If x Is Nothing OrElse y Is Nothing Then Return 0
                If IsNumeric(x) AndAlso IsNumeric(y) AndAlso Not (TypeOf x Is String AndAlso TypeOf y Is String) Then
                    Return CDec(x).CompareTo(CDec(y))
                End If
                Return String.Compare(CStr(x), CStr(y), StringComparison.CurrentCulture)
            End Function
        End Class

        Friend Sub Changed()
            If _row >= Rows.Count Then _row = -1
            If _col >= Cols.Count Then _col = -1
            AutoScrollMinSize = New Size(ColLeft(Cols.Count), Rows.Count * Rows.DefaultSize)
            Invalidate()
        End Sub

        ''' <summary>The width of the columns before column n.</summary>
        Private Function ColLeft(ByVal n As Integer) As Integer
            Dim w As Integer = 0
            For c As Integer = 0 To n - 1
                w += ColWidth(c)
            Next
            Return w
        End Function

        Private Function ColWidth(ByVal c As Integer) As Integer
            If Not Cols(c).Visible Then Return 0
            Return If(Cols(c).Width >= 0, Cols(c).Width, Cols.DefaultSize)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim h As Integer = Rows.DefaultSize
            Dim first As Integer = Math.Max(0, -AutoScrollPosition.Y \ h)
            Dim last As Integer = Math.Min(Rows.Count - 1, first + ClientSize.Height \ h + 1)
            For r As Integer = first To last
                Dim x As Integer = AutoScrollPosition.X
                Dim y As Integer = AutoScrollPosition.Y + r * h
                For c As Integer = 0 To Cols.Count - 1
                    Dim w As Integer = ColWidth(c)
                    If w = 0 Then Continue For
                    Dim cell As New Rectangle(x, y, w, h)
                    If r < Rows.Fixed OrElse c < Cols.Fixed Then
                        g.FillRectangle(SystemBrushes.Control, cell)
                    ElseIf r = _row OrElse Rows(r).Selected Then
                        g.FillRectangle(SystemBrushes.Highlight, cell)
                    End If
                    g.DrawRectangle(SystemPens.ControlDark, cell)
                    Dim v As Object = Rows(r).Cells(c)
                    If v IsNot Nothing Then
                        Dim fmt As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
                        If Rows(r).TextAlign >= TextAlignEnum.RightTop AndAlso Rows(r).TextAlign <= TextAlignEnum.RightBottom OrElse
                           (Rows(r).TextAlign >= TextAlignEnum.GeneralTop AndAlso IsNumeric(v) AndAlso Not TypeOf v Is String) Then
                            fmt = fmt Or TextFormatFlags.Right
                        End If
                        Dim fore As Color = If(r = _row AndAlso r >= Rows.Fixed AndAlso c >= Cols.Fixed, SystemColors.HighlightText, ForeColor)
                        TextRenderer.DrawText(g, CStr(v), Font, Rectangle.Inflate(cell, -2, 0), fore, fmt)
                    End If
                    x += w
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim r As Integer = (e.Y - AutoScrollPosition.Y) \ Rows.DefaultSize
            If r < Rows.Fixed OrElse r >= Rows.Count Then Return
            Dim x As Integer = AutoScrollPosition.X
            Dim c As Integer = Cols.Fixed
            For i As Integer = 0 To Cols.Count - 1
                x += ColWidth(i)
                If e.X < x Then
                    c = Math.Max(i, Cols.Fixed)
                    Exit For
                End If
            Next
            [Select](r, c)
        End Sub

        ' Editing: a double click or F2 opens a text box over the current cell; Enter or leaving it
        ' writes the text into the cell, Escape drops it.
        Private editor As TextBox

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            StartEditing()
        End Sub

        Private Sub StartEditing()
            If Not AllowEditing OrElse _row < Rows.Fixed OrElse _col < Cols.Fixed Then Return
            Dim x As Integer = AutoScrollPosition.X + ColLeft(_col)
            editor = New TextBox With {.Bounds = New Rectangle(x, AutoScrollPosition.Y + _row * Rows.DefaultSize, ColWidth(_col), Rows.DefaultSize),
                                       .Text = CStr(Item(_row, _col))}
            AddHandler editor.KeyDown, Sub(s, k)
                                           If k.KeyCode = Keys.Enter Then EndEditing(True)
                                           If k.KeyCode = Keys.Escape Then EndEditing(False)
                                       End Sub
            AddHandler editor.Leave, Sub(s, k) EndEditing(True)
            Controls.Add(editor)
            editor.Focus()
        End Sub

        Private Sub EndEditing(ByVal keep As Boolean)
            If editor Is Nothing Then Return
            Dim ed As TextBox = editor
            editor = Nothing
            If keep Then Item(_row, _col) = ed.Text
            Controls.Remove(ed)
            ed.Dispose()
            Focus()
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return keyData = Keys.Up OrElse keyData = Keys.Down OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim c As Integer = Math.Max(_col, Cols.Fixed)
            If e.KeyCode = Keys.Down AndAlso _row < Rows.Count - 1 Then [Select](Math.Max(_row + 1, Rows.Fixed), c)
            If e.KeyCode = Keys.Up AndAlso _row > Rows.Fixed Then [Select](_row - 1, c)
            If e.KeyCode = Keys.F2 Then StartEditing()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
