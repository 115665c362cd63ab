''' <summary>
''' Opens GprsModem as the program does and catches the dialogs its jobs open. The steps run from
''' timers of the screen's own message loop and never pump messages themselves: a nested pump there
''' keeps the selection dialog open once the screen ends the program on closing.
''' </summary>
Public Module GprsModemYardim

    ''' <summary>Opens GprsModem modally from its entry in the program's forms, as the selection dialog does; the handler runs once it shows, then it is closed unless kapat is False.</summary>
    Public Sub GprsAc(ByVal handler As Action(Of GprsModem), Optional ByVal kapat As Boolean = True)
        ' A screen closed after ShowDialog is kept, not disposed: each test starts on a new one.
        MyProject.Forms.GprsModem = Nothing
        ' Closing the screen ends the program (Application.Exit); what that leaves queued runs here,
        ' before and after, not in a dialog's loop.
        Bekle(200)
        PencereAcilinca("GprsModem", Sub(g) handler(DirectCast(g, GprsModem)), kapat)
        MyProject.Forms.GprsModem.ShowDialog()
        Bekle(200)
    End Sub

    ''' <summary>Connects the screen to the stand-in modem through its own connection fields.</summary>
    Public Sub Bagla(ByVal g As GprsModem, ByVal modem As ModemCihaz)
        g.TabMenu.SelectedTab = g.AnaMenu1
        g.txt_IP.Text = "127.0.0.1"
        g.txt_PORT.Text = CStr(modem.Port)
        g.Text_UrlAddress.Text = "istasyon"
        g.Text_GsmPasswd.Text = "1"
        g.Buton_Kurulum.PerformClick()
        Alindi(modem, "AT" & vbCr & vbLf)
    End Sub

    ''' <summary>Waits, without pumping messages, until the stand-in has received the text.</summary>
    Public Function Alindi(ByVal modem As ModemCihaz, ByVal metin As String) As Boolean
        Dim bitis = Environment.TickCount + 5000
        Do
            If modem.Alinan().Contains(metin) Then Return True
            Threading.Thread.Sleep(50)
        Loop While Environment.TickCount < bitis
        Return False
    End Function

    ''' <summary>Stops the receive thread and closes the connection with the screen's stop button.</summary>
    Public Sub Durdur(ByVal g As GprsModem)
        Sekme(g, g.IstasyonSayfasi)
        g.Button2.PerformClick()
    End Sub

    ''' <summary>Shows a tab, as a click on it does, so that its buttons can be pressed.</summary>
    Public Sub Sekme(ByVal g As GprsModem, ByVal sayfa As TabPage)
        g.TabMenu.SelectedTab = sayfa
    End Sub

    ''' <summary>Runs the action once, after the given time, from the message loop.</summary>
    Public Sub Sonra(ByVal ms As Integer, ByVal eylem As Action)
        Dim zamanlayici As New Timer With {.Interval = ms}
        AddHandler zamanlayici.Tick,
            Sub()
                zamanlayici.Dispose()
                eylem()
            End Sub
        zamanlayici.Start()
    End Sub
End Module
