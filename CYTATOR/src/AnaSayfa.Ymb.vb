' Drives a serial-connected machine from this form. cmdBaslat_Click locks the entry controls and
' builds one fixed-order command string from the text boxes and direction check boxes. It then
' clears the port, sends a preamble followed by that command, and arms tmrZamanAsimi.
' tmrbekle_Tick polls the same port, copies each received byte into yazi65 and yazi65a, and
' advances pbYmb by 20. It then branches on a marker in the reply, or on pbYmb reaching 380, to
' stop tmrMot and pass control to tmrKontrol or tmrSonuc. The oven and weight check boxes are kept
' mutually exclusive.
Partial Public NotInheritable Class AnaSayfa
    Inherits Form

    ''' <summary>
    ''' Language XML; tmrbekle_Tick reads its elements at positions 139 and 140 for the result
    ''' messages.
    ''' </summary>
    Private xmlDil As XElement
    ''' <summary>
    ''' Supplies Yazi66, which is shown when the reply carries the KONTROL marker.
    ''' </summary>
    Private yaziDil As DilSecimi
    ''' <summary>
    ''' Decimal text of each received byte, by byte position, filled from index 0 on every tick.
    ''' </summary>
    Friend yazi65(2047) As String
    Friend yazi65a(2047) As String
    ''' <summary>
    ''' Last received text, also mirrored into txtVeri.
    ''' </summary>
    Private strRxVeriTemiz As String
    Private blnAlinan As Boolean
    ''' <summary>
    ''' Serial port wrapper used directly by both the start handler and the polling timer.
    ''' </summary>
    Private sp As Rs232

    Private Sub cmdBaslat_Click(sender As Object, e As EventArgs)
        ' Hiding the start button keeps a second start from being issued while a run is active.
        cmdBaslat.Visible = False
        cmdDurdur.Enabled = True
        chkOtoYMBfirin.Enabled = True
        chkOtoYMBAgirlik.Enabled = True
        txtOtoYMBAdet.ReadOnly = True
        txtOtoYMBAgirlik.ReadOnly = True
        txtSilmeSayisi.ReadOnly = True
        txtKodSiraNo.ReadOnly = True
        ' The duration box is reset to 120 on every start, whatever it held before.
        txtOtoYMBsure.Text = 120
        txtM1SetDeger.ReadOnly = True
        txtM2SetDeger.ReadOnly = True
        txtM3SetDeger.ReadOnly = True
        txtKodSiraNo.ReadOnly = True
        txtM1Deger.ReadOnly = True
        txtM2Deger.ReadOnly = True
        txtM3Deger.ReadOnly = True
        txtM4Deger.ReadOnly = True
        txtM5Deger.ReadOnly = True
        chkM1YonTers.Enabled = False
        chkM2YonTers.Enabled = False
        chkM3YonTers.Enabled = False
        chkM4YonTers.Enabled = False
        chkM5YonTers.Enabled = False
        txtM1NetKg.ReadOnly = True
        txtM2NetKg.ReadOnly = True
        txtM3NetKg.ReadOnly = True
        Dim strHam, strV1, strV2, strV4, strV5, strV6, strV7, strV8, strV9, strV10, strV11, strV12, strV13 As String
        Dim strKodSiraNo As String
        ' Dizi stays 3 unless only the weight box is checked, which gives 2; both checked or
        ' neither checked also leaves 3.
        Dim Dizi As String = 3
        Dim strHamV3, strHamV14 As String
        If chkOtoYMBfirin.Checked And Not chkOtoYMBAgirlik.Checked Then Dizi = 3
        If Not chkOtoYMBfirin.Checked And chkOtoYMBAgirlik.Checked Then Dizi = 2
        ' Each numeric field becomes "0000" when empty, then gets "1111" appended, e.g. "25" gives
        ' "251111" and empty gives "00001111".
        strHam = txtOtoYMBAdet.Text
        If strHam = "" Then strHam = "0000"
        strV1 = strHam & "1111"

        strHam = txtM1NetKg.Text
        If strHam = "" Then strHam = "0000"
        strV2 = strHam & "1111"

        ' The M2/M3 reverse flags become a three-letter code: both give EFG, only M3 gives EFC,
        ' only M2 gives EOG, and neither gives ABC. An indeterminate state keeps the ABC default.
        strHamV3 = ("ABC")
        If chkM2YonTers.CheckState = CheckState.Checked And chkM3YonTers.CheckState = CheckState.Checked Then strHamV3 = ("EFG")
        If chkM2YonTers.CheckState = CheckState.Unchecked And chkM3YonTers.CheckState = CheckState.Checked Then strHamV3 = ("EFC")
        If chkM2YonTers.CheckState = CheckState.Checked And chkM3YonTers.CheckState = CheckState.Unchecked Then strHamV3 = ("EOG")
        If chkM2YonTers.CheckState = CheckState.Unchecked And chkM3YonTers.CheckState = CheckState.Unchecked Then strHamV3 = ("ABC")

        strHam = txtOtoYMBAgirlik.Text
        If strHam = "" Then strHam = "0000"
        strV4 = strHam & "1111"

        strHam = txtSilmeSayisi.Text
        If strHam = "" Then strHam = "0000"
        strV5 = strHam & "1111"

        strHam = txtKodSiraNo.Text 'Kod Sıra No
        If strHam = "" Then strHam = "0000"
        strKodSiraNo = strHam & "1111"

        strHam = txtM1SetDeger.Text 'Makine Değerleri
        If strHam = "" Then strHam = "0000"
        strV6 = strHam & "1111"

        strHam = txtM1Deger.Text 'Makine Değerleri
        If strHam = "" Then strHam = "0000"
        strV7 = strHam & "1111"

        strHam = txtM2SetDeger.Text 'Makine Değerleri
        If strHam = "" Then strHam = "0000"
        strV8 = strHam & "1111"

        strHam = txtM3SetDeger.Text 'Makine Değerleri
        If strHam = "" Then strHam = "0000"
        strV9 = strHam & "1111"

        strHam = txtM3Deger.Text 'Makine Değerleri
        If strHam = "" Then strHam = "0000"
        strV10 = strHam & "1111"

        ' Two- and three-character values are left-padded with zeros to seven characters, e.g.
        ' "12" gives "0000012"; other lengths pass through unchanged.
        strHam = txtM4Deger.Text 'Makine Değerleri
        If strHam = "" Then strHam = ""
        If Len(strHam) = 1 Then strHam = "" & strHam
        If Len(strHam) = 2 Then strHam = "00000" & strHam
        If Len(strHam) = 3 Then strHam = "0000" & strHam
        strV11 = strHam

        ' Only six- and seven-character values are padded, to eleven characters, e.g. "123456"
        ' gives "00000123456".
        strHam = txtM5Deger.Text 'Makine Değerleri
        If strHam = "" Then strHam = ""
        strHam = txtM5Deger.Text
        If strHam = "" Then strHam = ""
        If Len(strHam) = 1 Then strHam = "" & strHam
        If Len(strHam) = 2 Then strHam = "" & strHam
        If Len(strHam) = 3 Then strHam = "" & strHam
        If Len(strHam) = 4 Then strHam = "" & strHam
        If Len(strHam) = 5 Then strHam = "" & strHam
        If Len(strHam) = 6 Then strHam = "00000" & strHam
        If Len(strHam) = 7 Then strHam = "0000" & strHam
        strV12 = strHam

        ' Padded like the M4 value: lengths 2 and 3 become seven characters.
        strHam = txtM2NetKg.Text
        If strHam = "" Then strHam = ""
        If Len(strHam) = 1 Then strHam = "" & strHam
        If Len(strHam) = 2 Then strHam = "00000" & strHam
        If Len(strHam) = 3 Then strHam = "0000" & strHam
        strV13 = strHam

        ' strHam ends as the M2 value, which is the first field of the start command. One
        ' character gets four leading zeros, empty gives "00000", and other lengths stay as typed.
        strHam = txtM2Deger.Text 'Makine Değerleri
        If Len(txtM2Deger.Text) = 1 Then strHam = "0000" & txtM2Deger.Text
        If Len(txtM2Deger.Text) = 0 Then strHam = "00000"

        ' Same mapping as strHamV3 but for M4/M5; this code appears twice in the start command.
        strHamV14 = ("ABC")
        If chkM4YonTers.CheckState = CheckState.Checked And chkM5YonTers.CheckState = CheckState.Checked Then strHamV14 = ("EFG")
        If chkM4YonTers.CheckState = CheckState.Unchecked And chkM5YonTers.CheckState = CheckState.Checked Then strHamV14 = ("EFC")
        If chkM4YonTers.CheckState = CheckState.Checked And chkM5YonTers.CheckState = CheckState.Unchecked Then strHamV14 = ("EOG")
        If chkM4YonTers.CheckState = CheckState.Unchecked And chkM5YonTers.CheckState = CheckState.Unchecked Then strHamV14 = ("ABC")


        ' Both buffers are cleared so stale bytes are not read back as the reply to this start.
        sp.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
        ' Preamble, then a 100 ms pause before the start command; the KONTROL branch repeats the
        ' same preamble sequence.
        sp.Write("con01500")
        Threading.Thread.Sleep(100)
        ' Field order is fixed. Dizi goes between the M2 net kg field and the M2/M3 code, and the
        ' string ends with the M4/M5 code.
        sp.Write("start1011dc10ab" & strHam & strHamV14 & strV11 & strV12 & strV10 & strV1 & strV2 & strV4 & strV5 & strKodSiraNo & strV6 & strV7 & strV8 & strV9 & strV13 & Dizi & strHamV3 & strHamV14 & "")
        blnAlinan = True
        tmrZamanAsimi.Enabled = True


    End Sub

    Private Sub chkOtoYMBfirin_CheckedChanged(sender As Object, e As EventArgs)
        If chkOtoYMBfirin.Checked Then chkOtoYMBAgirlik.CheckState = CheckState.Unchecked
    End Sub
    Private Sub chkOtoYMBAgirlik_CheckedChanged(sender As Object, e As EventArgs)
        If chkOtoYMBAgirlik.Checked Then chkOtoYMBfirin.CheckState = CheckState.Unchecked
    End Sub
    ''' <summary>
    ''' Each tick reads whatever has arrived, adds 20 to pbYmb even if the read failed, and decides
    ''' whether the run has ended.
    ''' </summary>
    Private Sub tmrbekle_Tick(sender As Object, e As EventArgs)

        Dim l As Integer

        ' Message texts are picked by position 139 and 140 under the element named by the
        ' lowercased value of another element.
        Dim kapak As String = xmlDil.Elements("").Elements(LCase(xmlDil.Elements("").Elements("").Value.ToString())).Elements("").ElementAtOrDefault(139).Value
        Dim kapak2 As String = xmlDil.Elements("").Elements(LCase(xmlDil.Elements("").Elements("").Value.ToString())).Elements("").ElementAtOrDefault(140).Value
        sp.Timeout = Integer.Parse("")
        ' Only the first seven slots are reset, so later slots keep values from a longer earlier
        ' reply until they are overwritten.
        yazi65(0) = 0
        yazi65(1) = 0
        yazi65(2) = 0
        yazi65(3) = 0
        yazi65(4) = 0
        yazi65(5) = 0
        yazi65(6) = 0
        yazi65a(0) = 0
        yazi65a(1) = 0
        yazi65a(2) = 0
        yazi65a(3) = 0
        yazi65a(4) = 0
        yazi65a(5) = 0
        yazi65a(6) = 0

        Dim m As Integer
        Dim deger As String
        deger = 0

        Try
            txtVeri.Text = Nothing
            strRxVeriTemiz = Nothing
            ' After reading the pending byte count and waiting 100 ms, the same data is taken as
            ' text and as a byte array.
            sp.Read(sp.InBufferCount)
            Threading.Thread.Sleep(100)
            strRxVeriTemiz = sp.InputStreamString
            txtVeri.Text = strRxVeriTemiz
            Dim b() As Byte = sp.InputStream
            ' Each byte is stored twice, e.g. byte 75 as "75" in yazi65 and "4b" in yazi65a.
            For m = 0 To b.Length - 1
                yazi65(l) = CDec(b(m).ToString)
                yazi65a(l) = b(m).ToString("x")
                l = l + 1
            Next


        Catch ex As Exception

        End Try
        pbYmb.Value = pbYmb.Value + 20
        sp.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)

        ' Mid is 1-based, so the marker must sit at characters 3 to 9 after two leading
        ' characters, e.g. "xxKONTROL".
        If Mid(txtVeri.Text, 3, 7) = "KONTROL" Then

            ' KONTROL stops polling and tmrMot, sends the preamble and a short command, raises the
            ' port timeout to 30000 ms and hands over to tmrKontrol.
            Threading.Thread.Sleep(500)
            txtSonDeger1.Text = yaziDil.Yazi66
            sp.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            sp.Write("con01500")
            Threading.Thread.Sleep(100)
            sp.Write("dc10ab")
            sp.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            tmrbekle.Enabled = False
            tmrMot.Enabled = False
            sp.Timeout = 30000
            tmrKontrol.Enabled = True

            lblM1NetKg.Visible = False
            txtM1NetKgSonuc.Visible = False
            lblM1NetKgBirim.Visible = True
        ElseIf Mid(txtVeri.Text, 3, 7) = "PARTILO" Then
            ' PARTILO shows the first message and hands over to tmrSonuc; tmrbekle itself stays
            ' enabled.
            txtSonDeger1.Text = kapak

            tmrMot.Enabled = False
            tmrSonuc.Enabled = True
        ElseIf Mid(txtVeri.Text, 3, 4) = "HATA" Then
            ' HATA shows the second message and likewise hands over to tmrSonuc.
            txtSonDeger1.Text = kapak2
            tmrMot.Enabled = False

            tmrSonuc.Enabled = True
        ElseIf pbYmb.Value = 380 Then
            txtSonDeger1.Text = kapak
            tmrMot.Enabled = False

            tmrSonuc.Enabled = True
            Threading.Thread.Sleep(200)
            ' Two closing commands are sent, with 200 ms before the first and 800 ms between them.
            sp.Write("star69")
            Threading.Thread.Sleep(800)
            sp.Write("star70")
        End If
    End Sub

End Class
