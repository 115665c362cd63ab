Imports System.Text
Imports System.IO

Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads replies from ModemSocket in a loop and handles each reply according to its leading
    ''' characters. Several of the prefix checks below can match the same read, and they run in the
    ''' order written. Exit Do leaves only the inner loop, so the outer loop starts the next read
    ''' straight away. The method ends only through Exit Sub: on a socket error, a zero-byte read,
    ''' the four-character error reply, or a settings record that lacks its marker.
    ''' </summary>
    Public Sub Receive()

        Dim recBytes As Integer
        ' The upper bound is 10000, so the buffer holds 10001 bytes; it is replaced on every pass.
        Dim bytes(10000) As Byte
        data = Nothing
        Dim sayac As Integer = 0
        ' veri_kesme is the next write index into ReceivedStr and ReceivedStrHex.
        ' AlinanBaytlariYaz advances it through its ByRef parameter.
        Dim veri_kesme As Integer = 0
        ' toplam_rec counts the bytes received during the current capture and is passed to the
        ' progress and message displays.
        toplam_rec = 0

        Do
            Do While True
                ' A fresh, zeroed buffer each pass matters because AlinanBaytlariYaz copies one
                ' byte beyond recBytes; with a new buffer that extra byte is zero.
                bytes = New Byte(10000) {}
                data = Nothing

                Try
                    ' Socket.Receive blocks until data arrives and returns the byte count. A
                    ' socket error ends the whole method through the Catch.
                    recBytes = ModemSocket.Receive(bytes)
                    toplam_rec = toplam_rec + recBytes
                Catch ex As Exception
                    Exit Sub
                End Try
                ' No bytes: the modem closed the connection.
                If recBytes = 0 Then Exit Sub

                ' Only the received count is decoded. ASCII decoding turns any byte above 127 into
                ' a question mark, so the prefix tests below see only 7-bit characters.
                data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                ' Resetting the index to zero makes each new reply overwrite ReceivedStr from its
                ' start rather than append to it.
                veri_kesme = 0
                sayac = 0

                AlinanBaytlariYaz(bytes, recBytes, veri_kesme)

                ' This compares the whole reply, not a prefix, so character code 21 must arrive
                ' alone in a single read.
                If data = Chr(21) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    MsgBox(Dil.Msg24, MsgBoxStyle.Information)
                End If

                ' datah is set by the request sequence further down. From then on, every read is
                ' treated as a chunk of the capture stream; nothing in this method clears it.
                If datah Then
                    Dim x As Integer = 0
                    Dim buldu_stx As Boolean = False

                    ' A reply starting with this five-character code prefix ends the capture. A
                    ' fixed line is stored in gelenler, the progress display is filled, the
                    ' counters are reset and the inner loop is left, so the next read starts
                    ' fresh.
                    If Mid(data, 1, 5) = Chr(72) & Chr(84) & Chr(84) & Chr(80) & Chr(47) Then
                        gelenler(gelen_sayaci) = Chr(71) & Chr(69) & Chr(84) & Chr(32) & Chr(47) & Chr(105) & Chr(110) & Chr(100) & Chr(101) & Chr(120) & Chr(46) & Chr(104) & Chr(116) & Chr(109) & Chr(108) & Chr(13) & Chr(10)
                        Me.IlerlemeYaz(Cprogkaynak.Maximum)
                        sonuc_sayaci = 0
                        gelen_sonuc = False
                        gelen_sayaci = 0
                        toplam_rec = 0
                        DosyaOl()
                        Me.DosyaKodu(True)
                        Me.OK(False)
                        cdosyadi = False
                        Exit Do
                    End If

                    ' Looks for byte 124 among indices 0 to 600. When the loop runs out without
                    ' Exit For, x ends at 601, one past the bound, which is why the following test
                    ' still reads ReceivedStr(x).
                    For x = 0 To 600
                        If ReceivedStr(x) = 124 Then Exit For
                    Next
                    If ReceivedStr(x) = 124 Then buldu_stx = True

                    If buldu_stx = True Then
                        GoTo L1
                    Else
                        ' Reached only when no 124 was found, since x is then 601. The next chunk
                        ' is read and appended. Example: a 300-byte first read filled indices 0 to
                        ' 300 and left veri_kesme at 301; subtracting one makes the new chunk
                        ' start at index 300, directly after the last real byte.
                        If x >= 600 Then
                            data = Nothing
                            Try
                                recBytes = ModemSocket.Receive(bytes)
                                toplam_rec = toplam_rec + recBytes
                            Catch ex As Exception
                                Exit Sub
                            End Try
                            data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                            Me.TeleMesaj(toplam_rec)
                            sayac = 0
                            veri_kesme = veri_kesme - 1
                            AlinanBaytlariYaz(bytes, recBytes, veri_kesme)
                        End If
                        x = 0

                        ' The extra read does not change buldu_stx, so this scan-and-append step
                        ' repeats. In all, up to three extra chunks are appended while the marker
                        ' is missing, and control reaches L1 whether or not it was found.
                        If buldu_stx = True Then
                            GoTo L1
                        Else
                            For x = 0 To 600
                                buldu_stx = False
                                If ReceivedStr(x) = 124 Then Exit For
                            Next
                            If x >= 600 Then
                                data = Nothing
                                Try
                                    recBytes = ModemSocket.Receive(bytes)
                                    toplam_rec = toplam_rec + recBytes
                                Catch ex As Exception
                                    Exit Sub
                                End Try
                                data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                                Me.TeleMesaj(toplam_rec)
                                sayac = 0
                                veri_kesme = veri_kesme - 1
                                AlinanBaytlariYaz(bytes, recBytes, veri_kesme)
                            End If
                            x = 0

                            If buldu_stx = True Then
                                GoTo L1
                            Else
                                For x = 0 To 600
                                    buldu_stx = False
                                    If ReceivedStr(x) = 124 Then Exit For
                                Next
                                If x >= 600 Then
                                    data = Nothing
                                    Try
                                        recBytes = ModemSocket.Receive(bytes)
                                        toplam_rec = toplam_rec + recBytes
                                    Catch ex As Exception
                                        Exit Sub
                                    End Try
                                    data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                                    Me.TeleMesaj(toplam_rec)
                                    sayac = 0
                                    veri_kesme = veri_kesme - 1
                                    AlinanBaytlariYaz(bytes, recBytes, veri_kesme)
                                End If
                            End If
                        End If
                    End If
L1:
                    Try
                        Try
                            Me.IlerlemeYaz(toplam_rec)
                        Catch ex As Exception
                        End Try

                        ' toplam_rec2 walks ReceivedStrHex from index 0 in groups of six.
                        ' gelen_sayaci keeps growing across chunks, so gelenler accumulates the
                        ' whole capture until the end-of-capture prefix resets the counter.
                        Dim toplam_rec2 As Integer = 0
                        Dim hexdeger As String
                        Dim i As Integer

                        For i = 0 To 2000
                            veri_kesme = 0
                            sayac = 0
                            ' The marker is checked only at the start of each six-entry group, so
                            ' a 124 at any other index is consumed as data. Once the marker is
                            ' seen, character code 6 is sent, indices 0 to 600 of both buffers are
                            ' cleared and the next chunk is awaited.
                            If ReceivedStr(toplam_rec2) = 124 Then
                                sonuc_sayaci = 0
                                gelen_sonuc = False
                                data = Nothing
                                msg = Encoding.ASCII.GetBytes(Chr(6))
                                Gonder()
                                sayac = 0
                                For sayac = 0 To 600
                                    ReceivedStr(sayac) = Nothing
                                    ReceivedStrHex(sayac) = Nothing
                                Next
                                Exit Do
                            End If

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            ' Hex gives a single digit for values below 16, so byte 10 arrives as
                            ' "A" and is stored as "0A". Every gelenler entry from this loop is
                            ' therefore two characters, except the scaled sixth one.
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1

                            hexdeger = ReceivedStrHex(toplam_rec2)
                            If Len(ReceivedStrHex(toplam_rec2)) = 1 Then
                                hexdeger = "0" & ReceivedStrHex(toplam_rec2)
                            End If
                            ' The sixth entry of each group is scaled by the number in TextBox1.
                            ' Val reads decimal digits and stops at the first letter, so "12"
                            ' times 3 becomes "36", while "1A" counts as 1 and "0A" as 0.
                            hexdeger = Val(hexdeger) * Val(TextBox1.Text)
                            gelenler(gelen_sayaci) = hexdeger
                            toplam_rec2 = toplam_rec2 + 1
                            gelen_sayaci = gelen_sayaci + 1
                        Next
                        ' Reached only if 2001 groups, 12006 entries, pass without the marker.
                        MsgBox(Dil.Msg14, vbExclamation)
                        Panel1.Visible = False
                        cdosyadi = False

                    Catch ex As Exception
                        sonuc_sayaci = 0
                        gelen_sonuc = False
                        Me.DosyaKodu(True)
                        Me.OK(False)
                        toplam_rec = 0
                        cdosyadi = False
                        MsgBox(Dil.Msg4, MsgBoxStyle.Exclamation)
                    End Try
                End If

                If Mid(data, 1, 7) = Chr(65) & Chr(78) & Chr(83) & Chr(87) & Chr(69) & Chr(82) & Chr(32) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    MsgBox(Dil.Msg22, MsgBoxStyle.Information)
                End If

                ' msg_ok decides which message this reply produces and is cleared after being used
                ' once.
                If Mid(data, 1, 6) = Chr(65) & Chr(84) & Chr(68) & Chr(73) & Chr(83) & Chr(67) Then
                    If msg_ok = True Then
                        sonuc_sayaci = 0
                        gelen_sonuc = False
                        MsgBox(Dil.Msg12, MsgBoxStyle.Information)
                        msg_ok = False
                    Else
                        sonuc_sayaci = 0
                        gelen_sonuc = False
                        MsgBox(Dil.Msg8, MsgBoxStyle.Information)
                    End If
                End If

                If Mid(data, 1, 4) = Chr(84) & Chr(87) & Chr(85) & Chr(46) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    MsgBox(Dil.Msg16, MsgBoxStyle.Information)
                End If

                If Mid(data, 1, 3) = Chr(83) & Chr(69) & Chr(81) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    MsgBox(Dil.Msg21, MsgBoxStyle.Information)
                End If

                ' This reply passes a fixed set of on/off values to the configuration methods and
                ' sets slave_mod to 2. It then stops receiving altogether through Exit Sub, so no
                ' further replies are read.
                If Mid(data, 1, 4) = Chr(70) & Chr(84) & Chr(80) & Chr(44) Then
                    Me.ShowProfile(False)
                    Me.SetupProfile(False)
                    Me.FtpSetup(False)
                    Me.FtpProfile(False)
                    Me.SetFtpProfile(False)
                    Me.YeniProfil(False)
                    Me.Cftp(False)
                    Me.ModemIp(False)
                    Me.GprsActive(False)
                    Me.ModemBaud(True)
                    Me.MsgKontrol(True)
                    Me.MsgIptal(False)
                    Me.BekleyenCrc(False)
                    Me.StartDate(False)
                    Me.Duration(False)
                    Me.DebugOnly(False)
                    Me.DebugWith(False)
                    Me.Ftplogin(False)
                    Me.DebugOff(True)
                    Me.SimpleNameHeader(True)
                    Me.Cstd(True)
                    Me.Cftps(False)
                    Me.CloseGprs(False)
                    Me.Tbkayan("FTP komutu hatalı..!")
                    Me.Baud("Disable")

                    slave_mod = 2
                    Me.clfotmsn(48)
                    sonuc_sayaci = 0
                    gelen_sonuc = False

                    MsgBox(Dil.Msg6, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' A reply starting with character code 37 is a settings record, read with 1-based
                ' Mid. Most fields sit at fixed offsets counted from the end of the first
                ' variable-length field, so adding or widening a field shifts every later offset.
                If Mid(data, 1, 1) = Chr(37) Then
                    Dim uzun As Integer = 0
                    Dim konum As Integer = 1
                    Dim bulundu As Boolean = False
                    ' bulundu ends True only when no code 124 appears within the first 551
                    ' characters. Mid returns an empty string past the end of data, so a shorter
                    ' record without the marker also ends Receive through Msg23.
                    For uzun = 0 To 550
                        If Mid(data, konum, 1) = Chr(124) Then
                            bulundu = False
                            Exit For
                        End If
                        konum = konum + 1
                        bulundu = True
                    Next
                    If bulundu = True Then
                        MsgBox(Dil.Msg23, MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' Fixed fields: four characters at positions 2 to 5, then three each at 6 to
                    ' 8, 9 to 11 and 12 to 14.
                    Me.Sno(Mid(data, 2, 4))
                    Me.Ssure(Mid(data, 6, 3))
                    Me.Sesik(Mid(data, 9, 3))
                    Me.Sisik(Mid(data, 12, 3))

                    ' The first variable field starts at 15 and ends at character code 39, with
                    ' 700 as a hard stop. Example: for "ABC" at 15 to 17 and the terminator at 18,
                    ' the loop runs three times, leaving uzunluk at 18 and seri_uzunluk at 4,
                    ' which becomes 3 after the decrement. If position 15 is already the
                    ' terminator, Sseri gets Nothing and uzunluk stays at 15.
                    Dim uzunluk As Integer = 15
                    Dim seri_uzunluk As Integer = 1

                    If Mid(data, uzunluk, 1) <> Chr(39) Then
                        Do
                            uzunluk = uzunluk + 1
                            seri_uzunluk = seri_uzunluk + 1
                        Loop Until Mid(data, uzunluk, 1) = Chr(39) Or uzunluk = 700
                        seri_uzunluk = seri_uzunluk - 1
                        Me.Sseri(Mid(data, 15, seri_uzunluk))
                    Else
                        Sseri(Nothing)
                    End If
                    ' Steps past the terminator. Continuing the example with the terminator at 18:
                    ' the baud digit is at 19, the two-character limit at 20 and 21, and the
                    ' eight-character sayicalis field at 22 to 29.
                    uzunluk = uzunluk + 1
                    ' The character is compared as a number: 1 and 2 select the two baud states,
                    ' and any other digit leaves the state unchanged.
                    If Mid(data, uzunluk, 1) = 1 Then Me.Baud("Active")
                    If Mid(data, uzunluk, 1) = 2 Then Me.Baud("Disable")
                    uzunluk = uzunluk + 1
                    Me.TumlimitYaz(Mid(data, uzunluk, 2))
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    Me.sayicalis(Mid(data, uzunluk, 8))

                    ' The total limit is the product of the two text boxes; for example, a limit
                    ' of 12 and a multiplier of 5 give "60". CInt needs both texts to be numeric.
                    Dim limit As Integer = CInt(tumlimit.Text)
                    Dim carpan As Integer = CInt(TextBox1.Text)
                    Dim toplam_limit As String = CStr(Val(carpan) * Val(limit))
                    Me.ToplamLimit(toplam_limit & "")

                    ' Eight steps skip the sayicalis field, so in the example Carektor1 reads 30
                    ' to 33 and tsetupmsn then reads 34 to 41.
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    Me.Carektor1(Mid(data, uzunluk, 4))

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    Me.tsetupmsn(Mid(data, uzunluk, 8))

                    ' Nine steps skip the eight-character tsetupmsn field plus one more character,
                    ' so clfotmsn reads 43 and 44 in the example.
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    uzunluk = uzunluk + 1

                    Me.clfotmsn(Mid(data, uzunluk, 2))

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    ' Reads twelve characters from uzunluk as six two-character pieces: 45 to 56
                    ' in the example.
                    Me.ZamanBilgisi1(Mid(data, uzunluk, 2) & "" & Mid(data, uzunluk + 2, 2) & "" & Mid(data, uzunluk + 4, 2) & "" & Mid(data, uzunluk + 6, 2) & ":" & Mid(data, uzunluk + 8, 2) & "" & Mid(data, uzunluk + 10, 2))

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    ' In the example this reads 57 to 68. The fourteen steps after it skip those
                    ' twelve characters and two more, so the three-character time field starts at
                    ' 71.
                    Me.ZamanBilgisi2(Mid(data, uzunluk, 2) & "" & Mid(data, uzunluk + 2, 2) & "" & Mid(data, uzunluk + 4, 2) & "" & Mid(data, uzunluk + 6, 2) & ":" & Mid(data, uzunluk + 8, 2) & ":" & Mid(data, uzunluk + 10, 2))

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    Try
                        Dim t As String = Mid(data, uzunluk, 3)
                        ' A three-character value such as "125" goes whole to ohsure as 125. It is
                        ' displayed as the first digit and the last two digits, with characters 58
                        ' and 39 added. A truncated record falls back to zero.
                        If Len(t) = 3 Then
                            Me.ohsure(Val(t))
                            Me.osure(Mid(t, 1, 1) & Chr(58) & Mid(t, 2, 2) & Chr(39))
                        Else
                            Me.ohsure(0)
                            Me.osure(0 & Chr(39))
                        End If
                    Catch ex As Exception
                    End Try

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    ' The count combines two fields separated by one skipped character: four
                    ' characters from uzunluk and three from uzunluk plus 5. For "0002" and "010"
                    ' the result is 2 times 528 plus 10, which is 1066. Four digits give at most
                    ' 9999 times 528, or 5279472, which fits in Integer.
                    Try
                        Dim akan_debi As String = Mid(data, uzunluk, 4)
                        Dim sayici As String = Mid(data, uzunluk + 5, 3)
                        ' sayicsno keeps both fields as text, preceded by "0".
                        sayicsno = "0" & akan_debi & sayici

                        Dim sayic As Integer
                        sayic = Val(akan_debi) * 528

                        Me.sayicim(sayic + Val(sayici))

                        Me.Cprog(Cprogkaynak.Maximum)
                        Me.Cprog(ProgressBar1.Text & Chr(39))
                    Catch ex As Exception
                    End Try

                    ' Eight steps move from the start of the count fields to 82 in the example,
                    ' just past the three-character second part that ends at 81.
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    ' ZamanBilgisi3 reads ten characters as five two-character pieces; the next
                    ' ten steps skip them, reaching 92 in the example.
                    Me.ZamanBilgisi3(Mid(data, uzunluk, 2) & "" & Mid(data, uzunluk + 2, 2) & "" & Mid(data, uzunluk + 4, 2) & "" & Mid(data, uzunluk + 6, 2) & ":" & Mid(data, uzunluk + 8, 2))

                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1
                    uzunluk = uzunluk + 1

                    ' Eleven variable-length fields follow, each ending at character code 39 and
                    ' read the same way. x counts the characters before the terminator, and sayac2
                    ' then moves one past it to the start of the next field. Example: for "12" at
                    ' 92 and 93 with the terminator at 94, x becomes 2 and the next field starts
                    ' at 95. An empty field, with the terminator first, passes Nothing. Without a
                    ' terminator the loop stops at 700.
                    Try
                        Dim x As Integer = 0
                        Dim sayac2 As Integer = uzunluk
                        Dim param2 As Integer = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.SuingTeleI(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            SuingTeleI(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.NumaratorSuKapalı(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            NumaratorSuKapalı(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.NumaratorPuKapalı(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            NumaratorPuKapalı(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.NumaratorDoluBosAAcık(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            NumaratorDoluBosAAcık(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.NumaratorDoluBosAKapalı(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            NumaratorDoluBosAKapalı(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.DoluBosCurKapalı(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            DoluBosCurKapalı(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.Pulstimeseri(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            Pulstimeseri(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.Curingcur(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            Curingcur(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.Guctrifazrolesi(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            Guctrifazrolesi(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.PasifCalısma(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            PasifCalısma(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        If Mid(data, sayac2, 1) <> Chr(39) Then
                            Do
                                sayac2 = sayac2 + 1
                                x = x + 1
                            Loop Until Mid(data, sayac2, 1) = Chr(39) Or sayac2 = 700
                            Me.A30dStop(Mid(data, param2, x))
                            sayac2 = sayac2 + 1
                        Else
                            A30dStop(Nothing)
                            sayac2 = sayac2 + 1
                        End If

                        x = 0
                        param2 = sayac2

                        ' The four characters after the last terminator go to Addresses. Two
                        ' single-character flags follow them.
                        Me.Addresses(Mid(data, param2, 4))

                        x = 1
                        param2 = sayac2 + 4

                        ' Each flag character sets two booleans: code 84 sets both True, 85 only
                        ' the second, 88 only the first, and 89 neither. Any other code leaves
                        ' both controls unchanged.
                        If Mid(data, param2, x) = Chr(84) Then
                            Me.FtpVar(True)
                            Me.FtpFilter(True)
                        End If

                        If Mid(data, param2, x) = Chr(85) Then
                            Me.FtpVar(False)
                            Me.FtpFilter(True)
                        End If

                        If Mid(data, param2, x) = Chr(88) Then
                            Me.FtpVar(True)
                            Me.FtpFilter(False)
                        End If

                        If Mid(data, param2, x) = Chr(89) Then
                            Me.FtpVar(False)
                            Me.FtpFilter(False)
                        End If

                        param2 = param2 + 1

                        If Mid(data, param2, x) = Chr(84) Then
                            Me.KuyrukTink1(True)
                            Me.KuyrukTink2(True)
                        End If

                        If Mid(data, param2, x) = Chr(85) Then
                            Me.KuyrukTink1(False)
                            Me.KuyrukTink2(True)
                        End If

                        If Mid(data, param2, x) = Chr(88) Then
                            Me.KuyrukTink1(True)
                            Me.KuyrukTink2(False)
                        End If

                        If Mid(data, param2, x) = Chr(89) Then
                            Me.KuyrukTink1(False)
                            Me.KuyrukTink2(False)
                        End If

                        param2 = param2 + 1

                        ' The third flag is compared as a number: 3 selects GprsCinsi, 2 selects
                        ' GsmCinsi, and anything else changes neither.
                        If Mid(data, param2, x) = 3 Then
                            Me.GprsCinsi(True)
                            Me.GsmCinsi(False)
                        End If
                        If Mid(data, param2, x) = 2 Then
                            Me.GprsCinsi(False)
                            Me.GsmCinsi(True)
                        End If

                        ' While a file load is pending, the profile file path is built from the
                        ' settings tree, the cbflush and cbftp texts, and characters 1 to 2, 4 to
                        ' 5 and 7 to 8 of sstart.
                        If cdosyadi Then
                            Dim pro_adi As String = Mid(sstart.Text, 1, 2) & Mid(sstart.Text, 4, 2) & Mid(sstart.Text, 7, 2)
                            Me.dosya_yolu = ayarlar.Elements("").Elements(LCase(ayarlar.Elements("").Elements("").FirstOrDefault().Value.ToString())).Elements("").ElementAtOrDefault(1).Value.ToString() & "" & cbflush.Text & cbftp.Text & "" & pro_adi & ""
                            If File.Exists(dosya_yolu) Then
                                ' The first eight lines are skipped and the ninth is kept. With
                                ' fewer than nine lines, ReadLine returns Nothing at end of file,
                                ' so profil_satiri becomes Nothing.
                                Dim okuyucu As New StreamReader(dosya_yolu)
                                Dim satir As String = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                satir = okuyucu.ReadLine()
                                okuyucu.Close()
                                profil_satiri = satir
                            Else
                                profil_satiri = ""
                            End If
                        End If

                    Catch ex As Exception
                        sonuc_sayaci = 0
                        gelen_sonuc = False
                    End Try

                    ' Date parts are converted without padding, so 9:07 gives "9" and "7".
                    Dim gun As String = Now.Day
                    Dim ay As String = Now.Month
                    Dim saat As String = Now.Hour
                    Dim dakika As String = Now.Minute

                    ' Copies the values now in the form into grid row profiledata_sayi, which must
                    ' already exist. Cell 38 is written and then highlighted.
                    DataGridView1.Rows(profiledata_sayi).Cells(30).Value = Cbprofile.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(31).Value = cbprofiled.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(32).Value = cbflush.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(33).Value = cbftp.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(38).Value = tumlimit.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(34).Value = sstart.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(39).Value = suck_swing2.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(40).Value = suck_swing4.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(37).Value = ay & "" & gun & " " & saat & ":" & dakika
                    DataGridView1.Rows(profiledata_sayi).Cells(38).Style.BackColor = Color.GreenYellow
                    DataGridView1.Rows(profiledata_sayi).Cells(47).Value = KCYC.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(48).Value = txtClfotmsn.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(49).Value = txtCarektor1.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(50).Value = txtCarektor2.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(51).Value = txtTsetupmsn.Text
                    DataGridView1.Rows(profiledata_sayi).Cells(52).Value = txtOhsure.Text

                    ' Renumbers column 23 of every row from 1, in grid order.
                    Dim l As Integer = DataGridView1.Rows.Count
                    For m = 0 To (l - 1)
                        DataGridView1.Rows(m).Cells(23).Value = m + 1
                    Next

                    If cdosyadi = False Then
                        MsgBox(Dil.Msg11, vbInformation)
                    End If

                    sonuc_sayaci = 0
                    gelen_sonuc = False
                End If

                ' This check runs for any reply, not only settings records. The flag is cleared
                ' first so the request goes out once. datah is set before sending so that the
                ' first reply to the request goes into the capture branch. There is a 200 ms pause
                ' after the first command before the other three are sent.
                If cdosyadi = True Then
                    sonuc_sayaci = 0
                    cdosyadi = False
                    datah = True

                    msg = Encoding.ASCII.GetBytes(Chr(36))
                    Gonder()

                    System.Threading.Thread.Sleep(200)

                    msg = Encoding.ASCII.GetBytes(Chr(49) & Chr(51) & Chr(57) & Chr(57) & Chr(13) & Chr(10))
                    Gonder()

                    msg = Encoding.ASCII.GetBytes(Chr(70) & Chr(83) & Chr(13) & Chr(10))
                    Gonder()

                    msg = Encoding.ASCII.GetBytes(Chr(49) & Chr(51) & Chr(57) & Chr(56) & Chr(13) & Chr(10))
                    Gonder()

                    ' Clears indices 0 to 1000 of both buffers, so leftovers from earlier replies
                    ' cannot be taken for capture data or for the marker.
                    sayac = 0
                    For sayac = 0 To 1000
                        ReceivedStr(sayac) = Nothing
                        ReceivedStrHex(sayac) = Nothing
                    Next

                    Me.TeleMesaj("0")
                    Exit Do
                End If

                If Mid(data, 1, 3) = Chr(79) & Chr(75) & Chr(124) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    MsgBox(Dil.Msg9, vbInformation)
                End If

                If Mid(data, 1, 5) = Chr(70) & Chr(77) & Chr(84) & Chr(32) & Chr(111) Then
                    sonuc_sayaci = 0
                    gelen_sonuc = False
                    Me.CWindow(True)
                    MsgBox(Dil.Msg10, vbExclamation)
                End If

                ' data is decoded again from the buffer, which may now hold the last appended
                ' chunk rather than the first read.
                data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                ' Replies longer than 163 bytes are copied once from the current veri_kesme and
                ' the index is reset. The block below then copies the same bytes again from index
                ' 0.
                If recBytes > 163 Then
                    AlinanBaytlariYaz(bytes, recBytes, veri_kesme)
                    veri_kesme = 0
                    sayac = 0
                End If

                ' A pass with data copies the read into the buffers from veri_kesme and leaves the
                ' inner loop, so the outer loop starts the next read. A zero count from an extra
                ' read instead repeats the inner loop.
                If recBytes > 0 Then
                    data = Encoding.ASCII.GetString(bytes, 0, recBytes)
                    AlinanBaytlariYaz(bytes, recBytes, veri_kesme)
                    veri_kesme = 0
                    Exit Do
                End If
            Loop
        Loop

    End Sub

    ''' <summary>
    ''' Copies received bytes into ReceivedStr and their hex text into ReceivedStrHex, starting at
    ''' veri_kesme. veri_kesme advances through ByRef so the caller knows where the next chunk goes.
    ''' </summary>
    Private Sub AlinanBaytlariYaz(ByVal bytes() As Byte, ByVal recBytes As Integer, ByRef veri_kesme As Integer)
        ' The inclusive upper bound copies one byte past the received count while the buffer has
        ' room. Example: with recBytes 300 and a 10001-byte buffer, indices 0 to 300 are copied,
        ' which is 301 bytes, leaving veri_kesme at 301 when it started at 0.
        Dim son As Integer = Math.Min(recBytes, bytes.Length - 1)
        For sayac As Integer = 0 To son
            ' Copying stops once the write index is negative or past either array. An out-of-range
            ' start therefore copies nothing, and a long chunk is cut off at the shorter array.
            If veri_kesme < 0 OrElse veri_kesme >= ReceivedStr.Length OrElse veri_kesme >= ReceivedStrHex.Length Then Exit For
            ReceivedStr(veri_kesme) = bytes(sayac)
            ' Hex returns uppercase digits without padding: 10 becomes "A" and 255 becomes "FF".
            ReceivedStrHex(veri_kesme) = Hex(bytes(sayac))
            veri_kesme = veri_kesme + 1
        Next
    End Sub

End Class
