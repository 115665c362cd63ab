' Sums the amounts stored per day in an XML data file, lists one total per day in a grid, and
' turns that grid into a printable report. On load the form reads a language file and the data
' file, sets its captions through Dil_Ayarla, and fills Exc_DayFlx. Exc_Btn2 rebuilds the C1D
' document from the grid, a resource image and a title, then enables Exc_Btn1. Exc_Btn1 applies an
' A4 portrait layout, shows C1D in C1Pane and prints it. The grid, both XML trees and C1D are the
' state these handlers share.
Imports C1.C1Excel
Imports System.Drawing
Imports C1.C1Preview
Imports C1.Win.C1Preview
Imports C1.Win.C1FlexGrid
Imports System.Xml
Imports System.Linq
Public NotInheritable Class Excell_GunTop
    ''' <summary>
    ''' Language texts: each caption is taken by position from dayParaGun, under the element named
    ''' by the lowercased text of Giris.TxtLang.
    ''' </summary>
    Dim __xmlDoc As XElement
    ''' <summary>
    ''' Data tree read as tarih/yil/ay/gun/degerler; the report also reads parabirim/des and DD/FAVM
    ''' from it.
    ''' </summary>
    Dim DayPara As XElement
    ''' <summary>
    ''' Single-space separator used when joining the report title.
    ''' </summary>
    Dim ws As String = " "
    Private Sub Excell_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        __xmlDoc = XElement.Load(My.Application.Info.DirectoryPath & "\myLangXml.Xml")
        DayPara = XElement.Load(My.Application.Info.DirectoryPath & "\XML\DayPara.xml")
        ' Dil_Ayarla reads __xmlDoc, so it must run after the load above.
        Call Dil_Ayarla()
        ' Printing stays off until Exc_Btn2 has generated a document.
        Exc_Btn1.Enabled = False
        C1D.Clear()
        ' Layout is a fixed row-number column, a date column and a total column, under one fixed
        ' header row.
        Exc_DayFlx.Cols.Count = 3
        Exc_DayFlx.Cols.Fixed = 1
        Exc_DayFlx.Rows.Count = 1
        Exc_DayFlx.Rows.Fixed = 1
        Exc_DayFlx(0, 1) = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(8).Value
        Exc_DayFlx(0, 2) = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(10).Value
        Exc_DayFlx.Rows(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter

        Dim GnTop As Decimal = 0
        ' i is the next grid row to fill. It only advances when a day succeeds, so the rows stay
        ' contiguous.
        Dim i As Integer = 1
        Dim j As Integer = 0
        Dim SatirAdeti As Integer
        Dim Yeni As Integer = 0

        ' Months and days are picked by element position, with i2 from 1 to 12 and i1 from 1 to 31
        ' inside each year.
        For i3 = 0 To DayPara.Element("tarih").Elements("yil").Count - 1 Step +1
            For i2 = 1 To 12 Step +1
                For i1 = 1 To 31 Step +1


                    SatirAdeti = DayPara.<tarih>.<yil>(i3).<ay>(i2).<gun>(i1).<degerler>.Count

                    ' A day with no values gets no row.
                    If SatirAdeti = 0 Then
                        GoTo sonra
                    End If

                    Try

                        ' The row is added before summing so that the Catch can remove it if a
                        ' value fails to parse.
                        Exc_DayFlx.Rows.Count += 1
                        For tikla = 0 To SatirAdeti - 1 Step +1
                            ' The values are written with a decimal point and read so in every
                            ' culture: "12.50" is 12.5.
                            GnTop = (GnTop + Double.Parse(DayPara.Element("tarih").Elements("yil")(i3).Elements("ay")(i2).Elements("gun")(i1).Elements("degerler")(tikla).Value, Globalization.CultureInfo.InvariantCulture))
                        Next
                        Exc_DayFlx(i, 0) = i
                        ' The date is written as day.month. followed by the first text node of the
                        ' yil element; i1=5 and i2=3 give "5.3." plus that text.
                        Exc_DayFlx(i, 1) = i1 & "." & i2 & "." & DayPara.<tarih>.<yil>(i3).Nodes.OfType(Of XText).First.Value
                        ' For example, values "12.50" and "3" give a total of 15.5.
                        Exc_DayFlx(i, 2) = GnTop
                        i = i + 1
                        GnTop = 0

                    Catch ex As Exception
                        ' On failure the partial sum and the new row are dropped. Because i is
                        ' unchanged, the next day reuses that row index.
                        GnTop = 0
                        Exc_DayFlx.Rows.Count -= 1
                        MsgBox(ex.Message)
                    End Try
sonra:
                Next
            Next
        Next

    End Sub
    ''' <summary>
    ''' Sets both button captions and the form title from fixed positions in the language entry;
    ''' __xmlDoc must already be loaded.
    ''' </summary>
    Public Sub Dil_Ayarla()
        'XML Dil Dosyasından Form Elemanlarını Doluyor
        Exc_Btn1.Text = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(11).Value
        Exc_Btn2.Text = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(9).Value
        Me.Text = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(28).Value
    End Sub
    Private Sub Exc_Btn1_Click(sender As Object, e As EventArgs) Handles Exc_Btn1.Click
        ' The results A and PP of Generate and Print are not checked.
        Dim myLayout As New PageLayout
        myLayout.PageSettings = New C1PageSettings

        myLayout.PageSettings.BottomMargin = New Unit(".")
        myLayout.PageSettings.TopMargin = New Unit(".")
        myLayout.PageSettings.LeftMargin = 0
        myLayout.PageSettings.RightMargin = 0
        myLayout.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4

        C1D.PageLayouts.Default = myLayout
        C1D.PageLayout.PageSettings.Landscape = False
        ' Generating again lays out the content that Exc_Btn2 put in C1D using the new page
        ' settings.
        Dim A As Boolean = C1D.Generate()

        C1Pane.Document = C1D
        C1Pane.HideMarginsState = C1.Win.C1Preview.HideMarginsFlags.All
        C1Pane.HideMargins = 0
        C1Pane.ZoomMode = C1.Win.C1Preview.ZoomModeEnum.WholePage
        Dim PP As Boolean = C1Pane.Print()

    End Sub

    Private Sub Exc_Btn2_Click(sender As Object, e As EventArgs) Handles Exc_Btn2.Click

        Dim bmp As New Bitmap(My.Resources.akim)

        If __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(12).ToString = DayPara.<DD>.<FAVM>(0).Attributes()(0).Value Then
            bmp = My.Resources.akim
        End If

        ' The picture shape wraps the bitmap at 2475 by 1016, and its Image becomes the banner.
        Dim xlPicture As New C1.C1Excel.XLPictureShape((bmp), 3, 3, 2475, 1016)
        ' Clearing first makes a repeated click replace the content instead of adding to it.
        C1D.Clear()
        Dim ChartImage As New RenderImage(C1D)
        ChartImage.Name = "MyBanner"
        ChartImage.Image = xlPicture.Image
        ChartImage.Width = "2475"
        ChartImage.Height = "1016"
        ChartImage.X = "1"
        ChartImage.Y = 0

        Dim TitleText As New RenderText(C1D)

        ' The title joins two header captions, the currency description from parabirim/des and
        ' further captions, with ws between parts.
        TitleText.Text = __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(8).Value & _
                                         ws & __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(10).Value & _
                                         ws & "-" & ws & DayPara.Element("parabirim").Element("des").Value & _
                                         ws & __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(11).Value & _
                                         ws & __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(13).Value & _
                                         ws & DayPara.Element("parabirim").Element("des").Value & _
                                         ws & __xmlDoc.Elements("dayParaGun").Elements(LCase(My.Forms.Giris.TxtLang.Text.ToString)).ElementAt(10).Value
        TitleText.Style.TextAlignHorz = AlignHorzEnum.Left
        TitleText.Style.TextAlignVert = AlignVertEnum.Center
        TitleText.Style.FontBold = True
        TitleText.Width = Unit.Auto
        TitleText.Y = 0

        ' colI is 2 for the three columns set on load.
        Dim rowI As Integer = (Exc_DayFlx.Rows.Count - 1)
        Dim colI As Integer = (Exc_DayFlx.Cols.Count - 1)

        C1D.Style.Font = New System.Drawing.Font(".", 12, System.Drawing.FontStyle.Regular)
        Dim t3 As New RenderTable(C1D)
        t3.Style.Padding.All = "0.05*1440,Twips"

        ' The left block takes grid rows 0 to floor(rowI/2), header included, into table columns 0
        ' to colI.
        For r As Integer = 0 To Math.Floor(rowI / 2)
            For c = 0 To colI
                Dim tx2 As New RenderText(C1D)
                tx2.Text = Exc_DayFlx(r, c) & "."
                tx2.Style.TextAlignHorz = AlignHorzEnum.Right
                tx2.Style.TextAlignVert = AlignVertEnum.Center
                t3.Cells(r, c).RenderObject = tx2
            Next
        Next
        ' The right block moves the remaining rows up by the half and places them in columns 4 and
        ' on; at r equal to the half it writes the header into table row 0. With rowI=5 the half
        ' is 2: the left block holds rows 0-2, and the right block holds the header plus rows 3-5
        ' in table rows 1-3.
        For r As Integer = Math.Floor(rowI / 2) To rowI
            For c = 0 To colI

                Dim tx2 As New RenderText(C1D)
                If (r - Math.Floor(rowI / 2)) = 0 Then
                    tx2.Text = Exc_DayFlx(0, c) & "."
                Else

                    tx2.Text = Exc_DayFlx(r, c) & "."
                End If

                tx2.Style.TextAlignHorz = AlignHorzEnum.Right
                tx2.Style.TextAlignVert = AlignVertEnum.Center
                t3.Cells(r - Math.Floor(rowI / 2), c + 4).RenderObject = tx2
            Next
        Next
        t3.Style.GridLines.All = New LineDef(".", Color.Black)
        ' Column 3 is the gap between the blocks. Its inner lines are white and its edges black,
        ' so each block looks boxed.
        t3.Cols(3).Style.GridLines.All = New LineDef(".", Color.White)
        t3.Cols(3).Style.GridLines.Left = New LineDef(".", Color.Black)
        t3.Cols(3).Style.GridLines.Right = New LineDef(".", Color.Black)
        ' The table starts 6 inches down, below the title and banner.
        t3.Y = "6*1440,Twips"

        Dim area1 As New RenderArea(C1D)
        Dim i1 = area1.Children.Add(TitleText)
        Dim i2 = area1.Children.Add(ChartImage)
        Dim i3 = area1.Children.Add(t3)
        Dim i_ = C1D.Body.Children.Add(area1)
        ' Reflow and Generate update the pages to the new body before printing is enabled below.
        Dim A As Boolean = C1D.Reflow()

        Dim B As Boolean = C1D.Generate()


        Exc_Btn1.Enabled = True

    End Sub

End Class
