''' <summary>
''' The stand-in serial device of stubs/serial at /dev/ttyUSB&lt;no&gt;, started with a reply list
''' ("BYTES => REPLY" rules, escapes as in Cihaz.vb). While it runs, the program's port setting
''' points at /dev/ttyUSB{0}, so an Rs232 with Port = no opens it. Dispose stops it.
''' </summary>
Public NotInheritable Class SeriCihaz
    Implements IDisposable

    Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    Private ReadOnly no As Integer
    Private ReadOnly eskiPortAdi As String
    Public ReadOnly LogDosyasi As String

    Public Sub New(ByVal no As Integer, ParamArray ByVal yanitlar As String())
        Me.no = no
        Dim klasor = Path.Combine(Path.GetTempPath(), "cytator-seri-" & no)
        Directory.CreateDirectory(klasor)
        LogDosyasi = Path.Combine(klasor, "alinan.bin")
        File.Delete(LogDosyasi)
        Dim yanitDosyasi = Path.Combine(klasor, "yanitlar.txt")
        File.WriteAllLines(yanitDosyasi, yanitlar)
        Betik("start", no & " " & LogDosyasi & " " & yanitDosyasi)
        eskiPortAdi = CYTATOR.My.MySettings.Default.PortAdi
        CYTATOR.My.MySettings.Default("PortAdi") = "/dev/ttyUSB{0}"
    End Sub

    ''' <summary>Every byte the device has received so far.</summary>
    Public Function Alinan() As Byte()
        Using f As New FileStream(LogDosyasi, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete)
            Dim b(CInt(f.Length) - 1) As Byte
            f.Read(b, 0, b.Length)
            Return b
        End Using
    End Function

    ''' <summary>
    ''' Waits (pumping messages) until the received bytes, one character a byte, hold the text, and
    ''' returns them all as text; after the time is up it returns what came.
    ''' </summary>
    Public Function AlinanMetin(Optional ByVal beklenen As String = "", Optional ByVal ms As Integer = 5000) As String
        Dim bitis = Environment.TickCount + ms
        Do
            Dim metin = Latin1.GetString(Alinan())
            If metin.Contains(beklenen) OrElse Environment.TickCount > bitis Then Return metin
            Ekran.Bekle(50)
        Loop
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CYTATOR.My.MySettings.Default("PortAdi") = eskiPortAdi
        Betik("stop", no.ToString())
    End Sub

    Private Shared Sub Betik(ByVal ad As String, ByVal argumanlar As String)
        Dim betik = Path.GetFullPath(Path.Combine(ProgramKlasoru, "..", "..", "..", "..", "..", "stubs", "serial", ad))
        Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", """" & betik & """ " & argumanlar) With {.UseShellExecute = False})
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException(ad & " " & argumanlar & " failed: " & p.ExitCode)
        End Using
    End Sub
End Class
