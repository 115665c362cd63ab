''' <summary>
''' Serial port of the field devices, over System.IO.Ports.SerialPort. Port is the port number;
''' the setting PortAdi in CYTATOR.exe.config (Windows: COM{0}) turns it into the port name. Failures of the channel
''' raise CIOChannelException; a Read that gets no data within Timeout raises IOTimeoutException.
''' </summary>
Public Class Rs232

    Public Enum DataStopBit
        StopBit_1 = 1
    End Enum

    Public Enum DataParity
        Parity_None = 0
    End Enum

    <Flags()> Public Enum PurgeBuffers
        RXClear = 1
        TxClear = 2
    End Enum

    <Flags()> Public Enum EventMasks
        RxChar = 1
    End Enum

    Private mPort As SerialPort
    Private mTimeout As Integer = 1000
    Private mDtr As Boolean
    Private mRts As Boolean
    Private mInputStream As Byte() = New Byte() {}
    Private Shared ReadOnly Kodlama As Text.Encoding = Text.Encoding.GetEncoding(28591)

    Public Property Port As Integer = 1
    Public Property BaudRate As Integer = 9600
    Public Property DataBit As Integer = 8
    Public Property StopBit As DataStopBit = DataStopBit.StopBit_1
    Public Property Parity As DataParity = DataParity.Parity_None
    Public Property BufferSize As Integer = 4096

    ''' <summary>Read (and write) timeout in milliseconds.</summary>
    Public Property Timeout As Integer
        Get
            Return mTimeout
        End Get
        Set(ByVal value As Integer)
            mTimeout = value
            If IsOpen Then
                mPort.ReadTimeout = value
                mPort.WriteTimeout = value
            End If
        End Set
    End Property

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return mPort IsNot Nothing AndAlso mPort.IsOpen
        End Get
    End Property

    Public Property Dtr As Boolean
        Get
            Return mDtr
        End Get
        Set(ByVal value As Boolean)
            mDtr = value
            If IsOpen Then Kanal(Sub() mPort.DtrEnable = value)
        End Set
    End Property

    Public Property Rts As Boolean
        Get
            Return mRts
        End Get
        Set(ByVal value As Boolean)
            mRts = value
            If IsOpen Then Kanal(Sub() mPort.RtsEnable = value)
        End Set
    End Property

    ''' <summary>Bytes received and not read yet.</summary>
    Public ReadOnly Property InBufferCount As Integer
        Get
            Dim n As Integer
            Kanal(Sub() n = AcikPort().BytesToRead)
            Return n
        End Get
    End Property

    ''' <summary>The bytes of the last Read.</summary>
    Public ReadOnly Property InputStream As Byte()
        Get
            Return mInputStream
        End Get
    End Property

    ''' <summary>The bytes of the last Read as text, one character a byte.</summary>
    Public ReadOnly Property InputStreamString As String
        Get
            Return Kodlama.GetString(mInputStream)
        End Get
    End Property

    Public Sub Open()
        Close()
        Kanal(Sub()
                  Dim ad As String = String.Format(My.Settings.PortAdi, Port)
                  Dim sp As New SerialPort(ad, BaudRate, CType(Parity, IO.Ports.Parity), DataBit, CType(StopBit, StopBits))
                  sp.ReadTimeout = mTimeout
                  sp.WriteTimeout = mTimeout
                  sp.ReadBufferSize = BufferSize
                  sp.Encoding = Kodlama
                  sp.DtrEnable = mDtr
                  sp.RtsEnable = mRts
                  sp.Open()
                  mPort = sp
              End Sub)
    End Sub

    ''' <summary>Closes the port; does nothing when it is not open.</summary>
    Public Sub Close()
        If mPort Is Nothing Then Return
        Dim sp As SerialPort = mPort
        mPort = Nothing
        If sp.IsOpen Then sp.Close()
        sp.Dispose()
    End Sub

    ''' <summary>Sends the string, one byte a character.</summary>
    Public Sub Write(ByVal Buffer As String)
        Dim b As Byte() = Kodlama.GetBytes(Buffer)
        Kanal(Sub() AcikPort().Write(b, 0, b.Length))
    End Sub

    ''' <summary>
    ''' Reads up to Bytes bytes into InputStream and returns how many came. Raises IOTimeoutException
    ''' when nothing comes within Timeout.
    ''' </summary>
    Public Function Read(ByVal Bytes As Integer) As Integer
        Dim sp As SerialPort = AcikPort()
        Dim buf(Bytes - 1) As Byte
        Dim n As Integer = 0
        Try
            While n < Bytes
                n += sp.Read(buf, n, Bytes - n)
            End While
        Catch ex As TimeoutException
            If n = 0 Then
                mInputStream = New Byte() {}
                Throw New IOTimeoutException("Read timed out after " & mTimeout & " ms on " & sp.PortName, ex)
            End If
        Catch ex As Exception
            Throw New CIOChannelException(ex.Message, ex)
        End Try
        ReDim Preserve buf(n - 1)
        mInputStream = buf
        Return n
    End Function

    Public Sub PurgeBuffer(ByVal Mode As PurgeBuffers)
        Kanal(Sub()
                  Dim sp As SerialPort = AcikPort()
                  If (Mode And PurgeBuffers.RXClear) <> 0 Then sp.DiscardInBuffer()
                  If (Mode And PurgeBuffers.TxClear) <> 0 Then sp.DiscardOutBuffer()
              End Sub)
    End Sub

    Private Function AcikPort() As SerialPort
        If Not IsOpen Then Throw New CIOChannelException("Port " & Port & " is not open")
        Return mPort
    End Function

    ''' <summary>Runs a step on the port and turns its failures into CIOChannelException.</summary>
    Private Sub Kanal(ByVal adim As Action)
        Try
            adim()
        Catch ex As CIOChannelException
            Throw
        Catch ex As Exception
            Throw New CIOChannelException(ex.Message, ex)
        End Try
    End Sub
End Class
