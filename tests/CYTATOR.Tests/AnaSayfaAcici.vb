''' <summary>
''' Opens AnaSayfa as the program does (SelectFirma, the entry: "DataLogger" unless told otherwise)
''' on the stand-in device's port, runs the steps on the open screen and closes the message boxes it
''' shows, keeping their texts.
''' </summary>
Public Module AnaSayfaAcici

    Public Function AnaSayfaAcikken(ByVal no As Integer, ByVal adimlar As Action(Of AnaSayfa), Optional ByVal secim As String = "DataLogger") As List(Of String)
        Microsoft.Win32.Registry.CurrentUser.SetValue(If(secim = "DataLogger", "SERIALPORT10", "SERIALCN"), "/dev/ttyUSB" & no)
        Dim mesajlar As New List(Of String)
        Dim kutular As New Timer With {.Interval = 100}
        AddHandler kutular.Tick,
            Sub()
                For Each k In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                    mesajlar.Add(MesajMetni(k))
                    k.Close()
                Next
            End Sub
        kutular.Start()
        Dim hata As ExceptionDispatchInfo = Nothing
        Dim acildi = False
        MyProject.Forms.SelectFirma = Nothing
        Dim secici = MyProject.Forms.SelectFirma
        secici.Show()
        secici.Liste.SelectedItem = secim
        Acilinca(Of AnaSayfa)(
            Sub(f)
                acildi = True
                Bekle(300)
                Try
                    adimlar(f)
                Catch ex As Exception
                    hata = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub, 30000)
        secici.Tamam.PerformClick()
        secici.Close()
        MyProject.Forms.SelectFirma = Nothing
        kutular.Stop()
        kutular.Dispose()
        If hata IsNot Nothing Then hata.Throw()
        If Not acildi Then Throw New InvalidOperationException("AnaSayfa did not open: " & String.Join("; ", mesajlar))
        Return mesajlar
    End Function

    ''' <summary>Brings the tab pages that hold the control to the front, as a user would.</summary>
    Public Sub SekmesiniGoster(ByVal c As Control)
        Dim p = c.Parent
        While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        End While
        Bekle(50)
    End Sub
End Module
