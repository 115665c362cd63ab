' Runs a countdown-driven calibration test over a serial port and prints an analysis grid for the
' AnaSayfa form. Each tick of a timer lowers the number in L_SiraNo; at zero it pulses the port's
' control lines, sends two commands, loads a limit from XmlTnmEl and returns to the settings tab.
' BaskiHazirla shows a print dialog, configures DocToPrint and builds PgsYazdir. Preview and print
' both call it first and go on only if the dialog is accepted. PrintToPrint then draws pages
' through PgsYazdir, so it must run after BaskiHazirla.
Imports System.Xml.Linq
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Threading.Timer
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form
    Private XmlTnmEl As XElement
    Delegate Sub SetDisplay(ByVal Text As String)
    Private Delegate Sub CommEventDelegate(ByVal source As Rs232, ByVal mask As Rs232.EventMasks)
    Dim PgsYazdir As cDataGridViewPrinter
    Private BtnKomRs232 As Rs232
    Private Sub Tmr_CalibrasyonTestGoster_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Val reads the label as a number, and each tick lowers it by one, so a label showing 3
        ' reaches 0 after three ticks.
        L_SiraNo.Text = Val(L_SiraNo.Text) - 1


        ' The timer is disabled at zero, so the port sequence below runs once per countdown.
        If L_SiraNo.Text = 0 Then
            Tmr_CalibrasyonTestGoster.Enabled = False
            ' DTR and RTS are dropped for 200 ms and then raised again before any command is
            ' written.
            BtnKomRs232.Dtr = False
            BtnKomRs232.Rts = False
            System.Threading.Thread.Sleep(200)
            BtnKomRs232.Dtr = True
            BtnKomRs232.Rts = True
            System.Threading.Thread.Sleep(200)
            BtnKomRs232.Write(PlvXmlIleriAl(5204))
            System.Threading.Thread.Sleep(800)
            BtnKomRs232.Write(PlvXmlIleriAl(5217))

            ' The value is item 147 of a list whose parent is chosen by the lowercased value of
            ' another setting. Fewer than 148 items makes this index fail.
            TxtMMaksLimit.Text = XmlTnmEl.Elements(PlvXmlIleriAl(7077)).Elements(LCase(XmlTnmEl.Elements(PlvXmlIleriAl(5382)).Elements(PlvXmlIleriAl(5395)).Value.ToString)).Elements(PlvXmlIleriAl(7094))(147).Value
            Tabs.SelectedTab = TpAyar
            GrpAna.Enabled = True

        End If


    End Sub

    Private Sub BtnCalibrasyonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The countdown starts from whatever number the label already holds.
        Tmr_CalibrasyonTestGoster.Enabled = True
    End Sub

    Private Sub BtnEtiketBaskiSonlandir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both buffers are cleared so that older bytes are not mixed with the two commands that
        ' follow.
        BtnKomRs232.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
        BtnKomRs232.Write(PlvXmlIleriAl(5493))
        Thread.Sleep(100)
        BtnKomRs232.Write(PlvXmlIleriAl(7227))
        Tmr_AnalizBitis.Enabled = True


    End Sub

    Private Function BaskiHazirla() As Boolean
        ' This uses the same lookup path as the limit at item 141. It gives the title used as both
        ' the document name and the grid header.
        Dim DocumentName As String = XmlTnmEl.Elements(PlvXmlIleriAl(7077)).Elements(LCase(XmlTnmEl.Elements(PlvXmlIleriAl(5382)).Elements(PlvXmlIleriAl(5395)).Value.ToString)).Elements(PlvXmlIleriAl(7094))(141).Value

        Dim PrintDialog1 As New PrintDialog
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.PrintToFile = False
        PrintDialog1.ShowHelp = False
        PrintDialog1.ShowNetwork = False

        ' Cancelling returns False, so neither preview nor print runs.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DocToPrint.DocumentName = DocumentName

            DocToPrint.PrinterSettings = PrintDialog1.PrinterSettings
            DocToPrint.DefaultPageSettings = PrintDialog1.PrinterSettings.DefaultPageSettings

            DocToPrint.DefaultPageSettings.Margins = New Printing.Margins(40, 40, 40, 40)

            ' Landscape is set after the printer's default page settings are copied, so it
            ' overrides them.
            DocToPrint.DefaultPageSettings.Landscape = True

            PgsYazdir = New cDataGridViewPrinter(PgsAnaliz1, DocToPrint, True, True, DocumentName, New Font(PlvXmlIleriAl(7236), 22, FontStyle.Bold, GraphicsUnit.Point), Color.Red, True)

            Return True
        End If
        Return False
    End Function
    Private Sub PrintToPrint(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Try
            ' A True result sets HasMorePages, so PrintDocument raises PrintPage again. False ends
            ' the job.
            Dim bContinue As Boolean = PgsYazdir.DrawDataGridView(e)
            If bContinue Then
                e.HasMorePages = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BaskiHazirla() Then
            Previewer.Document = DocToPrint
            Previewer.ShowDialog()
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BaskiHazirla() Then
            DocToPrint.Print()
        End If
    End Sub

    Private Sub BtnRefreshData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
