' Stand-in for ComponentOne's C1.Win.C1Chart.C1Chart: keeps the series, axes and styles it is given
' and draws them plainly (bars or lines with symbols); SaveImage writes that drawing as a picture.

Namespace C1.Win.C1Chart

    Public Enum Chart2DTypeEnum
        XYPlot = 0
        Pie = 1
        Bar = 2
        Area = 3
    End Enum

    Public Enum FillTypeEnum
        Solid = 0
        Gradient = 1
    End Enum

    Public Enum GradientStyleEnum
        None = 0
        Horizontal = 1
        Vertical = 2
        Diagonal = 3
        DiagonalLeft = 4
        DiagonalCenter = 5
    End Enum

    Public Enum LinePatternEnum
        None = 0
        Solid = 1
        Dash = 2
        Dot = 3
    End Enum

    Public Enum SymbolShapeEnum
        None = 0
        Dot = 1
        Box = 2
        Tri = 3
        Diamond = 4
    End Enum

    Public Class FillStyle
        ''' <summary>
        ''' The drawing here never reads GradientStyle and always runs a gradient fill diagonally,
        ''' while the real chart follows the chosen style.
        ''' </summary>
        Public Property GradientStyle As GradientStyleEnum
        Public Property FillType As FillTypeEnum
        Public Property Color1 As Color = Color.SteelBlue
        Public Property Color2 As Color = Color.LightSteelBlue
    End Class

    Public Class LineStyle
        Public Property Pattern As LinePatternEnum = LinePatternEnum.Solid
        Public Property Thickness As Integer = 1
        Public Property Color As Color = Color.SteelBlue
    End Class

    Public Class SymbolStyle
        Public Property Shape As SymbolShapeEnum
        Public Property Color As Color = Color.SteelBlue
        Public Property Size As Integer = 5
    End Class

    Public Class ChartDataArray
        Friend Values As Double() = New Double() {}

        Public Sub CopyDataIn(ByVal data As Array)
            Values = (From v As Object In data Select CDbl(v)).ToArray()
        End Sub

        Public ReadOnly Property Length As Integer
            Get
                Return Values.Length
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Double
            Get
                Return Values(index)
            End Get
        End Property
    End Class

    Public Class ChartDataSeries
        Public ReadOnly Property X As New ChartDataArray
        Public ReadOnly Property Y As New ChartDataArray
        Public ReadOnly Property FillStyle As New FillStyle
        Public ReadOnly Property LineStyle As New LineStyle
        Public ReadOnly Property SymbolStyle As New SymbolStyle
    End Class

    Public Class ChartDataSeriesCollection
        Inherits List(Of ChartDataSeries)
    End Class

    Public Class ChartData
        Public ReadOnly Property SeriesList As New ChartDataSeriesCollection
    End Class

    Public Class ChartGroup
        Public ReadOnly Property ChartData As New ChartData
        Public Property ChartType As Chart2DTypeEnum = Chart2DTypeEnum.XYPlot
        ''' <summary>
        ''' Not read by the drawing here, and neither is View3D; the real chart draws the group in
        ''' 3D when this is set.
        ''' </summary>
        Public Property Use3D As Boolean
    End Class

    Public Class ChartGroups
        Public ReadOnly Property ChartGroupsCollection As New List(Of ChartGroup) From {New ChartGroup, New ChartGroup}
    End Class

    Public Class GridLines
        Public Property Color As Color = Color.LightGray
        Public Property Pattern As LinePatternEnum = LinePatternEnum.Solid
        Public Property Visible As Boolean
    End Class

    Public Class Axis
        Public Property Text As String = ""
        Public Property Min As Double
        Public Property Max As Double
        Public Property AutoMax As Boolean = True
        Public Property AutoMin As Boolean = True
        Public Property AutoMajor As Boolean = True
        Public Property AutoMinor As Boolean = True
        Public Property AutoOrigin As Boolean = True
        Public Property UnitMajor As Double
        Public Property UnitMinor As Double
        Public ReadOnly Property GridMajor As New GridLines
    End Class

    Public Class View3D
        Public Property Depth As Integer
        Public Property Elevation As Integer
        Public Property Rotation As Integer
    End Class

    Public Class PlotArea
        Public ReadOnly Property View3D As New View3D
    End Class

    Public Class Margins
        Public Property Left As Integer = 10
        Public Property Top As Integer = 10
        Public Property Right As Integer = 10
        Public Property Bottom As Integer = 10

        Public Sub SetMargins(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
    End Class

    Public Class Area
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property PlotArea As New PlotArea
        Public ReadOnly Property Margins As New Margins
    End Class

    Public Class Legend
        ''' <summary>
        ''' Never read: this stub draws no legend, while the real chart shows one when Visible is
        ''' True.
        ''' </summary>
        Public Property Visible As Boolean = True
    End Class

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Only stored here; setting PropBag on the real C1Chart loads a saved chart layout, but
        ''' this stub applies nothing from it.
        ''' </summary>
        Public Property PropBag As String
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property ChartArea As New Area
        Public ReadOnly Property ChartGroups As New ChartGroups

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            Size = New Size(300, 200)
        End Sub

        ''' <summary>Writes the chart as drawn on screen, at the control's size, in the given format.</summary>
        Public Sub SaveImage(ByVal stream As Stream, ByVal format As ImageFormat)
            Using bmp As New Bitmap(Width, Height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, Width, Height))
                End Using
                bmp.Save(stream, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Private Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.Clear(BackColor)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim ax As Axis = ChartArea.AxisX, ay As Axis = ChartArea.AxisY
            Dim all = ChartGroups.ChartGroupsCollection.SelectMany(Function(cg) cg.ChartData.SeriesList).ToList()
            Dim xs = all.SelectMany(Function(s) s.X.Values).DefaultIfEmpty(0).ToList()
            Dim ys = all.SelectMany(Function(s) s.Y.Values).DefaultIfEmpty(0).ToList()
            Dim xMin As Double = If(ax.AutoMin, xs.Min() - 0.5, ax.Min), xMax As Double = If(ax.AutoMax, xs.Max() + 0.5, ax.Max)
            Dim yMin As Double = If(ay.AutoMin, Math.Min(0, ys.Min()), ay.Min), yMax As Double = If(ay.AutoMax, ys.Max(), ay.Max)
            If yMax <= yMin Then yMax = yMin + 1
            If xMax <= xMin Then xMax = xMin + 1
            Dim m As Margins = ChartArea.Margins
            Dim plot As New Rectangle(bounds.Left + m.Left + 50, bounds.Top + m.Top + 20, bounds.Width - m.Left - m.Right - 60, bounds.Height - m.Top - m.Bottom - 55)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim px = Function(v As Double) CSng(plot.Left + (v - xMin) / (xMax - xMin) * plot.Width)
            Dim py = Function(v As Double) CSng(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)
            ' Value axis: five steps with grid lines.
            For i As Integer = 0 To 5
                ' The value axis always gets five equal steps here; AxisY's UnitMajor, UnitMinor
                ' and AutoMajor are not read, unlike the real chart.
                Dim v As Double = yMin + (yMax - yMin) * i / 5
                If ay.GridMajor.Visible Then
                    Using p As New Pen(ay.GridMajor.Color) With {.DashStyle = If(ay.GridMajor.Pattern = LinePatternEnum.Dash, DashStyle.Dash, DashStyle.Solid)}
                        g.DrawLine(p, plot.Left, py(v), plot.Right, py(v))
                    End Using
                End If
                TextRenderer.DrawText(g, v.ToString("0.##"), Font, New Rectangle(bounds.Left, CInt(py(v)) - 8, plot.Left - bounds.Left - 4, 16), ForeColor, TextFormatFlags.Right)
            Next
            ' Category axis: one label per unit.
            Dim stepX As Double = If(ax.AutoMajor OrElse ax.UnitMajor <= 0, 1, ax.UnitMajor)
            Dim xv As Double = Math.Ceiling(xMin)
            While xv <= xMax
                TextRenderer.DrawText(g, xv.ToString("0.##"), Font, New Rectangle(CInt(px(xv)) - 20, plot.Bottom + 2, 40, 16), ForeColor, TextFormatFlags.HorizontalCenter)
                xv += stepX
            End While
            g.DrawRectangle(Pens.Black, plot)
            TextRenderer.DrawText(g, ax.Text, Font, New Rectangle(plot.Left, plot.Bottom + 18, plot.Width, 16), ForeColor, TextFormatFlags.HorizontalCenter)
            TextRenderer.DrawText(g, ay.Text, Font, New Point(bounds.Left + 2, bounds.Top + 1), ForeColor)
            For Each cg As ChartGroup In ChartGroups.ChartGroupsCollection
                For Each s As ChartDataSeries In cg.ChartData.SeriesList
                    Dim n As Integer = Math.Min(s.X.Length, s.Y.Length)
                    ' Only Bar gets bars here; Pie and Area fall through to lines and symbols,
                    ' unlike the real chart.
                    If cg.ChartType = Chart2DTypeEnum.Bar Then
                        Dim w As Single = CSng(plot.Width / (xMax - xMin) * 0.6)
                        For i As Integer = 0 To n - 1
                            Dim top As Single = Math.Min(py(s.Y(i)), py(0)), h As Single = Math.Abs(py(s.Y(i)) - py(0))
                            Dim r As New RectangleF(px(s.X(i)) - w / 2, top, w, Math.Max(h, 1))
                            Using b As Brush = If(s.FillStyle.FillType = FillTypeEnum.Gradient,
                                                  CType(New LinearGradientBrush(r, s.FillStyle.Color1, s.FillStyle.Color2, LinearGradientMode.ForwardDiagonal), Brush),
                                                  New SolidBrush(s.FillStyle.Color1))
                                g.FillRectangle(b, r)
                            End Using
                            g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                        Next
                    Else
                        Dim pts = Enumerable.Range(0, n).Select(Function(i) New PointF(px(s.X(i)), py(s.Y(i)))).ToArray()
                        If pts.Length > 1 AndAlso s.LineStyle.Pattern <> LinePatternEnum.None Then
                            ' Dot lines are drawn solid here, since only Dash gets a dashed pen.
                            Using p As New Pen(s.LineStyle.Color, s.LineStyle.Thickness) With {.DashStyle = If(s.LineStyle.Pattern = LinePatternEnum.Dash, DashStyle.Dash, DashStyle.Solid)}
                                g.DrawLines(p, pts)
                            End Using
                        End If
                        Dim z As Single = s.SymbolStyle.Size
                        Using b As New SolidBrush(s.SymbolStyle.Color)
                            For Each p As PointF In pts
                                If s.SymbolStyle.Shape = SymbolShapeEnum.Diamond Then
                                    g.FillPolygon(b, {New PointF(p.X, p.Y - z), New PointF(p.X + z, p.Y), New PointF(p.X, p.Y + z), New PointF(p.X - z, p.Y)})
                                ElseIf s.SymbolStyle.Shape <> SymbolShapeEnum.None Then
                                    ' Dot, Box and Tri all come out as filled squares in this
                                    ' stub.
                                    g.FillRectangle(b, p.X - z / 2, p.Y - z / 2, z, z)
                                End If
                            Next
                        End Using
                    End If
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
