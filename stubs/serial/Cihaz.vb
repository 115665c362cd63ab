' Stands in for a serial field device (data logger, meter, rain gauge). socat runs it on the far end
' of a pseudo-terminal pair, its standard input and output joined to the port the program opens.
' It appends every byte it receives to the log file and answers from the reply list:
'
'   Cihaz.exe LOG REPLIES
'
' REPLIES has one rule a line, "BYTES => REPLY": when BYTES have arrived, REPLY is sent. In both,
' \r, \n, \t, \0, \\ and \xHH stand for single bytes (\x3D\x3E for "=>"); every other character is
' one byte (Latin-1). Empty lines and lines starting with # are skipped. Received bytes are matched
' in order: the earliest request found is answered, and what came up to its end is dropped.
Module Cihaz

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: Cihaz.exe LOG REPLIES")
            Return 2
        End If
        Dim kurallar As List(Of KeyValuePair(Of Byte(), Byte())) = KurallariOku(args(1))
        Dim enUzun As Integer = If(kurallar.Count = 0, 1, kurallar.Max(Function(k) k.Key.Length))
        Dim giris As Stream = Console.OpenStandardInput()
        Dim cikis As Stream = Console.OpenStandardOutput()
        Dim gelen As New List(Of Byte)
        Dim buf(4095) As Byte
        Using log As New FileStream(args(0), FileMode.Append, FileAccess.Write, FileShare.ReadWrite Or FileShare.Delete)
            Do
                Dim n As Integer = giris.Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                log.Write(buf, 0, n)
                log.Flush()
                gelen.AddRange(buf.Take(n))
                Do
                    Dim kural As Integer = -1
                    Dim yer As Integer = Integer.MaxValue
                    For i As Integer = 0 To kurallar.Count - 1
                        Dim p As Integer = Bul(gelen, kurallar(i).Key)
                        If p >= 0 AndAlso p < yer Then
                            yer = p
                            kural = i
                        End If
                    Next
                    If kural < 0 Then Exit Do
                    gelen.RemoveRange(0, yer + kurallar(kural).Key.Length)
                    cikis.Write(kurallar(kural).Value, 0, kurallar(kural).Value.Length)
                    cikis.Flush()
                Loop
                If gelen.Count >= enUzun Then gelen.RemoveRange(0, gelen.Count - enUzun + 1)
            Loop
        End Using
        Return 0
    End Function

    Private Function KurallariOku(ByVal yol As String) As List(Of KeyValuePair(Of Byte(), Byte()))
        Dim kurallar As New List(Of KeyValuePair(Of Byte(), Byte()))
        For Each satir As String In File.ReadAllLines(yol)
            If satir.Trim() = "" OrElse satir.StartsWith("#") Then Continue For
            Dim ayrac As Integer = satir.IndexOf(" => ")
            If ayrac <= 0 Then Throw New FormatException("no "" => "" in reply rule: " & satir)
            kurallar.Add(New KeyValuePair(Of Byte(), Byte())(Coz(satir.Substring(0, ayrac)), Coz(satir.Substring(ayrac + 4))))
        Next
        Return kurallar
    End Function

    ''' <summary>Turns a rule's text with its escapes into bytes.</summary>
    Private Function Coz(ByVal s As String) As Byte()
        Dim b As New List(Of Byte)
        Dim i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i)
            If c = "\"c AndAlso i + 1 < s.Length Then
                i += 1
                Select Case s(i)
                    Case "r"c : b.Add(13)
                    Case "n"c : b.Add(10)
                    Case "t"c : b.Add(9)
                    Case "0"c : b.Add(0)
                    Case "x"c
                        b.Add(Convert.ToByte(s.Substring(i + 1, 2), 16))
                        i += 2
                    Case Else : b.Add(CByte(AscW(s(i)) And &HFF))
                End Select
            Else
                b.Add(CByte(AscW(c) And &HFF))
            End If
            i += 1
        End While
        Return b.ToArray()
    End Function

    Private Function Bul(ByVal gelen As List(Of Byte), ByVal aranan As Byte()) As Integer
        For p As Integer = 0 To gelen.Count - aranan.Length
            Dim j As Integer = 0
            While j < aranan.Length AndAlso gelen(p + j) = aranan(j)
                j += 1
            End While
            If j = aranan.Length Then Return p
        Next
        Return -1
    End Function
End Module
