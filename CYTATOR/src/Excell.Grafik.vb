' Draws a twelve-point chart on c1ChartSheet and shows a code view built from SheetLayout. LoadGPL
' sets X to 1 through 12 and Y to random values. It styles one series with TxtDataSeries colours,
' chooses a 3D bar or 2D XY plot from the menu radio items, and reads the axis captions from
' PLSheet. PLSheet must be loaded before LoadGPL runs, because the axis titles are read from it.
' ViewCodeMnu_Click stores ViewCode's result in ViewCodeText and then opens windialog modally.
Imports System.Xml.Linq
Imports System.Xml.XPath
Partial Public Class Excell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadGPL reads the axis captions from this XML, so it throws if PLSheet is Nothing when the
    ''' chart is drawn.
    ''' </summary>
    Dim PLSheet As XElement
    Dim SheetLayout As XElement

    Public Delegate Sub SetBt3Back(text As Boolean)
    Public Delegate Sub SetBt5Back(text As Boolean)
    Public Delegate Sub SetBt6Back(text As Boolean)
    Public Delegate Sub SetPb1Back(text As Integer)
    Public Delegate Sub SetPb2Back(text As Integer)

    Private Sub GPL_Click(sender As Object, e As EventArgs)

        LoadGPL()

    End Sub
    Private Sub LoadGPL()
        Dim dat(11) As Single
        Dim dat1(11) As Decimal
        Dim ser As New C1.Win.C1Chart.ChartDataSeries
        Dim data(11) As C1.Win.C1Chart.ChartDataSeries

        For i As Integer = 1 To 12
            dat(i - 1) = i
            ' Rnd returns a value from 0 up to but not including 1, so Y lies in [i, 2i). For
            ' example, i = 3 gives a value from 3 up to just under 6.
            dat1(i - 1) = (i + i * Rnd())
        Next

        ' Clearing first leaves ser as the only series, so SeriesList(0) further down always means
        ' ser.
        c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList.Clear()

        With ser
            .X.CopyDataIn(dat)
            .Y.CopyDataIn(dat1)
            .FillStyle.GradientStyle = C1.Win.C1Chart.GradientStyleEnum.DiagonalLeft
            .FillStyle.FillType = C1.Win.C1Chart.FillTypeEnum.Gradient
            ' The gradient starts from Color2 and ends at Color1, the reverse order of the source.
            .FillStyle.Color1 = TxtDataSeries.Color2
            .FillStyle.Color2 = TxtDataSeries.Color1
        End With

        c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList.Add(ser)

        ' The two checks are independent. If neither item is checked, the chart type and 3D
        ' setting stay as they were.
        If Type3dRadioMnu.Checked = True Then
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).Use3D = True
            c1ChartSheet.ChartArea.PlotArea.View3D.Depth = 4
            c1ChartSheet.ChartArea.PlotArea.View3D.Elevation = 45
            c1ChartSheet.ChartArea.PlotArea.View3D.Rotation = 45

        End If

        If Type2dRadioMnu.Checked = True Then
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).Use3D = False
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).LineStyle.Color = TxtDataSeries.Color2
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Diamond
            c1ChartSheet.ChartGroups.ChartGroupsCollection(0).ChartData.SeriesList(0).SymbolStyle.Color = TxtDataSeries.Color2
        End If

        ' The first ColumnName text, in lower case, selects the Header child. ElementAtOrDefault
        ' returns Nothing when there are fewer than 21 Captions (11 for the Y axis), and reading
        ' .Value then throws.
        c1ChartSheet.ChartArea.AxisX.Text = CStr(PLSheet.Elements("Header").Elements(LCase(PLSheet.Elements("Layout").Elements("ColumnName").Value.ToString())).Elements("Caption").ElementAtOrDefault(20).Value)
        c1ChartSheet.ChartArea.AxisY.Text = CStr(PLSheet.Elements("Header").Elements(LCase(PLSheet.Elements("Layout").Elements("ColumnName").Value.ToString())).Elements("Caption").ElementAtOrDefault(10).Value)
        ' Limits of 0.5 to 12.5 with a major unit of 1 centre each of the twelve X values, with
        ' half a unit of space at each end.
        c1ChartSheet.ChartArea.AxisX.Min = 0.5
        c1ChartSheet.ChartArea.AxisX.Max = 12.5
        c1ChartSheet.ChartArea.AxisX.AutoMax = False
        c1ChartSheet.ChartArea.AxisX.AutoMin = False
        c1ChartSheet.ChartArea.AxisX.AutoMajor = False
        c1ChartSheet.ChartArea.AxisX.UnitMajor = 1
        c1ChartSheet.ChartArea.AxisX.UnitMinor = 0.5


        c1ChartSheet.ChartArea.AxisY.GridMajor.Color = Color.BlueViolet
        c1ChartSheet.ChartArea.AxisY.GridMajor.Pattern = C1.Win.C1Chart.LinePatternEnum.Dash
        c1ChartSheet.ChartArea.AxisY.GridMajor.Visible = True
        ' The Y axis stays on auto-scaling because the random values change on every call.
        c1ChartSheet.ChartArea.AxisY.AutoMax = True
        c1ChartSheet.ChartArea.AxisY.AutoMin = True
        c1ChartSheet.ChartArea.AxisY.AutoMajor = True
        c1ChartSheet.ChartArea.AxisY.AutoMinor = True
        c1ChartSheet.ChartArea.AxisY.AutoOrigin = True
        c1ChartSheet.BackColor = Color.White

        c1ChartSheet.Legend.Visible = False
        c1ChartSheet.ChartArea.Margins.SetMargins(0, 0, 0, 0)

    End Sub

    Private Sub ViewCodeMnu_Click(sender As Object, e As EventArgs)

        ' ShowDialog blocks until the dialog closes, so ViewCodeText is already set when the
        ' dialog opens.
        ViewCodeText = ViewCode(SheetLayout)
        windialog.ShowDialog()

    End Sub

End Class
