' Persists the operator's chosen COM port and the contact grid across runs and sets the form's
' starting state. On close, the form stops any open modem connection, writes the port to the
' current user's registry and writes every grid row to backup.txt as a count line followed by 15
' value lines per row, then exits the application. On load, it reads the XML settings file,
' creates working folders, restores the port, disables timers and locks display fields, then
' rebuilds the grid from backup.txt in the same field order.
Imports System.Net.Sockets
Imports System.IO

Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    Private DilSecimi As DilSecimi
    Friend vSocket As Socket
    ''' <summary>
    ''' An upper bound of 100 gives 101 slots, indices 0 through 100.
    ''' </summary>
    Friend vArray(100) As String
    Dim UzakBaglanti As String
    Dim kayitSayisi As Integer
    Dim baglantiAcik As Boolean

    Private Sub GprsModem_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saved here and read back in GprsModem_Load, so the port survives restarts.
        Microsoft.Win32.Registry.CurrentUser.SetValue("COMPortu", COMPortu.Text)
        Try
            ' Only when baglisa is True are the thread and socket torn down; any exception is
            ' swallowed so saving and exit still run.
            If baglisa = True Then
                th.Abort()
                ModemSocket.Shutdown(Net.Sockets.SocketShutdown.Both)
                ModemSocket.Close()
            End If
        Catch ex As Exception
        End Try
        ' Clears all 101 slots, matching the declared bound.
        For i = 0 To 100
            vArray(i) = Nothing
        Next
        ' A relative path resolves against the current working directory, the same place the load
        ' handler reads from.
        Dim sw As New StreamWriter("backup.txt")
        Try
            Dim yedek As Integer
            ' yedek starts at zero, so this is RowCount minus one; with 3 rows the header line is
            ' 2 and the loop covers indices 0 through 2.
            yedek = KisiListesi.RowCount + (yedek - 1)
            sw.WriteLine(yedek)
            For i = 0 To yedek
                ' The order of these 15 writes is the record layout the load loop reads; changing
                ' one side means changing the other.
                sw.WriteLine(KisiListesi.Rows(i).Cells(cAd.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cSoyad.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cTelefonNo.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cEmail.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cAciklama.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cileti.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(STATE.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cFirma.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(cAltFirma.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c1.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c2.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c3.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c4.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c5.Index).Value)
                sw.WriteLine(KisiListesi.Rows(i).Cells(c6.Index).Value)
            Next
            ' The writer is closed on both paths so lines already written are flushed even if a
            ' row read fails.
            sw.Close()
        Catch ex As Exception
            sw.Close()
        End Try
        Application.Exit()
    End Sub

    Private Sub GprsModem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One parsed XElement is loaded from the application folder plus xmlD and shared by all
        ' the fields below.
        xml = XElement.Load(My.Application.Info.DirectoryPath & xmlD)
        _Onay = xml : XMLDoc = xml : _xmlServerProfil = xml : ayarlar = xml
        dcmxml = xml : dilDosyasi = xml : gosterge_veri = dil
        TabControl.SelectedTab = rPortOptions
        Dim wPath As String = "C:\PanelCalisma"
        Dim wDirInfo As System.IO.DirectoryInfo
        If Not System.IO.Directory.Exists(wPath) Then
            wDirInfo = System.IO.Directory.CreateDirectory(wPath)
        End If
        Try
            ' GetValue returns Nothing when the value was never saved; ToString then throws and
            ' the catch falls back to COM1.
            Dim son As String = Microsoft.Win32.Registry.CurrentUser.GetValue("COMPortu").ToString
            COMPortu.Text = son
        Catch ex As Exception
            COMPortu.Text = "COM1"
        End Try
        Try
            ' Takes the second Path element under Application and the lowercased sADINIZ value; if
            ' there are fewer than two, Value throws and the catch skips folder creation.
            Dim sonhafiza As String = xml.Elements("Application").Elements(LCase(sADINIZ.Value())).Elements("Path").ElementAtOrDefault(1).Value.ToString
            If Not System.IO.Directory.Exists(sonhafiza) Then
                wDirInfo = System.IO.Directory.CreateDirectory(sonhafiza)
            End If
        Catch ex As Exception
        End Try

        UzakBaglanti = SelectFirma.SecimYap
        TextYazi()
        ' Timers start disabled and these fields start read-only or hidden; 18000 ms here is 18
        ' seconds.
        timer.Enabled = False
        timer.Interval = 18000

        MessageTimer.Enabled = False
        PulseTimer.Enabled = False
        incomingMessageToolStripMenuItem.Enabled = False

        beatsTimer.Enabled = False

        timerfinish.Enabled = False

        TelSayisi.ReadOnly = True
        GprsIMEI.ReadOnly = True
        GprsModel.ReadOnly = True
        RSSI.Visible = False

        timerGPRSTelno.Enabled = False
        RSSIBit.Visible = False
        M24.Visible = False
        InternetBaglantisi.Visible = False
        BeatsPatientName.Visible = False
        BeatsPatientBirthDate.Visible = False
        BeatsPatientSocialInsurance.Visible = False

        GprsNot.ReadOnly = True
        GprsFirmaAdi.DropDownStyle = ComboBoxStyle.DropDownList
        iLkGPRSsaat.ReadOnly = True
        iLkGPRStarih.ReadOnly = True

        sonGPRSsaat.ReadOnly = True
        SonGPRStarih.ReadOnly = True
        TelSayisi.ReadOnly = True
        GprsModel.ReadOnly = True
        GprsIMEI.ReadOnly = True

        iLkGPRSsaat.ReadOnly = True
        iLkGPRStarih.ReadOnly = True
        SonGPRStarih.ReadOnly = True
        sonGPRSsaat.ReadOnly = True

        sGPRSsaat1.ReadOnly = True
        sGPRSdkk1.ReadOnly = True
        sGPRSssn1.ReadOnly = True

        sGPRSsaat2.ReadOnly = True
        sGPRSdkk2.ReadOnly = True
        sGPRSssn2.ReadOnly = True

        beastsChannelLimit.ReadOnly = True
        RealChannelAmount.ReadOnly = True
        RealChannelFreq.ReadOnly = True
        beatsYazi.ReadOnly = True
        beastsTemp.ReadOnly = True

        m24baudrate.Visible = False
        m18baudrate.Visible = False
        m96baudrate.Visible = False
        m10baudrate.Visible = False
        m24bit.Visible = False
        m18bit.Visible = False
        m96bit.Visible = False
        m10bit.Visible = False

        m24baudrate.ReadOnly = True
        m18baudrate.ReadOnly = True
        m96baudrate.ReadOnly = True
        m10baudrate.ReadOnly = True
        m24bit.ReadOnly = True
        m18bit.ReadOnly = True
        m96bit.ReadOnly = True
        m10bit.ReadOnly = True

        beastsTimer.Enabled = False
        ' 1400 ms, set while the timer is still disabled.
        beastsTimer.Interval = 1400

        BeatsBasalDoseRateTimer.Visible = False
        BeatsBasalDefaultDoseRate.Visible = False
        ExtendedBasalTimer.Visible = False

        Try
            If File.Exists("backup.txt") Then
                Dim oku As New StreamReader("backup.txt")
                Try
                    ' The header line sets how many records to read.
                    kayitSayisi = CInt(oku.ReadLine())

                    If kayitSayisi = 0 Then
                        kayitSayisi = 1
                    End If

                    ' A header of 0 is raised to 1 and then lowered to 0, so one record is read; a
                    ' header of 3 becomes 2 and reads records 0 through 2.
                    kayitSayisi = kayitSayisi - 1
                    Dim yedekokunan As String = 0


                    For i = 0 To kayitSayisi
                        Dim patientName As String = oku.ReadLine
                        Dim patientSurname As String = oku.ReadLine
                        Dim patientNo As String = oku.ReadLine
                        Dim patientEmail As String = oku.ReadLine
                        Dim patientAdress As String = oku.ReadLine
                        Dim iletiIcindekiler As String = oku.ReadLine
                        Dim iletiState As String = oku.ReadLine
                        ' Not stored in backup.txt, so each record has 15 lines and this slot
                        ' stays Nothing.
                        Dim iletiTipi As String = Nothing
                        Dim patientFirm As String = oku.ReadLine
                        Dim patientAltFirm As String = oku.ReadLine


                        Dim ek1, ek2, ek3, ek4, ek5, ek6 As String
                        ek1 = oku.ReadLine
                        ek2 = oku.ReadLine
                        ek3 = oku.ReadLine
                        ek4 = oku.ReadLine
                        ek5 = oku.ReadLine
                        ek6 = oku.ReadLine

                        ' The 16 values fill grid columns by position, with the eighth left empty.
                        Dim rowArray As Object() = {patientName, patientSurname, patientNo, patientEmail, patientAdress, iletiIcindekiler, iletiState, iletiTipi, patientFirm, patientAltFirm, ek1, ek2, ek3, ek4, ek5, ek6}
                        KisiListesi.Rows.Add(rowArray)
                    Next
                    KisiListesi.DefaultCellStyle.BackColor = Color.Empty
                    KisiListesi.AlternatingRowsDefaultCellStyle.BackColor = Color.PaleGoldenrod
                Catch ex As Exception
                    oku.Close()
                Finally
                    oku.Close()
                End Try

            End If
        Catch ex As Exception
            ' Reached only for errors the inner handler does not catch, such as failing to open
            ' the file.
            MsgBox(DilSecimi.Msg1, MsgBoxStyle.Information)
        End Try

    End Sub
End Class
