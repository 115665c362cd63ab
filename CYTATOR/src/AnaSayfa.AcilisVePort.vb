' Startup and serial-link setup for the main form. On load it reads the XML language and
' definition files, sets up folders and control states, and reads the user's choice from the
' SelectFirma form. The value "DataLogger" picks the logger tab, the registry key SERIALPORT10,
' 9600 baud and the ALRM/RCV commands. Any other value uses SERIALCN, 19200 baud and
' RCVCONT/ECHO1. portkur opens one shared Rs232 object, and the enabled timers later call
' Portverisi, which copies received bytes into PortBuffer as decimal text and PortBuffer10 as hex
' text.
Imports System.Windows.Forms
Imports C1.Win.C1Chart
Imports System.Drawing
Imports System.IO
Imports C1.Win.C1Report
Imports C1.C1Excel
Imports C1.Win.C1Input
Imports Microsoft.Win32
Partial Public NotInheritable Class AnaSayfa
    Inherits Form

    Dim _element As XElement

    Dim ds As DilSecimi
    ''' <summary>
    ''' Holds the bytes of the latest read as decimal strings, one byte per slot; PortBuffer10 below
    ''' holds the same bytes as uppercase hex strings without padding.
    ''' </summary>
    Friend PortBuffer(2047) As String
    Friend PortBuffer10(2047) As String
    Dim portbuf As String
    Dim SecimYap As String
    Dim kayitSayisi As Integer
    Dim portno As Integer
    ''' <summary>
    ''' CFG, SeriPort and Rs232Tb all end up pointing to the one Rs232 object made in portkur.
    ''' </summary>
    Dim CFG, SeriPort, Rs232Tb As Rs232
    Private Sub AnaSayfa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _element = XElement.Load(My.Application.Info.DirectoryPath & "\Dil.xml")
        elem = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Logger.xml")
        _rm = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Rapor.xml")
        xmlDil = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Tanim.xml") : XmlTnmEl = xmlDil : yaziDil = dilkont

        ' "\Temp" is rooted, so the folder is checked and created at the root of the current
        ' drive, not beside the program.
        Dim tmp As String = "\Temp"

        If System.IO.Directory.Exists(tmp) Then

        Else
            Directory.CreateDirectory(tmp)
        End If

        Try
            ' GetValue returns Nothing when the value is missing, so ToString throws and the
            ' version falls back to "1.0".
            kdiver.Text = Registry.CurrentUser.GetValue("DKVERSIYON").ToString()
        Catch ex As Exception
            kdiver.Text = "1.0"
        End Try

        Dim yedek As String

        Try
            ' The text of ayarlar/secim, in lower case, names the language element under dil. The
            ' second "yol" element there (index 1) is the backup folder. Any lookup failure is
            ' ignored and no folder is made.
            yedek = _element.Elements("dil").Elements(LCase(_element.Elements("ayarlar").Elements("secim").Value.ToString())).Elements("yol")(1).Value.ToString
            If System.IO.Directory.Exists(yedek) Then

            Else
                Directory.CreateDirectory(yedek)
            End If
        Catch ex As Exception

        End Try

        ' The port and logger controls start disabled and are turned on again only in DataLogger
        ' mode.
        portkurtxt.Enabled = False
        PortkurBTN.Enabled = False
        PortkapatBTN.Enabled = False
        portnotxt.Enabled = False
        veriokuyButton.Enabled = False
        verikaydetBTN.Enabled = False
        Temizle2btn.Enabled = False
        ManuelisimEntry.Enabled = False

        ' This form reads the mode chosen on SelectFirma, so SelectFirma must already hold its
        ' choice when this form loads.
        SecimYap = My.Forms.SelectFirma.SecimYap
        If SecimYap = "DataLogger" Then
            Table_Para.SelectedTab = ANLIK2_btn

            portkurtxt.Enabled = True
            PortkurBTN.Enabled = True
            PortkapatBTN.Enabled = True
            portnotxt.Enabled = True
            veriokuyButton.Enabled = True
            verikaydetBTN.Enabled = True
            Temizle2btn.Enabled = True
            ManuelisimEntry.Enabled = True

        End If

        TextYazi()
        ' Timer6 is given an 18,000 ms (18 s) period here but is not started.
        Timer6.Interval = 18000
        ALINANVERI.Enabled = False
        radrcvcont.Enabled = False

        radpowerbtn.Enabled = False
        radsetupbtn.Enabled = False
        radsutdep.ReadOnly = True
        radekslimit.ReadOnly = True
        radyuks.ReadOnly = True
        radaclist.Enabled = False
        radaclist.Interval = 3800
        PRTDNME.Visible = False
        Timer12.Enabled = False
        ALRM.Enabled = False
        Temizle_baglanti.Visible = False
        radpass.Visible = False
        ALRM12.Visible = False
        D_Sever12.Visible = False
        Temizle.Visible = False
        Pic_btn.Visible = False
        AnaLogoCiz1.Visible = False
        Temizledal.Visible = False
        vanapaslog.Visible = False
        PictureBox1params.Visible = False

        radbilgi.ReadOnly = True
        Combo2param.DropDownStyle = ComboBoxStyle.DropDownList
        CB6.DropDownStyle = ComboBoxStyle.DropDownList

        radparlutfen.ReadOnly = True
        txtmodelno.ReadOnly = True
        txtmarkaadi.ReadOnly = True
        txtseriid.ReadOnly = True
        txtaccones.ReadOnly = True
        txtmfgdate.ReadOnly = True

        radsutdep10.ReadOnly = True
        radekslimit10.ReadOnly = True
        radyuks10.ReadOnly = True
        _BOX1param1.ReadOnly = True
        _BOX1param2.ReadOnly = True
        params1.ReadOnly = True
        params2.ReadOnly = True
        params3.ReadOnly = True

        Label55.Visible = False
        Label56.Visible = False
        Label57.Visible = False
        Label98.Visible = False
        Label83.Visible = False
        Label89.Visible = False

        params_ALRM1_btn.Enabled = False
        params_ALRM1_btn.Interval = 1100
        params_rcvparams_btn.Interval = 700

        ANALOG_ALRM.Visible = False
        RADARLOG.Visible = False
        DIJITAL_ALRM.Visible = False
        params_rcvparams_btn.Enabled = False


        Dim i As Integer

        ' Each serial port found on the machine is offered in both port lists, CB6 for normal mode
        ' and Combo1param for DataLogger mode.
        For i = 0 To (My.Computer.Ports.SerialPortNames.Count - 1)
            CB6.Items.Add(My.Computer.Ports.SerialPortNames(i))
            Combo1param.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next i

        Try
            PRTDNME.Text = Registry.CurrentUser.GetValue("SERIALPORT").ToString()
        Catch ex As Exception

        End Try

        Try
            ' A missing registry value makes ToString throw here. That shows Msg1 and leaves Load
            ' through Exit Sub, so portkur is not called and no port is opened.
            If SecimYap = "DataLogger" Then
                params_ALRM1_btn.Interval = 2400
                Combo1param.Text = Registry.CurrentUser.GetValue("SERIALPORT10").ToString()
                tmspA.Text = ds.Yazi70
                If File.Exists("veriL.dkd") Then
                    Dim Okuyucu As New StreamReader("veriL.dkd")
                    Try

                        ' The first line of veriL.dkd is a count n. The loop then reads n+1 rows
                        ' of ten lines each: a count of 2 reads 3 rows, or 30 lines. Each row
                        ' becomes one grid row with ten cells.
                        kayitSayisi = Okuyucu.ReadLine() ' dosyanınbir satırını okur
                        Dim sonuc1 As String = "0"

                        For i = 0 To kayitSayisi
                            Dim sat As String = Okuyucu.ReadLine()
                            Dim sat2 As String = Okuyucu.ReadLine()
                            Dim sat3 As String = Okuyucu.ReadLine()
                            Dim sat4 As String = Okuyucu.ReadLine()
                            Dim sat5 As String = Okuyucu.ReadLine()
                            Dim sat6 As String = Okuyucu.ReadLine()
                            Dim sat7 As String = Okuyucu.ReadLine()
                            Dim sat8 As String = Okuyucu.ReadLine()
                            Dim sat9 As String = Okuyucu.ReadLine()
                            Dim sat10 As String = Okuyucu.ReadLine()


                            Dim alarmlistrow As Object() = {sat, sat2, sat3, sat4, sat5, sat6, sat7, sat8, sat9, sat10}
                            Dim rows As Integer = DataGridView1520.Rows.Add(alarmlistrow)

                        Next
                        DataGridView1520.DefaultCellStyle.BackColor = Color.Empty
                        DataGridView1520.AlternatingRowsDefaultCellStyle.BackColor = Color.PaleGoldenrod

                    Catch ex As Exception
                        Okuyucu.Close()

                    Finally
                        Okuyucu.Close()
                    End Try
                End If
            Else
                CB6.Text = Registry.CurrentUser.GetValue("SERIALCN").ToString()
            End If


        Catch ex As Exception
            MsgBox(ds.Msg1, MsgBoxStyle.Information)
            Exit Sub
        End Try
        portkur()

    End Sub
    ''' <summary>
    ''' portkur builds a fresh Rs232 object and shares it through every port field. It takes the
    ''' port number from the combo that belongs to the current mode, opens the port, and sends that
    ''' mode's start commands.
    ''' </summary>
    Sub portkur()
        CFG = New Rs232
        SerialPort = CFG : SeriPort = CFG : Rs232Tb = CFG : sp = CFG : BtnKomRs232 = CFG
        BaglantiAyarOku = CFG
        Dim count As Integer = 0
        If SecimYap = "DataLogger" Then PortNoBul10() Else PortNoBul()
        ' The new object is closed if it is already open, so the settings below take effect when
        ' Open is called.
        If CFG.IsOpen = True Then CFG.Close()

        Try
            With CFG
                .Port = portno


                If SecimYap = "DataLogger" Then
                    .BaudRate = 9600
                Else
                    .BaudRate = 19200
                End If
                .DataBit = 8
                .StopBit = Rs232.DataStopBit.StopBit_1
                .Parity = Rs232.DataParity.Parity_None
                .Timeout = 1000
                .BufferSize = 2048
            End With
            CFG.Open()
            If SecimYap = "DataLogger" Then

                ' DTR and RTS are raised only for the logger, after the port is opened.
                CFG.Dtr = True
                CFG.Rts = True


            End If
            ' Clearing both buffers before the first command keeps stale bytes out of the reply.
            CFG.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            If SecimYap = "DataLogger" Then
                CFG.Write("ALRM")

                ' The UI thread pauses 800 ms so the logger can answer ALRM. radaclist, set to
                ' 3800 ms in Load, is then started and the buffers are cleared again before RCV.
                System.Threading.Thread.Sleep(800)
                radaclist.Enabled = True
                CFG.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
                CFG.Write("RCV")

            Else
                CFG.Write("RCVCONT")

                System.Threading.Thread.Sleep(100)
                CFG.Write("ECHO1")
                ' params_rcvparams_btn is a timer with a 700 ms period from Load, started only
                ' after RCVCONT and ECHO1 are sent.
                params_rcvparams_btn.Enabled = True


            End If
        Catch
            MsgBox(ds.Msg2, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The port number is the number the chosen port's name ends in ("COM3" gives 3).
    ''' </summary>
    Sub PortNoBul()
        ' Val of an empty match is 0, so a name with no trailing digits, or an empty combo, gives
        ' port 0.
        portno = Val(System.Text.RegularExpressions.Regex.Match(CB6.Text, "\d+$").Value)
    End Sub

    Sub PortNoBul10()
        portno = Val(System.Text.RegularExpressions.Regex.Match(Combo1param.Text, "\d+$").Value)
    End Sub

    ''' <summary>
    ''' Portverisi reads as many bytes as the driver reports waiting and copies them from index 0
    ''' up. A byte of 10 becomes "10" in PortBuffer and "A" in PortBuffer10.
    ''' </summary>
    Private Sub Portverisi()
        Dim counter As Integer
        Dim counterA As Integer

        ' Slots 0 to 6 are reset to "0", so a short read does not leave the previous frame's
        ' values in those slots.
        PortBuffer(0) = 0
        PortBuffer(1) = 0
        PortBuffer(2) = 0
        PortBuffer(3) = 0
        PortBuffer(4) = 0
        PortBuffer(5) = 0
        PortBuffer(6) = 0

        PortBuffer10(0) = 0
        PortBuffer10(1) = 0
        PortBuffer10(2) = 0
        PortBuffer10(3) = 0
        PortBuffer10(4) = 0
        PortBuffer10(5) = 0
        PortBuffer10(6) = 0

        Dim counter1 As Integer
        Dim Length As String
        Dim mBuffer As Byte()
        Try
            Length = CFG.InBufferCount.ToString
            Dim received As Integer = CFG.Read(Integer.Parse(Length))
            counter = Length + counter


            portbuf = CFG.InputStreamString

            mBuffer = CFG.InputStream

            For counter1 = 0 To mBuffer.Length - 1 Step +1
                PortBuffer(counterA) = CDec(mBuffer(counter1).ToString)
                PortBuffer10(counterA) = (mBuffer(counter1)).ToString("X")
                counterA = counterA + 1
            Next

        Catch ex As Exception
            ' On a read error the receive timer is stopped, the logo is hidden and bekletimer is
            ' started. The message then names the port selected in CB6.
            params_rcvparams_btn.Enabled = False
            AnaLogoCiz1.Visible = False
            bekletimer.Enabled = True
            MsgBox("Bağlantı hatası. Aktif COM port: " & CB6.Text & vbLf & ds.Msg4, MsgBoxStyle.Exclamation)
        End Try


    End Sub

End Class
