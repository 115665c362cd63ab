Imports CYTATOR
Imports CYTATOR.My

''' <summary>
''' Opens AnaSayfa the way the program does (SelectFirma, an entry, OK), runs the handler on the
''' shown screen and closes it; message boxes that come up meanwhile are noted and closed.
''' </summary>
Public NotInheritable Class AnaSayfaYardim
    Implements IDisposable

    Public Const No As Integer = 5
    Public Shared ReadOnly PortAdi As String = "/dev/ttyUSB" & No
    Public ReadOnly Mesajlar As New List(Of String)
    Private ReadOnly kapatici As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler kapatici.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm").ToArray()
                    Mesajlar.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    f.Close()
                Next
            End Sub
        kapatici.Start()
    End Sub

    Public Sub Ac(ByVal secim As String, ByVal handler As Action(Of AnaSayfa))
        Microsoft.Win32.Registry.CurrentUser.SetValue(If(secim = "DataLogger", "SERIALPORT10", "SERIALCN"), PortAdi)
        Dim s = MyProject.Forms.SelectFirma
        Acilinca(Of AnaSayfa)(Sub(a)
                                  Bekle(300)
                                  handler(a)
                              End Sub, 30000)
        s.Show()
        Bekle(100)
        s.Liste.SelectedItem = secim
        s.Tamam.PerformClick()
        s.Close()
        MyProject.Forms.AnaSayfa = Nothing
        MyProject.Forms.SelectFirma = Nothing
    End Sub

    ''' <summary>Types the text into the box, one character message (WM_CHAR) a character.</summary>
    Public Shared Sub Yaz(ByVal kutu As TextBox, ByVal metin As String)
        Dim wndProc = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each c In metin
            wndProc.Invoke(kutu, {Message.Create(kutu.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>The line settings of the device's port, as stty reads them.</summary>
    Public Shared Function Ayarlar() As String
        Return Kabuk("stty -F " & PortAdi & " -a")
    End Function

    ''' <summary>Whether this process holds the device's port open.</summary>
    Public Shared Function PortAcik() As Boolean
        Return Kabuk("find /proc/" & Process.GetCurrentProcess().Id & "/fd -lname $(readlink -f " & PortAdi & ")") <> ""
    End Function

    Private Shared Function Kabuk(ByVal komut As String) As String
        Using p = Process.Start(New ProcessStartInfo("bash", "-c """ & komut & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s.Trim()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        kapatici.Stop()
        kapatici.Dispose()
    End Sub
End Class
