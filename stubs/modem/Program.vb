' Stands in for the GPRS modem: starts Sunucu on 127.0.0.1.
' Use: mono GprsModemSunucu.exe <port> [log file]
' Every line typed on standard input is sent to the connected program as a reply (escapes \r, \n,
' \xHH, \\; for instance "TWU." or "\x15" for NAK). It serves until it is stopped (Ctrl-C).
Module Program
    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("GprsModemSunucu <port> [log file]")
            Return 2
        End If
        Dim logYolu = If(args.Length > 1, args(1), "modem.log")
        Using s As New Sunucu(CInt(args(0)), logYolu) With {.Ekrana = True}
            s.Baslat()
            Do
                Dim satir = Console.ReadLine()
                If satir Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
                s.Gonder(satir)
            Loop
        End Using
        Return 0
    End Function
End Module
