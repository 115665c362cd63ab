''' <summary>The rules the screens' serial jobs rest on, against the stand-in device at /dev/ttyUSB4.</summary>
Public Class Rs232Tests

    Private Const No As Integer = 4

    ''' <summary>
    ''' Opens at 9600 baud, 8 data bits, no parity, 1 stop bit; timeout is in milliseconds, and the
    ''' caller closes the port.
    ''' </summary>
    Private Shared Function Ac(Optional ByVal timeout As Integer = 1000) As Rs232
        Dim port As New Rs232
        port.Port = No
        port.BaudRate = 9600
        port.DataBit = 8
        port.StopBit = Rs232.DataStopBit.StopBit_1
        port.Parity = Rs232.DataParity.Parity_None
        port.Timeout = timeout
        port.BufferSize = 2048
        port.Open()
        Return port
    End Function

    <Fact>
    Public Sub Komut_cihaza_ulasir_yaniti_bayt_bayt_okunur()
        ' On receiving ALRM the device answers five bytes: O, K, 0x01, 0xFE, CR, which are 79, 75,
        ' 1, 254, 13.
        Using cihaz As New SeriCihaz(No, "ALRM => OK\x01\xFE\r")
            Dim port = Ac()
            Assert.True(port.IsOpen)
            port.Write("ALRM")
            Assert.Equal("ALRM", cihaz.AlinanMetin("ALRM"))
            ' Waiting until all five bytes are buffered lets a single Read take the whole reply.
            Olana(Function() port.InBufferCount >= 5)
            Assert.Equal(5, port.InBufferCount)
            Assert.Equal(5, port.Read(port.InBufferCount))
            Assert.Equal(New Byte() {79, 75, 1, 254, 13}, port.InputStream)
            ' Each byte becomes one character, so 254 comes back as ChrW(254) and is not lost to a
            ' text decoding.
            Assert.Equal("OK" & ChrW(1) & ChrW(254) & vbCr, port.InputStreamString)
            port.Close()
            Assert.False(port.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub PurgeBuffer_okunmamis_girdiyi_atar_Dtr_Rts_acik_portta_ayarlanir()
        Using cihaz As New SeriCihaz(No, "ALRM => OK\r\n")
            Dim port = Ac()
            port.Dtr = False
            port.Rts = False
            port.Dtr = True
            port.Rts = True
            port.Write("ALRM")
            ' The wait makes sure unread input, OK followed by CR LF, is present before the purge,
            ' so the zero count proves bytes were discarded.
            Olana(Function() port.InBufferCount >= 4)
            port.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            Assert.Equal(0, port.InBufferCount)
            port.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Zaman_asimi_ve_kanal_hatalari()
        Using cihaz As New SeriCihaz(No, "ALRM => OK")
            Dim port = Ac(300)
            Dim basla = Environment.TickCount
            ' Nothing was written, so nothing arrives; Read waits out the 300 ms timeout and then
            ' throws. The 250 to 3000 range allows for timer and scheduling slack.
            Assert.Throws(Of IOTimeoutException)(Function() port.Read(4))
            Assert.InRange(Environment.TickCount - basla, 250, 3000)
            ' a Read that gets part of what it asks for returns what came within Timeout
            port.Write("ALRM")
            Olana(Function() port.InBufferCount >= 2)
            ' Only the two bytes of OK come, so Read(10) returns 2 instead of throwing.
            Assert.Equal(2, port.Read(10))
            Assert.Equal("OK", port.InputStreamString)
            port.Close()
            ' A second Close on an already closed port must not throw.
            port.Close()
            Dim yok As New Rs232 With {.Port = 99}
            yok.Close()
            Assert.Throws(Of CIOChannelException)(Sub() yok.Open())
            Assert.False(yok.IsOpen)
            Assert.Throws(Of CIOChannelException)(Sub() yok.Write("ALRM"))
        End Using
    End Sub
End Class
