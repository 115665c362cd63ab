''' <summary>
''' The stand-in device's port for AnaSayfaTests (opened through AnaSayfaAcikken), typing
''' into its boxes, and what the system sees of the port.
''' </summary>
Public NotInheritable Class AnaSayfaYardim

    Public Const No As Integer = 5
    Public Shared ReadOnly PortAdi As String = "/dev/ttyUSB" & No

    ''' <summary>Types the text into the box, one character message (WM_CHAR) a character.</summary>
    Public Shared Sub Yaz(ByVal kutu As TextBox, ByVal metin As String)
        Dim wndProc = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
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
End Class
