' Parses one reply from a meter on the serial port and shows it on the form. The read button only
' arms TmrVeriAl. Its tick calls SeriVeriAl to load TXSN and GelenVeri, then tests fixed prefixes
' that trigger status messages. For a reply starting with "U" it moves a 1-based cursor through
' fixed-width and "U"-terminated fields, filling controls. While KayitVarmi is set, the ninth line
' of a per-meter text file is looked up, two commands are then sent, and TmrCevap takes over; for
' one user name the reading is also merged into SayacGrid and the grid is written to sayaclar.txt.
Imports System.IO
Imports System.Threading

Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raw reply text: SeriVeriAl fills it, and the tick handler reads every field from it with
    ''' 1-based Mid positions.
    ''' </summary>
    Dim TXSN As String
    ''' <summary>
    ''' Byte values of the same reply; only indices 0, 1, 5 and 6 are tested here.
    ''' </summary>
    Dim GelenVeri() As Integer
    ''' <summary>
    ''' When set, the next metal-code mismatch reply shows Msg12 instead of Msg8, and the flag is
    ''' then cleared, so it affects only one reply.
    ''' </summary>
    Dim metalkodhata As Boolean
    ''' <summary>
    ''' Set to 2 when the demounting-list reply arrives.
    ''' </summary>
    Dim IslemModu As Integer
    ''' <summary>
    ''' Built from the index field as "A" followed by its four-character and three-character parts.
    ''' </summary>
    Dim SayacKodu As String
    ''' <summary>
    ''' Gates the per-meter file lookup and the follow-up command exchange. It is cleared once those
    ''' commands are sent, so each setting triggers one exchange.
    ''' </summary>
    Dim KayitVarmi As Boolean
    ''' <summary>
    ''' Path of the per-meter text file, rebuilt on each parsed reply while KayitVarmi is set.
    ''' </summary>
    Dim DurumKayit As String
    Dim KullaniciXml As XElement
    ''' <summary>
    ''' Holds the ninth line of that file, or a not-found message when the file is absent.
    ''' </summary>
    Dim SayacOzelliklerSarjFaturaYukSabit As String
    ''' <summary>
    ''' Compared with one fixed name to decide whether a reading is merged into SayacGrid and saved.
    ''' </summary>
    Dim gkadi As String

    ''' <summary>
    ''' Only arms TmrVeriAl; the port is read on its next tick, so whatever reply has arrived by
    ''' then is what gets parsed.
    ''' </summary>
    Private Sub BtnSayacOku_Click(sender As System.Object, e As System.EventArgs)
        TmrVeriAl.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads what the meter sent: TXSN gets the text, GelenVeri the value of each byte, at least
    ''' seven entries (zero where nothing came).
    ''' </summary>
    Private Sub SeriVeriAl()
        ' Asks for exactly the count waiting in the input buffer, so the read takes what has
        ' arrived without waiting for more.
        SeriPort.Read(SeriPort.InBufferCount)
        TXSN = SeriPort.InputStreamString
        Dim gelen As Byte() = SeriPort.InputStream
        ' ReDim without Preserve gives a fresh zero-filled array. The floor of seven entries lets
        ' the tick handler test index 6 even for a short or empty reply.
        ReDim GelenVeri(Math.Max(gelen.Length, 7) - 1)
        For k As Integer = 0 To gelen.Length - 1
            GelenVeri(k) = gelen(k)
        Next
    End Sub

    ''' <summary>
    ''' The prefix checks below run in sequence, and several can fire for the same text because
    ''' their prefixes overlap.
    ''' </summary>
    Private Sub TmrVeriAl_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Never assigned before its use when saving the grid, so it is 0 there.
        Dim ac As Integer
        ' Disabling first makes the tick one-shot; the MsgBox calls below run a modal loop that
        ' would otherwise let the timer fire again mid-parse.
        TmrVeriAl.Enabled = False
        TXSN = ""
        SeriVeriAl()

        Dim TSS, TXReed, TX1 As String
        Dim i, jj, k, j, sayacDegeri As Integer
        Dim TXOK As Boolean

        ' Compares four fixed byte values at positions 0, 1, 5 and 6; positions the reply did not
        ' reach hold 0 and fail the test.
        If GelenVeri(0) = 65 And GelenVeri(1) = 84 And GelenVeri(5) = 79 And GelenVeri(6) = 75 Then
            Yazi31.Text = ds.Yazi62
            lblMesaj59.Visible = True
            sndkControl.Visible = True
            Label69.Visible = True
        End If

        ' Only the next two checks use the trimmed copy. Later checks use TXSN as received, so
        ' leading spaces make those prefixes fail.
        TSS = Trim(TXSN)

        '-------------------------------HATA KODLARI------------------------------------

        If TSS = "55144940777" Then
            ' The only check against the whole trimmed reply rather than a prefix.
            MsgBox(ds.Msg24, MsgBoxStyle.Information)
        End If
        ' Mid is 1-based, so this tests the third and fourth characters.
        If Mid(TSS, 3, 2) = "54" Then
            Yazi31.Text = ds.Yazi71
            sayacokunantimer.Enabled = True '#-SAYAC KOMUT SEÇİMİ
        End If

        '---------------------------Kesinti ZAMANI YANMIYORSA HATA MESAJI----------------------
        If Mid(TXSN, 1, 10) = "5554441077" Then
            MsgBox(ds.Msg22, MsgBoxStyle.Information)
        End If

        '--------------------------Girilen Metal Sayaç Kodu Uyumsuzsa Hata Mesajı---------------------------
        If Mid(TXSN, 1, 8) = "55541170" Then
            ' The flag chooses which of two messages this mismatch reply shows.
            If metalkodhata = True Then
                MsgBox(ds.Msg12, MsgBoxStyle.Information)
                metalkodhata = False
            Else
                MsgBox(ds.Msg8, MsgBoxStyle.Information)
            End If
        End If

        '----------------------CEPTEN OKUTULAN SAYAÇTA METAL KODUNDA HATA VARSA----------------------------
        If Mid(TXSN, 1, 4) = "5557" Then
            MsgBox(ds.Msg16, MsgBoxStyle.Information)
        End If

        '----------------------CEPTEN OKUTULAN SAYAÇ SINIFI----------------------------
        If Mid(TXSN, 1, 3) = "555" Then
            ' Any reply starting with "555" lands here too. Replies beginning "5557", "5558",
            ' "55541170" or "5554441077" therefore each show this message in addition to their
            ' own.
            MsgBox(ds.Msg21, MsgBoxStyle.Information)
        End If
        '----------------------CEPTEN OKUTULAN SAYAÇ DEMONTAJ LİSTESİNDE ----------------------------
        If Mid(TXSN, 1, 4) = "5558" Then
            ' Demounting-list reply: unlocks the reading fields for manual entry and disables
            ' reading again; no fields are parsed in this branch.
            TXTCSeri.ReadOnly = False
            BtnSayacKontrol.Enabled = False
            TXTCMod1.ReadOnly = False
            TXTCMod.ReadOnly = False
            TextBox13.ReadOnly = False
            TextBox27.ReadOnly = False
            TextBox19.ReadOnly = False
            ' TextBox29 and TextBox31 are made editable again further down, so they end up
            ' editable like the rest.
            TextBox29.ReadOnly = True
            TextBox31.ReadOnly = True
            TextBox96.ReadOnly = False
            TextBox23.ReadOnly = False
            ModOto.Enabled = True
            ModManuel.Enabled = True
            TextBox7.ReadOnly = False
            TextBox98.ReadOnly = False
            TextBox100.ReadOnly = False
            TXSol.ReadOnly = False
            gbKesintiYap.Visible = True
            TxtKesOkuPenceresi.Visible = True
            KKullaniciAdi.Visible = True
            TXKartNo.ReadOnly = False
            TXTCihaz.ReadOnly = False
            TextBox29.ReadOnly = False
            TextBox31.ReadOnly = False
            BtnSayacOku.Enabled = False
            TxtKesOkuPenceresi.Visible = True
            YKullaniciAdi.Visible = True
            KKullaniciAdi.Text = "TAHSİL KAÇAK DEMONTAJ"
            TxtPulKatsayi.Text = ds.Yazi62
            ' Puts the form in mode 2 and presets TextBox7 to "48" before warning the user.
            IslemModu = 2
            TextBox7.Text = "48"
            MsgBox(ds.Msg6, MsgBoxStyle.Exclamation)
        Else
            ' Only replies starting with "U" are parsed field by field; the checks after this
            ' block still run for other replies.
            If Mid(TXSN, 1, 1) = "U" Then

                jj = 0
                j = 2
                TXOK = False

                ' Looks for a second "U" from position 2 through 552; past the end Mid returns "",
                ' so the scan just runs on. TXOK ends True only when none is found, and such a
                ' reply is rejected.
                For jj = 0 To 550
                    If Mid(TXSN, j, 1) = "U" Then
                        TXOK = False
                        Exit For
                    End If
                    j = j + 1
                    TXOK = True
                Next

                If TXOK = True Then
                    MsgBox(ds.Msg23, MsgBoxStyle.Exclamation)
                    ' Leaving here also skips the command exchange and the "KD" checks further
                    ' down.
                    Exit Sub
                End If

                ' Fixed fields occupy characters 2-5, 6-8, 9-11 and 12-14.
                TXTCihaz.Text = Mid(TXSN, 2, 4)
                TXTCMod.Text = Mid(TXSN, 6, 3)
                TXTCMod1.Text = Mid(TXSN, 9, 3)
                TXTCSeri.Text = Mid(TXSN, 12, 3)
                '******************************************************************
                '       KART NO
                '******************************************************************
                i = 15
                ' The card number runs from position 15 to the next "U". Example: "1234" at 15-18
                ' with "U" at 19 ends the loop with i = 19 and k = 5, and k - 1 = 4 takes "1234".
                ' The loop also stops when i reaches 700.
                k = 1

                If Mid(TXSN, i, 1) <> "U" Then
                    Do
                        i = i + 1
                        k = k + 1
                    Loop Until Mid(TXSN, i, 1) = "U" Or i = 700
                    k = k - 1
                    TXKartNo.Text = Mid(TXSN, 15, k)
                Else
                    TXKartNo.Text = Nothing
                End If
                '-------------------PUL LİTRE ----------------------
                i = i + 1

                ' The character right after the card's terminating "U" chooses the pulse text, and
                ' other digits leave it unchanged. CDbl throws on a non-numeric character, and
                ' since this part is outside any Try, the exception leaves the handler.
                If CDbl(Mid(TXSN, i, 1)) = 1 Then TxtPulKatsayi.Text = ds.Yazi72
                If CDbl(Mid(TXSN, i, 1)) = 2 Then TxtPulKatsayi.Text = ds.Yazi62

                i = i + 1
                ' Counting from the pulse character P, the layout is: mode at P+1, counter at P+3,
                ' cover count at P+11, Sol at P+15, reed flag at P+23, TextBox7 at P+24, TextBox8
                ' at P+26, TextBox9 at P+38, load at P+52, index at P+55, date at P+63, and the
                ' variable fields from P+73.
                TXTAlgoMod.Text = Mid(TXSN, i, 2)

                ' Two steps skip the two-character algorithm mode. The eight-digit counter
                ' follows; a run of "U" marks it empty, which counts as 0.
                i = i + 1
                i = i + 1
                TextBox15.Text = Mid(TXSN, i, 8)
                If TextBox15.Text = "UUUUUUUU" Then TextBox15.Text = Nothing
                ' Val of an emptied counter gives 0.
                sayacDegeri = Val(TextBox15.Text)

                ' Val reads the leading number of the pulse text (0 if it has none), so the result
                ' is the counter scaled by that factor. With a factor of 10 and a counter of
                ' "00001500", TX1 is "15000".
                TX1 = CStr(Val(TxtPulKatsayi.Text) * sayacDegeri)
                ' Yazi40's text is appended as a suffix.
                TextBox14.Text = TX1 + Yazi40.Text

                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1

                '#################### KAPAK AÇMA SAYISI ############################
                TextBox100.Text = Mid(TXSN, i, 4)
                ' An all-"U" field means empty.
                If TextBox100.Text = "UUUU" Then TextBox100.Text = Nothing

                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1

                '################### SOL – 1 #######################
                TXSol.Text = Mid(TXSN, i, 8)
                If TXSol.Text = "UUUUUUUU" Then TXSol.Text = Nothing

                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1

                '-------------------REED KONTROLÜ YAPIYORUM------------------------
                TXReed = Mid(TXSN, i, 1)
                '-----------------------------------------------------
                i = i + 1
                ' TextBox7 takes the two characters right after the reed flag.
                TextBox7.Text = Mid(TXSN, i, 2)

                i = i + 1
                i = i + 1
                ' Twelve characters are shown as six two-character groups joined by "-":
                ' "010203040506" becomes "01-02-03-04-05-06".
                Me.TextBox8.Text = Mid(TXSN, i, 2) + "-" + Mid(TXSN, i + 2, 2) + "-" + Mid(TXSN, i + 4, 2) + "-" + Mid(TXSN, i + 6, 2) + "-" + Mid(TXSN, i + 8, 2) + "-" + Mid(TXSN, i + 10, 2)
                '-----------------------DİGER İNDİRİMLER-------------
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                ' Same six-pair format as TextBox8, starting twelve characters later.
                Me.TextBox9.Text = Mid(TXSN, i, 2) + "-" + Mid(TXSN, i + 2, 2) + "-" + Mid(TXSN, i + 4, 2) + "-" + Mid(TXSN, i + 6, 2) + "-" + Mid(TXSN, i + 8, 2) + "-" + Mid(TXSN, i + 10, 2)

                ' Fourteen steps pass the twelve characters of TextBox9 and two more before the
                ' load field.
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1

                '################### Yük ############
                Try
                    Dim yuk As String = Mid(TXSN, i, 3)
                    If Len(yuk) = 3 Then
                        ' Example: "125" gives 125 in the up-down control and "1.25 kW" in the
                        ' label. A value outside the control's range throws before the label is
                        ' set, and the empty Catch leaves the label as it was.
                        hescekUD1.Value = CInt(Val(yuk))
                        MultiplierLbl.Text = Mid(yuk, 1, 1) + "." + Mid(yuk, 2, 2) + " kW"
                    Else
                        ' Fewer than three characters, as when the reply ends early, resets both
                        ' to zero.
                        hescekUD1.Value = 0
                        MultiplierLbl.Text = CStr(0.0) + " kW"
                    End If
                Catch ex As Exception

                End Try

                i = i + 1
                i = i + 1
                i = i + 1

                '-------------------Endeks--------------------
                Try
                    Dim tX61 As String = Mid(TXSN, i, 4)
                    ' The second part starts five positions in, so one character between the two
                    ' parts is skipped.
                    Dim tX62 As String = Mid(TXSN, i + 5, 3)

                    SayacKodu = "A" + tX61 + tX62

                    ' Example: "0002" and "010" give 2 × 528 + 10 = 1066, and Label81 shows "1066T
                    ' OLU". Any failure here is swallowed and leaves the previous values.
                    Dim TX11 As Integer = CInt(Val(tX61) * 528)
                    ProgressBar1.Maximum = CInt(TX11 + Val(tX62))

                    Label81.Text = CStr(ProgressBar1.Maximum)
                    Label81.Text = Label81.Text + "T OLU"
                Catch ex As Exception

                End Try

                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                ' Ten characters are shown as five pairs; the first three pairs later name the
                ' per-meter file.
                Label201.Text = Mid(TXSN, i, 2) + "-" + Mid(TXSN, i + 2, 2) + "-" + Mid(TXSN, i + 4, 2) + "-" + Mid(TXSN, i + 6, 2) + "-" + Mid(TXSN, i + 8, 2)

                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                i = i + 1
                'Şifre 1
                Try
                    ' Eleven variable fields follow, each ending at a "U". Here w is the read
                    ' position and s each field's start; after every field, w is left one past its
                    ' "U".
                    Dim x As Integer = 0
                    Dim w As Integer = i
                    Dim s As Integer = 0

                    s = w

                    ' Example: "AB" followed by "U" at s+2 ends the loop with x = 2, so the text
                    ' is "AB" and w moves to s+3. A field that begins with "U" is empty, and only
                    ' that "U" is skipped.
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox98.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox98.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 2
                    x = 0
                    ' The same pattern repeats for the remaining fields, each starting where the
                    ' previous one ended.
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox96.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox96.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 3
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox23.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox23.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 4
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox19.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox19.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 5
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox29.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox29.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 6
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox31.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox31.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 7
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox25.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox25.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 8
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        TextBox47.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        TextBox47.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 9
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox13.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox13.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 10
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox17.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox17.Text = Nothing
                        w = w + 1
                    End If

                    'Şifre 11
                    x = 0
                    s = w
                    If Mid(TXSN, w, 1) <> "U" Then
                        Do
                            w = w + 1
                            x = x + 1
                        Loop Until Mid(TXSN, w, 1) = "U" Or w = 700

                        Me.TextBox27.Text = Mid(TXSN, s, x)
                        w = w + 1
                    Else
                        Me.TextBox27.Text = Nothing
                        w = w + 1
                    End If

                    '#########################################################################

                    x = 0
                    s = w
                    ' Four characters right after the last variable field, followed by one-digit
                    ' valve, relay and mode flags.
                    TextBox2.Text = Mid(TXSN, s, 4)

                    x = 1
                    s = w + 4
                    'VANA
                    If Mid(TXSN, s, x) = "1" Then
                        ' The valve digit sets the checked and valid boxes: 1 gives both, 0 valid
                        ' only, 2 checked only, 3 neither. Any other character leaves both boxes
                        ' as they were.
                        Checkvana.Checked = True
                        Validvana.Checked = True
                    End If
                    'KAPALI
                    If Mid(TXSN, s, x) = "0" Then
                        Checkvana.Checked = False
                        Validvana.Checked = True
                    End If
                    'ARIZALI
                    If Mid(TXSN, s, x) = "2" Then
                        Checkvana.Checked = True
                        Validvana.Checked = False
                    End If
                    If Mid(TXSN, s, x) = "3" Then
                        Checkvana.Checked = False
                        Validvana.Checked = False
                    End If
                    s = s + 1
                    ' The relay digit follows, using the same four codes.
                    If Mid(TXSN, s, x) = "1" Then
                        Checrole.Checked = True
                        Validrole.Checked = True
                    End If
                    'KAPALI
                    If Mid(TXSN, s, x) = "0" Then
                        Checrole.Checked = False
                        Validrole.Checked = True
                    End If
                    'ARIZALI
                    If Mid(TXSN, s, x) = "2" Then
                        Checrole.Checked = True
                        Validrole.Checked = False
                    End If
                    If Mid(TXSN, s, x) = "3" Then
                        Checrole.Checked = False
                        Validrole.Checked = False
                    End If
                    s = s + 1
                    ' CDbl throws on a non-numeric mode character; the Catch below then also skips
                    ' the file lookup, since both sit in the same Try.
                    If CDbl(Mid(TXSN, s, x)) = 3 Then
                        ModOto.Checked = True
                        ModManuel.Checked = False
                    End If
                    If CDbl(Mid(TXSN, s, x)) = 2 Then
                        ModOto.Checked = False
                        ModManuel.Checked = True
                    End If

                    If KayitVarmi Then
                        ' Takes characters 1-2, 4-5 and 7-8 of the date label, dropping the
                        ' dashes: "12-05-23-10-30" gives "120523".
                        Dim tarih As String = Mid(Label201.Text, 1, 2) + Mid(Label201.Text, 4, 2) + Mid(Label201.Text, 7, 2)
                        ' The active user name, lowercased, selects elements under users, and the
                        ' second klasor child among them gives the folder. The file name is mod1
                        ' plus serial, then "_" and the date tag. A missing element throws, and
                        ' the Catch swallows it.
                        DurumKayit = KullaniciXml.<users>.Elements(LCase(KullaniciXml.<aktif>.<kullaniciadi>.Value.ToString)).<klasor>(1).Value.ToString + "/" + TXTCMod1.Text + TXTCSeri.Text + "_" + tarih + ".txt"

                        If File.Exists(DurumKayit) = True Then
                            Dim oTextReader As StreamReader = New StreamReader(DurumKayit)
                            Dim ssatir As String
                            ' Nine reads leave the ninth line in ssatir; with fewer lines,
                            ' ReadLine returns Nothing, and that is what gets stored.
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            ssatir = oTextReader.ReadLine()
                            oTextReader.Close()

                            SayacOzelliklerSarjFaturaYukSabit = ssatir
                        Else
                            SayacOzelliklerSarjFaturaYukSabit = "Sayaca ait dosya bulunamadı..."
                        End If
                    End If
                Catch ex As Exception
                End Try

                ' Without KayitVarmi, the parse ends with this message instead of the lookup.
                If Not KayitVarmi Then
                    MsgBox(ds.Msg11, MsgBoxStyle.Information)
                End If

                ' Only for this one fixed user name is the reading merged into SayacGrid and
                ' saved.
                If gkadi = "ASPİLSAN" Then
                    ' Rows are matched on TXSayacNo, which this parse does not fill.
                    Dim sayacNo As String = TXSayacNo.Text
                    Dim sonSatir, satir As Integer
                    ' A grid with a single row is not searched, so a new row is always added.
                    If SayacGrid.Rows.Count = 1 Then
                    Else
                        sonSatir = SayacGrid.Rows.Count - 1
                        satir = 0
                        For satir = 0 To sonSatir
                            ' A matching row is overwritten in place, and GoTo skips adding and
                            ' renumbering.
                            If SayacGrid.Rows(satir).Cells("SayacNo").Value = sayacNo Then
                                SayacGrid.Rows(satir).Cells("KartNo").Value = TXKartNo.Text
                                SayacGrid.Rows(satir).Cells("Cihaz").Value = TXTCihaz.Text
                                SayacGrid.Rows(satir).Cells("Mod").Value = TXTCMod.Text
                                SayacGrid.Rows(satir).Cells("Mod1").Value = TXTCMod1.Text
                                SayacGrid.Rows(satir).Cells("Seri").Value = TXTCSeri.Text
                                SayacGrid.Rows(satir).Cells("Tarih").Value = Label201.Text
                                SayacGrid.Rows(satir).Cells("SayacNo").Value = TXSayacNo.Text
                                SayacGrid.Rows(satir).Cells("KapakAcma").Value = TextBox100.Text
                                SayacGrid.Rows(satir).Cells("Sol").Value = TXSol.Text
                                GoTo Yaz
                            End If
                        Next
                    End If
                    SayacGrid.Rows.Add()
                    ' After the add, the data is written into the second-to-last row.
                    sonSatir = SayacGrid.Rows.Count - 2
                    SayacGrid.Rows(sonSatir).Cells("KartNo").Value = TXKartNo.Text
                    SayacGrid.Rows(sonSatir).Cells("Cihaz").Value = TXTCihaz.Text
                    SayacGrid.Rows(sonSatir).Cells("Mod").Value = TXTCMod.Text
                    SayacGrid.Rows(sonSatir).Cells("Mod1").Value = TXTCMod1.Text
                    SayacGrid.Rows(sonSatir).Cells("Seri").Value = TXTCSeri.Text
                    SayacGrid.Rows(sonSatir).Cells("Tarih").Value = Label201.Text
                    SayacGrid.Rows(sonSatir).Cells("SayacNo").Value = TXSayacNo.Text
                    SayacGrid.Rows(sonSatir).Cells("KapakAcma").Value = TextBox100.Text
                    SayacGrid.Rows(sonSatir).Cells("Sol").Value = TXSol.Text
                    Dim satirSayisi As Integer = SayacGrid.Rows.Count
                    ' Renumbers every row from 1, including the last row.
                    For sira As Integer = 0 To satirSayisi - 1
                        SayacGrid.Rows(sira).Cells("SiraNo").Value = sira + 1
                    Next
Yaz:
                    ' Opened by a relative name, so the file lands in the current working
                    ' directory and is rewritten from scratch each time.
                    Dim yazici As StreamWriter = New StreamWriter("sayaclar.txt")
                    Try
                        ' With ac still 0, this is RowCount - 2. Example: RowCount 5 gives ac = 3,
                        ' so "3" is written, then rows 0-3 with ten cells each, one line per cell.
                        ' Any exception, such as fewer than ten columns, closes the writer and
                        ' drops the rest.
                        ac = SayacGrid.RowCount + ac - 2
                        yazici.WriteLine(ac)
                        For kayit As Integer = 0 To ac
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(0).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(1).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(2).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(3).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(4).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(5).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(6).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(7).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(8).Value)
                            yazici.WriteLine(SayacGrid.Rows(kayit).Cells(9).Value)
                        Next
                        yazici.Close()
                    Catch ex As Exception
                        yazici.Close()
                    End Try
                End If
            End If

            ' Reached by every reply except the demounting one and rejected "U" replies. Clearing
            ' the flag first makes the exchange happen once per setting.
            If KayitVarmi Then
                KayitVarmi = False
                ' Both buffers are emptied so leftover bytes are not taken as the answer, which
                ' TmrCevap then collects.
                SeriPort.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
                SeriPort.Write("KOMUT1")
                ' Blocks the UI thread for 200 ms between the two commands.
                Thread.Sleep(200)
                SeriPort.Write("KOMUT2")
                TmrCevap.Enabled = True
            End If

            If Mid(TXSN, 1, 3) = "KD1" Then
                MsgBox(ds.Msg9, MsgBoxStyle.Information)
            End If

            If Mid(TXSN, 1, 6) = "KD0001" Then
                ' TmrBekle is started before the modal message, so it runs while the message is
                ' open.
                TmrBekle.Enabled = True
                MsgBox(ds.Msg10, MsgBoxStyle.Exclamation)
            End If
        End If

    End Sub
End Class
