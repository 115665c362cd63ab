' Stand-in for ComponentOne's C1.C1Preview print document. A C1PrintDocument keeps the render
' objects it is given (texts, images and tables inside areas), lays them out on the pages of its
' page layout when it generates, and draws those pages on any Graphics: the preview pane of
' C1.Win.C1Preview on screen, the printer through System.Drawing.Printing.
' Page coordinates are hundredths of an inch. A Unit is written "<number>[*<number>][,<unit>]" with
' the units Twips, Inch, Cm, Mm, Point, Pixel; a bare number is in twips. A string that holds no
' number is Auto: the default applies (margins of one inch, lines of one point, sizes from the
' content).

Namespace C1.C1Preview

    Public Enum AlignHorzEnum
        Left
        Center
        Right
    End Enum

    Public Enum AlignVertEnum
        Top
        Center
        Bottom
    End Enum

    Public Class Unit
        Public Shared ReadOnly Auto As New Unit(Nothing)
        Friend ReadOnly IsAuto As Boolean
        Friend ReadOnly Twips As Double

        Public Sub New(ByVal text As String)
            Dim parts = If(text, "").Split(","c)
            Dim value As Double = 1
            For Each factor In parts(0).Split("*"c)
                Dim n As Double
                If Not Double.TryParse(factor.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then
                    IsAuto = True
                    Return
                End If
                value *= n
            Next
            Dim name = If(parts.Length > 1, parts(1).Trim().ToLowerInvariant(), "twips")
            Select Case name
                Case "twips" : Twips = value
                Case "inch", "in" : Twips = value * 1440
                Case "cm" : Twips = value * 1440 / 2.54
                Case "mm" : Twips = value * 144 / 2.54
                Case "point", "pt" : Twips = value * 20
                Case "pixel", "px" : Twips = value * 15
                Case Else : Throw New ArgumentException("Unknown unit: " & parts(1))
            End Select
        End Sub

        ''' <summary>The length in hundredths of an inch, or the given default where it is Auto.</summary>
        Friend Function Hundredths(ByVal ifAuto As Single) As Single
            Return If(IsAuto, ifAuto, CSng(Twips / 14.4))
        End Function

        Public Shared Widening Operator CType(ByVal text As String) As Unit
            Return New Unit(text)
        End Operator

        Public Shared Widening Operator CType(ByVal twips As Double) As Unit
            Return New Unit(twips.ToString(CultureInfo.InvariantCulture))
        End Operator
    End Class

    Public Class LineDef
        Public ReadOnly Property Width As Unit
        Public ReadOnly Property Color As Color

        Public Sub New(ByVal width As Unit, ByVal color As Color)
            Me.Width = width
            Me.Color = color
        End Sub

        Friend Function MakePen() As Pen
            Return New Pen(Color, Width.Hundredths(100 / 72.0F))
        End Function
    End Class

    Public Class Spacing
        Public Property All As Unit = New Unit("0")
    End Class

    Public Class GridLines
        Public Property All As LineDef
        Public Property Left As LineDef
        Public Property Right As LineDef
    End Class

    Public Class Style
        Public Property Font As Font
        Public Property FontBold As Boolean
        Public Property TextAlignHorz As AlignHorzEnum = AlignHorzEnum.Left
        Public Property TextAlignVert As AlignVertEnum = AlignVertEnum.Top
        Public ReadOnly Property Padding As New Spacing
        Public ReadOnly Property GridLines As New GridLines
    End Class

    Public Class DocumentInfo
        Public Property Creator As String
    End Class

    Public Class C1PageSettings
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property LeftMargin As Unit = Unit.Auto
        Public Property TopMargin As Unit = Unit.Auto
        Public Property RightMargin As Unit = Unit.Auto
        Public Property BottomMargin As Unit = Unit.Auto

        Public Sub New()
        End Sub

        ''' <summary>The form the designer writes: paper, margins and printer settings in one call.</summary>
        Public Sub New(ByVal landscape As Boolean, ByVal paperKind As PaperKind, ByVal color As Boolean,
                       ByVal leftMargin As Unit, ByVal topMargin As Unit, ByVal rightMargin As Unit, ByVal bottomMargin As Unit,
                       ByVal paperSource As PaperSourceKind, ByVal paperSourceRawKind As Integer, ByVal paperSize As Object,
                       ByVal resolution As PrinterResolutionKind, ByVal resolutionX As Integer, ByVal resolutionY As Integer)
            ' This stub drops the color, paper source, paper size object and resolution arguments;
            ' the real page settings keep them for the printer.
            Me.Landscape = landscape
            Me.PaperKind = paperKind
            Me.LeftMargin = leftMargin
            Me.TopMargin = topMargin
            Me.RightMargin = rightMargin
            Me.BottomMargin = bottomMargin
        End Sub

        ''' <summary>The paper in hundredths of an inch, turned for landscape.</summary>
        Friend ReadOnly Property PaperSize As SizeF
            Get
                ' This stub takes every paper kind other than A4 as 850 by 1100 hundredths, while
                ' the real page settings use the size of the paper kind chosen.
                Dim s = If(PaperKind = PaperKind.A4, New SizeF(827, 1169), New SizeF(850, 1100))
                Return If(Landscape, New SizeF(s.Height, s.Width), s)
            End Get
        End Property
    End Class

    Public Class PageLayout
        Public Property PageSettings As New C1PageSettings
    End Class

    Public Class PageLayouts
        Public Property [Default] As New PageLayout
    End Class

    ''' <summary>What a render object leaves on the pages: a rectangle in the running height of the
    ''' document and how to draw it there.</summary>
    Friend Class Piece
        Public Page As Integer
        Public Rect As RectangleF
        Public Draw As Action(Of Graphics, RectangleF)
    End Class

    Friend Class Layout
        Public ReadOnly Pieces As New List(Of Piece)
        Public ReadOnly PageHeight As Single
        Public ReadOnly Measurer As Graphics = Graphics.FromImage(New Bitmap(1, 1))

        Public Sub New(ByVal pageHeight As Single)
            Me.PageHeight = pageHeight
        End Sub

        ''' <summary>Moves a block that would cross a page end to the top of the next page.</summary>
        Public Function Fit(ByVal top As Single, ByVal height As Single) As Single
            ' A block taller than a page is neither moved nor split in this stub, so it runs past
            ' the page end; the real document splits such objects across pages.
            If height <= PageHeight AndAlso Math.Floor(top / PageHeight) <> Math.Floor((top + height - 0.01) / PageHeight) Then
                Return CSng(Math.Ceiling(top / PageHeight) * PageHeight)
            End If
            Return top
        End Function

        Public Sub Add(ByVal rect As RectangleF, ByVal draw As Action(Of Graphics, RectangleF))
            Pieces.Add(New Piece With {.Rect = rect, .Draw = draw})
        End Sub
    End Class

    Public MustInherit Class RenderObject
        Protected ReadOnly Document As C1PrintDocument
        Public Property Name As String
        Public Property X As Unit = Unit.Auto
        Public Property Y As Unit = Unit.Auto
        Public Property Width As Unit = Unit.Auto
        Public Property Height As Unit = Unit.Auto
        Public ReadOnly Property Style As New Style

        Protected Sub New(ByVal document As C1PrintDocument)
            Me.Document = document
        End Sub

        ''' <summary>Lays the object out at (left, top) within the width given; returns its bottom.</summary>
        Friend MustOverride Function Place(ByVal layout As Layout, ByVal left As Single, ByVal top As Single, ByVal width As Single) As Single

        Friend Function MakeFont() As Font
            Dim f = If(Style.Font, If(Document.Style.Font, New Font(Drawing.FontFamily.GenericSansSerif, 10)))
            Dim s = If(Style.FontBold, f.Style Or FontStyle.Bold, f.Style)
            Return New Font(f.FontFamily, f.SizeInPoints * 100 / 72, s, GraphicsUnit.World)
        End Function

        Friend Function MakeFormat() As StringFormat
            ' The text is laid out in its cell but not clipped to it (Mono's printer surface clips in the wrong units).
            Dim sf As New StringFormat(StringFormatFlags.NoClip)
            sf.Alignment = CType(Style.TextAlignHorz, StringAlignment)
            sf.LineAlignment = CType(Style.TextAlignVert, StringAlignment)
            Return sf
        End Function
    End Class

    Public Class RenderObjectCollection
        Inherits Collection(Of RenderObject)

        Public Shadows Function Add(ByVal item As RenderObject) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
    End Class

    Public Class RenderText
        Inherits RenderObject
        Public Property Text As String = ""

        Public Sub New(ByVal document As C1PrintDocument)
            MyBase.New(document)
        End Sub

        Friend Function TextHeight(ByVal layout As Layout, ByVal width As Single) As Single
            Return layout.Measurer.MeasureString(Text, MakeFont(), New SizeF(width, Single.MaxValue)).Height
        End Function

        Friend Sub DrawIn(ByVal g As Graphics, ByVal r As RectangleF)
            g.DrawString(Text, MakeFont(), Brushes.Black, r, MakeFormat())
        End Sub

        Friend Overrides Function Place(ByVal layout As Layout, ByVal left As Single, ByVal top As Single, ByVal width As Single) As Single
            Dim w = Me.Width.Hundredths(width)
            Dim h = Me.Height.Hundredths(TextHeight(layout, w))
            top = layout.Fit(top, h)
            layout.Add(New RectangleF(left, top, w, h), AddressOf DrawIn)
            Return top + h
        End Function
    End Class

    Public Class RenderImage
        Inherits RenderObject
        Public Property Image As Image

        Public Sub New(ByVal document As C1PrintDocument)
            MyBase.New(document)
        End Sub

        Friend Overrides Function Place(ByVal layout As Layout, ByVal left As Single, ByVal top As Single, ByVal width As Single) As Single
            If Image Is Nothing Then Return top
            Dim w = Me.Width.Hundredths(Image.Width * 100.0F / Image.HorizontalResolution)
            Dim h = Me.Height.Hundredths(Image.Height * 100.0F / Image.VerticalResolution)
            top = layout.Fit(top, h)
            Dim img = Image
            layout.Add(New RectangleF(left, top, w, h), Sub(g, r) g.DrawImage(img, r))
            Return top + h
        End Function
    End Class

    Public Class TableCell
        Public Property RenderObject As RenderObject
    End Class

    Public Class TableCol
        Public ReadOnly Property Style As New Style
    End Class

    Public Class RenderTable
        Inherits RenderObject
        Private ReadOnly _cells As New Dictionary(Of Point, TableCell)
        Private ReadOnly _cols As New Dictionary(Of Integer, TableCol)

        Public Sub New(ByVal document As C1PrintDocument)
            MyBase.New(document)
        End Sub

        Public ReadOnly Property Cells(ByVal row As Integer, ByVal col As Integer) As TableCell
            Get
                Dim key As New Point(col, row)
                If Not _cells.ContainsKey(key) Then _cells(key) = New TableCell()
                Return _cells(key)
            End Get
        End Property

        Public ReadOnly Property Cols(ByVal index As Integer) As TableCol
            Get
                If Not _cols.ContainsKey(index) Then _cols(index) = New TableCol()
                Return _cols(index)
            End Get
        End Property

        ''' <summary>The line of one side of a cell: the column's own side, else the column's, else the table's.</summary>
        Private Function SideLine(ByVal col As Integer, ByVal side As LineDef) As LineDef
            If _cols.ContainsKey(col) Then
                Dim gl = _cols(col).Style.GridLines
                If side IsNot Nothing Then Return side
                If gl.All IsNot Nothing Then Return gl.All
            End If
            Return Style.GridLines.All
        End Function

        Friend Overrides Function Place(ByVal layout As Layout, ByVal left As Single, ByVal top As Single, ByVal width As Single) As Single
            If _cells.Count = 0 Then Return top
            Dim rows = _cells.Keys.Max(Function(k) k.Y) + 1
            Dim cols = Math.Max(_cells.Keys.Max(Function(k) k.X), If(_cols.Count = 0, 0, _cols.Keys.Max())) + 1
            Dim w = Me.Width.Hundredths(width)
            Dim colW = w / cols
            Dim pad = Style.Padding.All.Hundredths(0)
            Dim minH = MakeFont().GetHeight(layout.Measurer) + 2 * pad
            For r = 0 To rows - 1
                Dim h = minH
                For c = 0 To cols - 1
                    ' Only a RenderText in a cell is measured and drawn in this stub. A cell that
                    ' holds another kind of render object stays empty, while the real table
                    ' renders any object placed in a cell.
                    Dim t = TryCast(If(_cells.ContainsKey(New Point(c, r)), _cells(New Point(c, r)).RenderObject, Nothing), RenderText)
                    If t IsNot Nothing Then h = Math.Max(h, t.TextHeight(layout, colW - 2 * pad) + 2 * pad)
                Next
                top = layout.Fit(top, h)
                ' The spacer-style columns (those with their own lines) are drawn last, so their lines lie on top.
                For Each c In Enumerable.Range(0, cols).OrderBy(Function(i) _cols.ContainsKey(i))
                    Dim cell As New RectangleF(left + c * colW, top, colW, h)
                    Dim t = TryCast(If(_cells.ContainsKey(New Point(c, r)), _cells(New Point(c, r)).RenderObject, Nothing), RenderText)
                    Dim leftLine = SideLine(c, If(_cols.ContainsKey(c), _cols(c).Style.GridLines.Left, Nothing))
                    Dim rightLine = SideLine(c, If(_cols.ContainsKey(c), _cols(c).Style.GridLines.Right, Nothing))
                    Dim horzLine = SideLine(c, Nothing)
                    layout.Add(cell,
                        Sub(g, rc)
                            If t IsNot Nothing Then t.DrawIn(g, RectangleF.Inflate(rc, -pad, -pad))
                            If horzLine IsNot Nothing Then
                                g.DrawLine(horzLine.MakePen(), rc.Left, rc.Top, rc.Right, rc.Top)
                                g.DrawLine(horzLine.MakePen(), rc.Left, rc.Bottom, rc.Right, rc.Bottom)
                            End If
                            If leftLine IsNot Nothing Then g.DrawLine(leftLine.MakePen(), rc.Left, rc.Top, rc.Left, rc.Bottom)
                            If rightLine IsNot Nothing Then g.DrawLine(rightLine.MakePen(), rc.Right, rc.Top, rc.Right, rc.Bottom)
                        End Sub)
                Next
                top += h
            Next
            Return top
        End Function
    End Class

    Public Class RenderArea
        Inherits RenderObject
        Public ReadOnly Property Children As New RenderObjectCollection

        Public Sub New(ByVal document As C1PrintDocument)
            MyBase.New(document)
        End Sub

        ''' <summary>Children with a Y of their own sit there; the others follow one another.</summary>
        Friend Overrides Function Place(ByVal layout As Layout, ByVal left As Single, ByVal top As Single, ByVal width As Single) As Single
            Dim w = Me.Width.Hundredths(width)
            Dim flow = top
            Dim bottom = top
            For Each child In Children
                Dim x = child.X.Hundredths(0)
                Dim y = If(child.Y.IsAuto, flow, top + child.Y.Hundredths(0))
                flow = child.Place(layout, left + x, y, w - x)
                bottom = Math.Max(bottom, flow)
            Next
            Return bottom
        End Function
    End Class

    Public Class C1PrintDocument
        Inherits Component

        Public ReadOnly Property DocumentInfo As New DocumentInfo
        Public ReadOnly Property PageLayouts As New PageLayouts
        Public ReadOnly Property Style As New Style
        Public ReadOnly Property Body As RenderArea
        Private _pieces As New List(Of Piece)
        Private _settings As C1PageSettings
        Private _pageCount As Integer

        Public Sub New()
            Body = New RenderArea(Me)
        End Sub

        ''' <summary>Raised after the pages have been laid out anew.</summary>
        Friend Event PagesChanged As EventHandler

        Public ReadOnly Property PageLayout As PageLayout
            Get
                Return PageLayouts.Default
            End Get
        End Property

        Friend ReadOnly Property PageCount As Integer
            Get
                Return _pageCount
            End Get
        End Property

        ''' <summary>The paper of the laid-out pages, in hundredths of an inch.</summary>
        Friend ReadOnly Property PaperSize As SizeF
            Get
                Return _settings.PaperSize
            End Get
        End Property

        Friend ReadOnly Property Settings As C1PageSettings
            Get
                Return _settings
            End Get
        End Property

        Public Sub Clear()
            Body.Children.Clear()
            _pieces.Clear()
            _pageCount = 0
            RaiseEvent PagesChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Lays the body out on pages of the current page layout.</summary>
        Public Function Generate() As Boolean
            _settings = PageLayout.PageSettings
            Dim paper = _settings.PaperSize
            Dim l = _settings.LeftMargin.Hundredths(100), r = _settings.RightMargin.Hundredths(100)
            Dim t = _settings.TopMargin.Hundredths(100), b = _settings.BottomMargin.Hundredths(100)
            Dim layout As New Layout(paper.Height - t - b)
            Body.Place(layout, 0, 0, paper.Width - l - r)
            _pieces = layout.Pieces
            _pageCount = 1
            For Each p In _pieces
                p.Page = CInt(Math.Floor(p.Rect.Top / layout.PageHeight + 0.0001))
                p.Rect.Offset(l, t - p.Page * layout.PageHeight)
                _pageCount = Math.Max(_pageCount, p.Page + 1)
            Next
            RaiseEvent PagesChanged(Me, EventArgs.Empty)
            Return True
        End Function

        Public Function Reflow() As Boolean
            Return Generate()
        End Function

        ''' <summary>Draws one generated page; the Graphics is in hundredths of an inch from the paper's corner.</summary>
        Friend Sub DrawPage(ByVal g As Graphics, ByVal index As Integer)
            For Each p In _pieces.Where(Function(x) x.Page = index)
                p.Draw(g, p.Rect)
            Next
        End Sub
    End Class

End Namespace
