Imports CYTATOR
Imports CYTATOR.My

''' <summary>Opens GprsModem as the program does and catches the dialogs its jobs open.</summary>
Public Module GprsModemIkiYardim

    ''' <summary>Chooses GprsModem in the selection dialog; the handler runs once the screen shows.</summary>
    Public Sub GprsAc(ByVal handler As Action(Of GprsModem))
        Dim secim = MyProject.Forms.SelectFirma
        Acilinca(Of GprsModem)(handler)
        secim.Show()
        secim.Liste.SelectedItem = "GprsModem"
        secim.Tamam.PerformClick()
        secim.Close()
    End Sub

    ''' <summary>Connects the screen to the stand-in modem through its own connection fields.</summary>
    Public Sub Bagla(ByVal g As GprsModem, ByVal modem As ModemCihaz)
        g.TabMenu.SelectedTab = g.AnaMenu1
        g.txt_IP.Text = "127.0.0.1"
        g.txt_PORT.Text = CStr(modem.Port)
        g.Text_UrlAddress.Text = "istasyon"
        g.Text_GsmPasswd.Text = "1"
        g.Buton_Kurulum.PerformClick()
        modem.Bekle("AT" & vbCr & vbLf)
    End Sub

    ''' <summary>Stops the receive thread and closes the connection with the screen's stop button.</summary>
    Public Sub Durdur(ByVal g As GprsModem)
        Sekme(g, g.IstasyonSayfasi)
        g.Button2.PerformClick()
    End Sub

    ''' <summary>Shows a tab, as a click on it does, so that its buttons can be pressed.</summary>
    Public Sub Sekme(ByVal g As GprsModem, ByVal sayfa As TabPage)
        g.TabMenu.SelectedTab = sayfa
        Bekle(100)
    End Sub

    ''' <summary>Runs the handler on the first shown window whose type is named so (for dialogs of the framework).</summary>
    Public Sub PencereAcilinca(ByVal tipAdi As String, ByVal handler As Action(Of Form))
        Dim zamanlayici As New Timer With {.Interval = 100}
        Dim bitis = Environment.TickCount + 15000
        AddHandler zamanlayici.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = tipAdi)
                If f Is Nothing AndAlso Environment.TickCount < bitis Then Return
                zamanlayici.Dispose()
                If f Is Nothing Then Return
                Try
                    handler(f)
                Finally
                    If Not f.IsDisposed Then f.Close()
                End Try
            End Sub
        zamanlayici.Start()
    End Sub

    ''' <summary>The text of a message box window.</summary>
    Public Function MesajMetni(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
    End Function
End Module
