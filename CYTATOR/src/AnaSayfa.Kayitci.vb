' Reads a device's data from a serial port in six-byte groups and saves it as a text file. Each
' ButtonSonlandir_Click reads what is waiting and formats each byte into Oku, continuing at
' okuSirasi, so data collects across clicks. A reply that starts with the SDL marker ends the
' transfer: a sentinel is stored and DosyaOl writes header fields, a summary line and one line per
' group, then opens the file. ButtonDurak_Click resets okuSirasi so a new transfer starts at
' Oku(0). The start and clear buttons only send resource commands through the same port.
Imports System.Text
Imports System.IO
Imports Microsoft.Win32
Imports System.Threading


Partial Public NotInheritable Class AnaSayfa
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Language XML; DosyaOl takes the file-name prefix from the second name element under the
	''' currently selected language.
	''' </summary>
	Private elem As XElement
	''' <summary>
	''' Source of the localized texts shown in message boxes and written to the saved file.
	''' </summary>
	Private dilsec As DilSecimi
    ''' <summary>
    ''' Scratch arrays for one click: Durum holds each received byte's numeric value and Yazi its
    ''' formatted text, indexed by byte position k. The 12006 slots match the 2001-group limit of
    ''' the read loop.
    ''' </summary>
    Friend Durum(12005), Yazi(12005) As String
    ''' <summary>
    ''' Port object shared by all handlers here; ButtonSonlandir_Click reads from it and the other
    ''' buttons send resource commands through it.
    ''' </summary>
    Private BaglantiAyarOku As Rs232
    Private OkunanStr As String
    ''' <summary>
    ''' Next free slot in Oku. It moves only in steps of six from zero, so it always points at the
    ''' start of a group, which is where DosyaOl's writer loop looks for the sentinel.
    ''' </summary>
    Private okuSirasi As Integer
    Private bayi As Boolean
	''' <summary>
	''' Holds formatted entries across clicks, six per group, with the sixth entry scaled by
	''' TextBoxPolesayisi, closed by the sentinel.
	''' </summary>
	Private Oku(1000005) As String
	Private ToplamBayt As String
	''' <summary>
	''' Written as its own line after the summary line in DosyaOl.
	''' </summary>
	Private Bilgi As String
	Private DosyaYolu As String


#Region "DURAK"
	''' <summary>
	''' Resetting okuSirasi makes the next transfer write Oku from index 0. ToplamBayt is not reset here.
	''' </summary>
	Private Sub ButtonDurak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ButtonSonlandir.Enabled = True
        ButtonDurak.Visible = False
        ButtonStart.Enabled = False
        bayi = False
        ProgressBarOkuma.Value = 0
        okuSirasi = 0
        LabelSonuc.Visible = False
        LabelDurum.Visible = False
    End Sub
#End Region

	Private Sub ButtonSonlandir_Click(sender As Object, e As EventArgs)
		ButtonBaslat.Enabled = False
		ButtonStart.Enabled = False
		OkunanStr = ""
        ' Clears the first seven slots of the scratch arrays; the loop below overwrites from index
        ' 0 anyway, and slots beyond those it reaches keep values from earlier clicks.
        Durum(0) = 0
        Durum(1) = 0
        Durum(2) = 0
        Durum(3) = 0
        Durum(4) = 0
        Durum(5) = 0
        Durum(6) = 0
        Yazi(0) = 0
        Yazi(1) = 0
        Yazi(2) = 0
        Yazi(3) = 0
        Yazi(4) = 0
        Yazi(5) = 0
        Yazi(6) = 0
        Dim OkunanKarakterSayisi As String
		Dim BosluklarlaString As String
		Dim OkunanBytes() As Byte
		Dim j As Integer
		Dim k As Integer
		Try
			OkunanKarakterSayisi = BaglantiAyarOku.InBufferCount.ToString
			' ToplamBayt keeps a running byte total across clicks. Val treats an empty ToplamBayt as 0.
			ToplamBayt = Val(ToplamBayt) + Val(OkunanKarakterSayisi)

			' Setting a value above the bar's Maximum throws; the error is swallowed, so the bar
			' simply keeps its last value.
			Try
				ProgressBarOkuma.Value = CInt(ToplamBayt)
			Catch ex As Exception
			End Try

			' Reads as many bytes as InBufferCount reported at the moment it was sampled.
			Dim j1 As Integer = BaglantiAyarOku.Read(Integer.Parse(OkunanKarakterSayisi))
			OkunanStr = BaglantiAyarOku.InputStreamString

			' A reply starting with the SDL marker ends the transfer. The FFF sentinel stored at
			' Oku(okuSirasi) is what DosyaOl searches for to find the end of the data.
			If Mid(OkunanStr, 1, 5) = My.Resources.SDL Then
				Oku(okuSirasi) = My.Resources.FFF
				ProgressBarOkuma.Value = ProgressBarOkuma.Maximum
				okuSirasi = 0
				DosyaOl()
				ButtonSonlandir.Enabled = True
				ButtonDurak.Visible = False
				bayi = False
			Else

                OkunanBytes = BaglantiAyarOku.InputStream

                k = 0
                j = 0
                k = 0
                ' Each pass consumes six bytes, so one click reads up to 2001 groups (12006
                ' bytes), and no more whole groups than arrived. k restarts at 0 on every click,
                ' while okuSirasi carries on from the previous click.
                For j = 0 To Math.Min(2000, OkunanBytes.Length \ 6 - 1) Step 1
                    ' Durum keeps the byte's value for the 124 check; Yazi keeps it formatted with
                    ' the FFF resource as the format string.
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)

                    ' Only the first byte of a group is checked for 124. On a match the port is
                    ' purged, HH1 is sent and the method returns without writing a file. Oku and okuSirasi
                    ' keep what was already stored.
                    If Durum(k) = 124 Then
                        BaglantiAyarOku.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
                        BaglantiAyarOku.Write(My.Resources.HH1)
                        ButtonStart.Enabled = True
                        TextBoxStx.Text = 120
                        Exit Sub
                    End If

                    BosluklarlaString = Yazi(k)
                    ' A one-character result gets the AA resource prefixed; longer results are
                    ' stored as they are. The same step repeats for bytes two to six.
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                    '2. Bayt
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)
                    BosluklarlaString = Yazi(k)
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                    '3. Bayt
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)
                    BosluklarlaString = Yazi(k)
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                    '4. Bayt
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)
                    BosluklarlaString = Yazi(k)
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                    '5. Bayt
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)
                    BosluklarlaString = Yazi(k)
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                    '6. Bayt
                    Durum(k) = CDec(OkunanBytes(k).ToString)
                    Yazi(k) = OkunanBytes(k).ToString(My.Resources.FFF)
                    BosluklarlaString = Yazi(k)
                    If Len(Yazi(k)) = 1 Then
                        BosluklarlaString = My.Resources.AA + Yazi(k)
                    End If

                    ' Only the sixth byte is scaled. Val reads the leading number, so if the entry
                    ' reads 12 and the box holds 4, Oku gets 48; a blank or non-numeric box makes
                    ' it 0.
                    BosluklarlaString = Val(BosluklarlaString) * Val(TextBoxPolesayisi.Text)
                    Oku(okuSirasi) = BosluklarlaString

                    k = k + 1
                    okuSirasi = okuSirasi + 1
                Next

                ' Reached whenever a batch ends without the SDL marker or a 124 byte, including
                ' when fewer than six bytes arrived and the loop ran zero times.
                MsgBox(dilsec.Msg14, vbExclamation)
                ButtonSonlandir.Enabled = True
                ButtonDurak.Visible = False
                bayi = False
            End If
		Catch ex As Exception
			' Any failure in reading, converting or storing lands here and is reported as a port
			' problem naming ComboBoxPort.
			ButtonBaslat.Enabled = False
			ButtonSonlandir.Enabled = True
			ButtonDurak.Visible = False
			bayi = False
			MsgBox(My.Resources.Hata1 & ComboBoxPort.Text & My.Resources.Hata2 & dilsec.Msg4, vbExclamation)
		End Try
    End Sub

	Public Sub DosyaOl()
        Dim FileSource As String
        Dim md As String
        Dim HwRev As String
        Dim kayitDosyasi As String
        Dim tarihRakamlari As String


		'Dosyamıza seri numarasına göre dosya ismi verme islemi
		md = TextBoxPrName.Text
		HwRev = TextBoxHWRev.Text

        ' Takes characters 1-2, 4-5 and 7-8 of the masked date, skipping the separators: AB.CD.EF
        ' becomes ABCDEF.
        tarihRakamlari = Mid(MaskedTextBoxDate.Text, 1, 2) + Mid(MaskedTextBoxDate.Text, 4, 2) + Mid(MaskedTextBoxDate.Text, 7, 2)

		' This lookup runs before the Try, so a missing language element throws to the caller
		' instead of showing Msg20.
		FileSource = elem.Elements(My.Resources.languages).Elements(LCase(elem.Elements(My.Resources.language).Elements(My.Resources.selected).Value.ToString)).Elements(My.Resources.name).ElementAtOrDefault(1).Value.ToString
		' The path joins the name prefix, ng1, product name and hardware revision, ng2, the six
		' date characters and the txt resource; a relative prefix resolves against the working
		' directory.
		kayitDosyasi = (FileSource & My.Resources.ng1 & TextBoxPrName.Text & TextBoxHWRev.Text & My.Resources.ng2 & tarihRakamlari & My.Resources.txt)

        Try
            'Datayı dosyaya aktar
            Dim MyStream As New FileStream(kayitDosyasi, FileMode.Create, FileAccess.Write)

            Dim MyStreamWriter As New StreamWriter(MyStream, Encoding.UTF8)

            Try
                Dim x As Integer = 0

                MyStreamWriter.WriteLine(elem.Elements(My.Resources.languages).Elements(LCase(elem.Elements(My.Resources.language).Elements(My.Resources.selected).Value.ToString)).Elements(My.Resources.name).ElementAtOrDefault(1).Value.ToString & My.Resources.ng1 & TextBoxPrName.Text & TextBoxHWRev.Text & My.Resources.ng2 & tarihRakamlari & My.Resources.txtBilgi)
                MyStreamWriter.WriteLine(TextBoxDeviceNo.Text)
                MyStreamWriter.WriteLine(TextBoxOwner.Text)
                MyStreamWriter.WriteLine(TextBoxPrName.Text)
                MyStreamWriter.WriteLine(TextBoxHWRev.Text)
                MyStreamWriter.WriteLine(TextBoxDate.Text)
                MyStreamWriter.WriteLine(MaskedTextBoxDate.Text)
                'Kac veri okuduğunu belirtir.


                Dim CheckDouble2 As String
                ' Scans from index 1 for the sentinel, giving up at 1000000; Oku(0) is never
                ' tested here, and the summary and data lines are skipped if no sentinel is found.
                Dim m As Integer = 0
                Do
                    m = m + 1
                    CheckDouble2 = Oku(m)
                Loop Until CheckDouble2 = My.Resources.FFF Or m = 1000000

                If m <> 1000000 Then
                    ' Summary line from the last full group before the sentinel, without its sixth
                    ' entry. With two groups in Oku(0) to Oku(11) and the sentinel at 12, it uses
                    ' Oku(6) to Oku(10). A sentinel below index 6 gives a negative index, which
                    ' the Catch reports with Msg15.
                    MyStreamWriter.WriteLine(Oku(m - 6) & My.Resources.ng4 & Oku(m - 5) & My.Resources.ng5 & Oku(m - 4) & My.Resources.ng6 & Oku(m - 3) & My.Resources.ng13 & Oku(m - 2))
                    MyStreamWriter.WriteLine(Bilgi)
                    MyStreamWriter.WriteLine(My.Resources.LoggerTimer)
                    MyStreamWriter.WriteLine(dilsec.Yazi59)

                    Dim veri As String = Oku(0)
                    Dim veri2 As Decimal = 0
                    Dim saat As String = Mid(ComboBoxTimeInterval.Text, 1, 2)
                    Dim saniye As Integer = 0
                    Dim tarih As String = My.Resources.Sn16 & Mid(MaskedTextBoxDate.Text, 7, 2)

                    Dim Date0 As String = Oku(x)
                    Dim Date1 As String = Oku(x + 1)
                    Dim Date2 As String = Oku(x + 2)
                    Dim Date3 As String = Oku(x + 3)
                    Dim Date4 As String = Oku(x + 4)

                    Dim Date01 As String = Date0
                    Dim Date12 As String = Date1
                    Dim Date23 As String = Date2
                    Dim Date34 As String = Date3
                    Dim Date45 As String = Date4

                    Dim Control1 As Boolean = False
                    Dim Sabited(0 To 600) As String
                    Dim sabit As Integer = 0

                    ' Writes one line per six-byte group, joining the entries with ng4, ng5, ng6,
                    ' ng13 and ng7, until it meets the sentinel at a group start or reaches index
                    ' 1000000.
                    Do
                        If x = 1000000 Then Exit Do
                        If Oku(x) = My.Resources.FFF Then Exit Do
                        MyStreamWriter.WriteLine(Oku(x) & My.Resources.ng4 & Oku(x + 1) & My.Resources.ng5 & Oku(x + 2) & My.Resources.ng6 & Oku(x + 3) & My.Resources.ng13 & Oku(x + 4) & My.Resources.ng7 & Oku(x + 5))
                        veri = Oku(x)
                        x = x + 6
                    Loop

                End If


            Catch ex As Exception
                ' On a write error the partial file is closed and Msg15 shown; execution then
                ' continues to open and display it like a complete one.
                MyStreamWriter.Close()
                MyStream.Close()
                MsgBox(dilsec.Msg15, vbExclamation)

            End Try
            MyStreamWriter.Close()
            MyStream.Close()
            ' Opens the saved file with the program associated with its extension, where there is one.
            Try
                Dim yol As Process = Process.Start(kayitDosyasi)
            Catch ex As Exception
            End Try
            ' LabelDurum shows the full path of the saved file; ButtonDurak_Click hides both
            ' labels again.
            LabelSonuc.Visible = True
			LabelDurum.Text = kayitDosyasi
            LabelDurum.Visible = True

        Catch ex As Exception
            ' Reached when the file cannot be created, for example an invalid path or no write
            ' access.
            MsgBox(dilsec.Msg20, vbExclamation)

        End Try
    End Sub

	Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Waits 300 ms on the UI thread before sending the RR command, then allows ButtonBaslat.
		Thread.Sleep(300)
		BaglantiAyarOku.Write(My.Resources.RR)
		ButtonBaslat.Enabled = True
	End Sub

	Private Sub ButtonClrScr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		ButtonClear.Enabled = False
		BaglantiAyarOku.Write(My.Resources.CC)
		Thread.Sleep(500)
		' Stores TextBox7's text under the documentX value directly in HKEY_CURRENT_USER, so it
		' persists between runs.
		Registry.CurrentUser.SetValue(My.Resources.documentX, TextBox7.Text)

		Dim XXX As String = (My.Resources.XXX & TextBox7.Text & My.Resources.LOGGER)
		' Sends XXX, TextBox7's text, LOGGER and MEMORY as one write, 500 ms after the CC command.
		BaglantiAyarOku.Write(XXX & My.Resources.MEMORY)

		ButtonBaslat.Enabled = True
	End Sub

End Class
