' Stand-in for ComponentOne's C1.Win.C1Preview.C1PreviewPane: a control that shows the first
' generated page of its C1PrintDocument (scaled to the zoom mode) and prints the document's pages
' on the default printer through System.Drawing.Printing.

Namespace C1.Win.C1Preview

    <Flags>
    Public Enum HideMarginsFlags
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        All = 15
    End Enum

    Public Enum ZoomModeEnum
        Custom
        ActualSize
        PageWidth
        WholePage
    End Enum

    Public Class C1PreviewPane
        Inherits Control
        Implements ISupportInitialize

        Private _document As C1PrintDocument
        ''' <summary>
        ''' HideMarginsState and HideMargins are only stored in this stub; the real pane uses them
        ''' to hide page margins in the view.
        ''' </summary>
        Public Property HideMarginsState As HideMarginsFlags
        Public Property HideMargins As HideMarginsFlags
        Private _zoomMode As ZoomModeEnum = ZoomModeEnum.PageWidth

        Public Sub New()
            DoubleBuffered = True
            BackColor = SystemColors.AppWorkspace
        End Sub

        Public Property Document As C1PrintDocument
            Get
                Return _document
            End Get
            Set(ByVal value As C1PrintDocument)
                If _document IsNot Nothing Then RemoveHandler _document.PagesChanged, AddressOf Repaint
                _document = value
                If _document IsNot Nothing Then AddHandler _document.PagesChanged, AddressOf Repaint
                Invalidate()
            End Set
        End Property

        Public Property ZoomMode As ZoomModeEnum
            Get
                Return _zoomMode
            End Get
            Set(ByVal value As ZoomModeEnum)
                _zoomMode = value
                Invalidate()
            End Set
        End Property

        Private Sub Repaint(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _document Is Nothing OrElse _document.PageCount = 0 Then Return
            Dim paper = _document.PaperSize
            Const edge As Single = 6
            ' Pixels per hundredth of an inch: the whole page, or the page's width, or 96 dpi.
            Dim scale = (ClientSize.Width - 2 * edge) / paper.Width
            If _zoomMode = ZoomModeEnum.WholePage Then scale = Math.Min(scale, (ClientSize.Height - 2 * edge) / paper.Height)
            If _zoomMode = ZoomModeEnum.ActualSize Then scale = 0.96F
            Dim page As New RectangleF(Math.Max(edge, (ClientSize.Width - paper.Width * scale) / 2), edge, paper.Width * scale, paper.Height * scale)
            Dim g = e.Graphics
            g.FillRectangle(Brushes.White, page)
            g.DrawRectangle(Pens.Black, page.X, page.Y, page.Width, page.Height)
            g.TranslateTransform(page.X, page.Y)
            g.ScaleTransform(scale, scale)
            ' This stub shows only the first page, with no scrolling or navigation; the real pane
            ' lets the user move through every page.
            _document.DrawPage(g, 0)
            g.ResetTransform()
        End Sub

        ''' <summary>Prints every page on the default printer; False where the machine has none.</summary>
        Public Function Print() As Boolean
            If _document Is Nothing OrElse _document.PageCount = 0 Then Return False
            Using pd As New PrintDocument()
                If PrinterSettings.InstalledPrinters.Count = 0 OrElse Not pd.PrinterSettings.IsValid Then Return False
                pd.DocumentName = If(_document.DocumentInfo.Creator, "")
                pd.DefaultPageSettings.Landscape = _document.Settings.Landscape
                If pd.PrinterSettings.PaperSizes IsNot Nothing Then
                    Dim paper = pd.PrinterSettings.PaperSizes.Cast(Of Printing.PaperSize)().FirstOrDefault(Function(p) p.Kind = _document.Settings.PaperKind)
                    If paper IsNot Nothing Then pd.DefaultPageSettings.PaperSize = paper
                End If
                Dim index = 0
                AddHandler pd.PrintPage,
                    Sub(s, pe)
                        ' Hundredths of an inch as 0.72 point: Mono places printed text right in points only.
                        pe.Graphics.PageUnit = GraphicsUnit.Point
                        pe.Graphics.ScaleTransform(0.72F, 0.72F)
                        _document.DrawPage(pe.Graphics, index)
                        index += 1
                        pe.HasMorePages = index < _document.PageCount
                    End Sub
                pd.Print()
            End Using
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
