' Event handlers on the main form drive a parking terminal over an RS232 port and maintain a grid
' of parking rows. Several handlers reset the device by dropping DTR and RTS and raising them
' again, then send short text commands, either single letters or "H4.x" codes. BtnPortAc_Click is
' the handler that sets up and opens the port; several handlers end by enabling the tinen timer.
' The grid's cell-click handler records the selected row in tahsil_id, which the row-removal
' handler later reads.
Imports C1.C1Excel
Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports C1.C1Report
Imports C1.Win.C1Chart
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    Dim _rm As XElement
    'dil dosyası
    Dim kmt As DilSecimi
    Dim terminalPortNo As Integer
    ''' <summary>
    ''' Holds the index of the last clicked grid row as a string; "-1" means no row has been chosen
    ''' yet, so RemoveAt gets -1, throws, and the catch shows the message.
    ''' </summary>
    Dim tahsil_id As String = "-1"

    Private Sub EthernetSifreToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        PortSeriAlDegistir.Enabled = False
        SeriPortToolStripMenuItem.Enabled = False
        EthernetPortToolStripMenuItem.Enabled = False
        ' Clears both the receive and transmit buffers before the command, so nothing left over is
        ' sent or read with it.
        Rs232Port.PurgeBuffer(Rs232.PurgeBuffers.RxClear Or Rs232.PurgeBuffers.TxClear) ' clean
        ' The parking place text is passed as the argument of the command, which ends with a
        ' carriage return.
        Rs232Port.Write("H4.3 " + ParkYeri.Text + "" + vbCr)

        BtnPortAc.Enabled = True

        btndurumLabel1.Text = kmt.Yazi67
        toolleftLabel.Value = 0

    End Sub

    Private Sub PortAcToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)


        ' Holds DTR and RTS low for one second and then high for one second before any command is
        ' sent; EthernetPortToolStripMenuItem_Click repeats the same sequence.
        Rs232Port.Dtr = False
        Rs232Port.Rts = False
        System.Threading.Thread.Sleep(1000)
        Rs232Port.Dtr = True
        Rs232Port.Rts = True
        System.Threading.Thread.Sleep(1000)

        PortSeriAlDegistir.Enabled = True

        ' "A" and "L" are sent as separate writes with an 800 ms gap between them.
        Rs232Port.Write("A")

        System.Threading.Thread.Sleep(800)

        Rs232Port.Write("L")

        btndurumLabel1.Text = kmt.Yazi65
        BtnPortAc.Enabled = False
        toolleftLabel.Value = 0
    End Sub


    Private Sub SeriPortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        EthernetPortToolStripMenuItem.Enabled = False

        ' "H4.2" is followed after 200 ms by a single space, and no carriage return is sent.
        Rs232Port.Write("H4.2")

        System.Threading.Thread.Sleep(200)
        Rs232Port.Write(" ")

        RiSekme.SelectedTab = Params

        ' The timer is set to fire every 1600 ms.
        tinen.Interval = 1600
        tinen.Enabled = True



        PanelSeriPort.Visible = False
        PanelPortSecim.Visible = False
        PanelEthernetPort.Visible = True
    End Sub


    Private Sub BtnPortAc_Click(sender As System.Object, e As System.EventArgs)
        PortSecimPaneli.Enabled = False


        ' Closes any earlier session so that the port number and settings below take effect on the
        ' new Open.
        Rs232Port.Close()  ' RS232 için
        ' The port number comes from terminalPortNo, and the line settings are fixed at 9600 baud, 8
        ' data bits, no parity and 1 stop bit.
        terminalPortNo = portno
        Rs232Port.Port = terminalPortNo
        Rs232Port.BaudRate = 9600
        Rs232Port.DataBit = 8

        Rs232Port.StopBit = Rs232.DataStopBit.StopBit_1
        Rs232Port.Parity = Rs232.DataParity.Parity_None
        Rs232Port.Timeout = 20
        Rs232Port.BufferSize = 2048
        Rs232Port.Open()

        Rs232Port.Dtr = True
        Rs232Port.Rts = True

        ' The buffers are purged, the code waits 200 ms, and the buffers are purged again, so
        ' bytes that arrive after DTR and RTS are raised are dropped before "H4.8" is sent.
        Rs232Port.PurgeBuffer(Rs232.PurgeBuffers.RxClear Or Rs232.PurgeBuffers.TxClear) ' clean

        System.Threading.Thread.Sleep(200)

        Rs232Port.PurgeBuffer(Rs232.PurgeBuffers.RxClear Or Rs232.PurgeBuffers.TxClear) ' clean
        Rs232Port.Write("H4.8")

        tinen.Enabled = True
    End Sub

    Private Sub EthernetPortToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Rs232Port.Dtr = False
        Rs232Port.Rts = False
        System.Threading.Thread.Sleep(1000)
        Rs232Port.Dtr = True
        Rs232Port.Rts = True
        System.Threading.Thread.Sleep(1000)

        PortSeriAlDegistir.Enabled = True

        Rs232Port.Write("A")

        System.Threading.Thread.Sleep(800)

        Rs232Port.Write("L")

        btndurumLabel1.Text = kmt.Yazi65

        RiSekme.SelectedTab = TahsilListeTab

    End Sub


    Private Sub UrunListesiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim toplam As Integer
        Dim silmeHataMesaji As String

        ' Reads the message from the language XML: it finds the Language element named by the
        ' lowercased Localisation/Language value, then takes its Report element at position 138.
        silmeHataMesaji = _rm.Elements("Language").Elements((LCase(_rm.Elements("Localisation").Elements("Language").Value.ToString()))).Elements("Report")(138).Value
        Dim i As Integer


        Try
            DataGridView.Rows.RemoveAt(tahsil_id)
        Catch ex As Exception
            MsgBox(silmeHataMesaji, MsgBoxStyle.Information, Nothing)
        End Try

        ' Rows are renumbered from 1 after a removal, and the final row gets no number. For
        ' example, with 5 rows, indices 0 to 3 get the numbers 1 to 4.
        toplam = DataGridView.Rows.Count
        For i = 0 To toplam - 2
            DataGridView.Rows(i).Cells("STsNo").Value = i + 1
        Next

    End Sub


    Private Sub DataGridView_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            ' A click on a header row gives RowIndex -1, so Rows throws, the catch swallows the
            ' error, and tahsil_id keeps its previous value.
            ParkYeri.Text = TryCast(DataGridView.Rows(e.RowIndex).Cells("STsPark").Value, String)
            PlakaNo.Text = TryCast(DataGridView.Rows(e.RowIndex).Cells("STsPlakNo").Value, String)
            tahsil_id = e.RowIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UrunKapatToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Ekran3.Enabled = False
        PortSeriAlDegistir.Enabled = True
    End Sub

    Private Sub TahsilSilToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        BtnongoruParkEt.Visible = False
        TahsilPlakaNo.Visible = True
        btniptalParkEt.Visible = True
    End Sub

    Private Sub TahsilKapatToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        BtnongoruParkEt.Visible = False
        BtnTahsilAc.Enabled = True
        TahsilPlakaNo.Visible = False
        btniptalParkEt.Visible = False

        ' The fee label is reset to "120", the same value that TahsilGirToolStripMenuItem_Click
        ' sets.
        Parkucretlabel.Text = "120"
        Try
            Rs232Port.PurgeBuffer(Rs232.PurgeBuffers.RxClear Or Rs232.PurgeBuffers.TxClear) ' clean
            ' "H4.2" is sent first, and 300 ms later "H4.9" with the plate number and a carriage
            ' return. If a write throws, Msg13 is shown and the plate box is not cleared.
            Rs232Port.Write("H4.2")

            System.Threading.Thread.Sleep(300)
            Rs232Port.Write(("H4.9 " + TahsilPlakaNo.Text + "" + vbCr))

            tinen.Enabled = True
            TahsilPlakaNo.Text = ""

        Catch ex As System.Exception

            MsgBox(kmt.Msg13, MsgBoxStyle.Exclamation)

        End Try

    End Sub

    Private Sub TahsilGirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Puts the form into edit mode: it enables the entry controls and print buttons, clears
        ' ReadOnly on the text boxes, and disables gosterParcabtn.
        DescKartToolStrip3.Enabled = True
        Parkucretlabel.Text = "120"
        KucukParkPuan.Visible = False
        ParkEtUpDw.Enabled = True
        DescKartTahsilToplamTable.Enabled = True
        BtnParkEt.Visible = True
        gosterParcabtn.Enabled = False
        Me.MerkezTableTextBox.ReadOnly = False
        Me.SaatlerigirerkenTextBox.ReadOnly = False
        Me.SaatlerGirisiTextBox.ReadOnly = False
        Me.TarihlerGirisiTextBox.ReadOnly = False
        Me.PlakaCTandemTextBox.ReadOnly = False
        Me.PlakaCekiciTextBox.ReadOnly = False
        Me.DorsePlakaTextBox.ReadOnly = False
        Me.DorsePlakaTandemTextBox.ReadOnly = False
        Me.PlakalarigirerkenTextBox.ReadOnly = False
        Me.DorseTipiTextBox.ReadOnly = False
        Me.FirmaAdiTextBox.ReadOnly = False
        Me.SoforAdSoyadTextBox.ReadOnly = False
        SayfaOnizlemeBtn.Enabled = True
        BtnYazdir.Enabled = True
        brnetTahsil.Enabled = True
        RierCikistltab.Enabled = True
        RierimizTolstrip.Enabled = True
        Me.NotTextBox.ReadOnly = False
        Me.AciklamaTextBox.ReadOnly = False
    End Sub

End Class
