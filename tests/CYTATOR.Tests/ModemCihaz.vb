''' <summary>
''' Starts the stand-in modem (stubs/modem) on 127.0.0.1 for a test, sends it replies and reads
''' its log: what the program sent it and what it answered.
''' </summary>
Public NotInheritable Class ModemCihaz
    Implements IDisposable

    Private ReadOnly sunucu As Sunucu
    Public ReadOnly LogYolu As String

    Public Sub New(ByVal port As Integer)
        LogYolu = Path.Combine(Path.GetTempPath(), "modem" & port & "-" & Process.GetCurrentProcess().Id & ".log")
        sunucu = New Sunucu(port, LogYolu)
        sunucu.Baslat()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return sunucu.Port
        End Get
    End Property

    ''' <summary>Sends a reply to the connected program (escapes \r, \n, \xHH, \\).</summary>
    Public Sub Gonder(ByVal kacisli As String)
        sunucu.Gonder(kacisli)
    End Sub

    Public ReadOnly Property BagliIstemci As Integer
        Get
            Return sunucu.BagliIstemci
        End Get
    End Property

    Public Function Log() As String
        Using r As New StreamReader(New FileStream(LogYolu, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return r.ReadToEnd()
        End Using
    End Function

    ''' <summary>Everything the stand-in received so far, joined and unescaped.</summary>
    Public Function Alinan() As String
        Return String.Concat(Log().Split(ControlChars.Lf).Where(Function(s) s.StartsWith("< ")).Select(Function(s) Sunucu.Coz(s.Substring(2))))
    End Function

    ''' <summary>Pumps messages until the stand-in has received the text, or the time is up.</summary>
    Public Function Bekle(ByVal metin As String, Optional ByVal ms As Integer = 5000) As Boolean
        Return Olana(Function() Alinan().Contains(metin), ms)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        sunucu.Dispose()
        File.Delete(LogYolu)
    End Sub
End Class
