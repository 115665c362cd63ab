' Stands in for the GPRS modem (a modem or terminal server reached over TCP) that GprsModem
' connects to through txt_IP/txt_PORT. It listens on 127.0.0.1 at the port given at its start,
' logs every byte it gets, answers AT command lines the way a modem does (OK, ERROR for what it
' cannot parse, NO CARRIER where a modem would have to reach the network, which it has none of),
' and sends further replies on demand (a "%" status frame, "TWU.", "SEQ", "OK|", NAK ...).
'
' Log lines: "< text" for what it received, "> text" for what it sent; control characters are
' written as \r, \n, \xHH and a backslash as \\.

Public Class Sunucu
    Implements IDisposable

    Private ReadOnly dinleyici As TcpListener
    Private ReadOnly logYolu As String
    Private logYazici As StreamWriter
    Private ReadOnly kilit As New Object()
    Private ReadOnly istemciler As New List(Of Socket)
    Private calisiyor As Boolean
    Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public ReadOnly Property Port As Integer
    ''' <summary>Also writes each log line to the console (when run as a program).</summary>
    Public Property Ekrana As Boolean

    Public Sub New(ByVal port As Integer, ByVal logYolu As String)
        Me.Port = port
        Me.logYolu = logYolu
        dinleyici = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public Sub Baslat()
        ' Kept open and flushed line by line; others may read it meanwhile.
        logYazici = New StreamWriter(New FileStream(logYolu, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)) With {.AutoFlush = True}
        dinleyici.Start()
        calisiyor = True
        Dim t As New Thread(AddressOf Kabul) With {.IsBackground = True}
        t.Start()
        Yaz("# 127.0.0.1:" & Port & " dinleniyor")
    End Sub

    Private Sub Kabul()
        While calisiyor
            Dim s As Socket
            Try
                s = dinleyici.AcceptSocket()
            Catch
                Return
            End Try
            SyncLock kilit
                istemciler.Add(s)
            End SyncLock
            Yaz("# baglandi " & s.RemoteEndPoint.ToString())
            Dim t As New Thread(Sub() Oku(s)) With {.IsBackground = True}
            t.Start()
        End While
    End Sub

    Private Sub Oku(ByVal s As Socket)
        Dim tampon(4095) As Byte
        Dim satir As New StringBuilder()
        Dim smsMetni As StringBuilder = Nothing
        Try
            Do
                Dim n = s.Receive(tampon)
                If n <= 0 Then Exit Do
                Dim metin = Latin1.GetString(tampon, 0, n)
                Yaz("< " & Kacir(metin))
                For Each c In metin
                    If smsMetni IsNot Nothing Then
                        ' After the "> " prompt of AT+CMGS the text runs up to Ctrl-Z (send) or Esc (drop).
                        If c = ChrW(26) Then
                            Gonder(s, vbCrLf & "+CMGS: 1" & vbCrLf & vbCrLf & "OK" & vbCrLf)
                            smsMetni = Nothing
                        ElseIf c = ChrW(27) Then
                            Gonder(s, vbCrLf & "OK" & vbCrLf)
                            smsMetni = Nothing
                        Else
                            smsMetni.Append(c)
                        End If
                    ElseIf c = vbCr OrElse c = vbLf Then
                        Dim komut = satir.ToString()
                        satir.Clear()
                        Dim bas = komut.IndexOf("AT", StringComparison.OrdinalIgnoreCase)
                        If bas < 0 Then Continue For
                        komut = komut.Substring(bas).Trim()
                        Dim yanit = Yanitla(komut)
                        If yanit = "> " Then
                            Gonder(s, vbCrLf & yanit)
                            smsMetni = New StringBuilder()
                        Else
                            Gonder(s, vbCrLf & yanit & vbCrLf)
                        End If
                    Else
                        satir.Append(c)
                    End If
                Next
            Loop
        Catch ex As Exception
        End Try
        SyncLock kilit
            istemciler.Remove(s)
        End SyncLock
        Try
            s.Close()
        Catch
        End Try
        Yaz("# baglanti kapandi")
    End Sub

    ''' <summary>The modem's answer to one AT command line (without its line end).</summary>
    Public Shared Function Yanitla(ByVal komut As String) As String
        Dim k = komut.ToUpperInvariant()
        Dim kurallar As String() = {
            "^AT$", "^ATE[01]?$", "^ATS\d+=\d+$", "^ATH0?$", "^ATZ$",
            "^AT\+CFUN=\d(,\d)?$", "^AT\+CMGF=[01]$", "^AT\+CGDCONT=\d+,""[A-Z0-9]+"",""[^""]+""$",
            "^AT#SGACT=\d+,[01]$"}
        If kurallar.Any(Function(r) Regex.IsMatch(k, r)) Then Return "OK"
        ' A number to dial or a socket to open: a modem would go out to the network, which this
        ' stand-in does not have.
        If Regex.IsMatch(k, "^ATD\+?\d+;?$") Then Return "NO CARRIER"
        If Regex.IsMatch(k, "^AT#SD=\d+,[01],\d+,""[^""]+""(,\d+)*$") Then Return "NO CARRIER"
        If Regex.IsMatch(k, "^AT\+CMGS=""\+?\d+""$") Then Return "> "
        If Regex.IsMatch(k, "^AT\+CSQ$") Then Return "+CSQ: 20,0" & vbCrLf & vbCrLf & "OK"
        Return "ERROR"
    End Function

    ''' <summary>Sends a reply to every connected client; \r, \n, \xHH and \\ in it are read as escapes.</summary>
    Public Sub Gonder(ByVal kacisli As String)
        Dim metin = Coz(kacisli)
        Dim liste As Socket()
        SyncLock kilit
            liste = istemciler.ToArray()
        End SyncLock
        For Each s In liste
            Gonder(s, metin)
        Next
    End Sub

    Private Sub Gonder(ByVal s As Socket, ByVal metin As String)
        Try
            s.Send(Latin1.GetBytes(metin))
            Yaz("> " & Kacir(metin))
        Catch ex As Exception
            Yaz("# gonderilemedi: " & ex.Message)
        End Try
    End Sub

    Public ReadOnly Property BagliIstemci As Integer
        Get
            SyncLock kilit
                Return istemciler.Count
            End SyncLock
        End Get
    End Property

    Private Sub Yaz(ByVal satir As String)
        SyncLock kilit
            If logYazici IsNot Nothing Then logYazici.Write(satir & vbLf)
        End SyncLock
        If Ekrana Then Console.WriteLine(satir)
    End Sub

    Public Shared Function Kacir(ByVal metin As String) As String
        Dim sb As New StringBuilder()
        For Each c In metin
            Select Case c
                Case "\"c : sb.Append("\\")
                Case vbCr : sb.Append("\r")
                Case vbLf : sb.Append("\n")
                Case Else
                    If AscW(c) < 32 OrElse AscW(c) > 126 Then
                        sb.Append("\x" & AscW(c).ToString("X2"))
                    Else
                        sb.Append(c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    Public Shared Function Coz(ByVal kacisli As String) As String
        Dim sb As New StringBuilder()
        Dim i = 0
        While i < kacisli.Length
            Dim c = kacisli(i)
            If c = "\"c AndAlso i + 1 < kacisli.Length Then
                Dim d = kacisli(i + 1)
                If d = "r"c Then
                    sb.Append(vbCr) : i += 2 : Continue While
                ElseIf d = "n"c Then
                    sb.Append(vbLf) : i += 2 : Continue While
                ElseIf d = "\"c Then
                    sb.Append("\") : i += 2 : Continue While
                ElseIf d = "x"c AndAlso i + 3 < kacisli.Length Then
                    sb.Append(ChrW(Convert.ToInt32(kacisli.Substring(i + 2, 2), 16))) : i += 4 : Continue While
                End If
            End If
            sb.Append(c)
            i += 1
        End While
        Return sb.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        calisiyor = False
        Try
            dinleyici.Stop()
        Catch
        End Try
        SyncLock kilit
            For Each s In istemciler
                Try
                    s.Close()
                Catch
                End Try
            Next
            istemciler.Clear()
            logYazici.Dispose()
            logYazici = Nothing
        End SyncLock
    End Sub
End Class
