' Handles a settings-upload panel and printing for the modem form. TelYukle_Click unlocks the
' panel's fields and check boxes. ButtonOk_Click locks them again and builds one command string
' from their values. It sends that string after a fixed lead-in message through msg and Gonder,
' then starts YP4_time2. The tick handler counts ten ticks and then shows gosterge_veri.Msg4.
' Sistem_Click uses the same send-and-wait pattern with a different command. print_hazirlik
' configures MyPrintDocument from a PrintDialog and the language XML, and both print buttons call
' it first.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Language XML document; print_hazirlik reads the printed document's name from it.
    ''' </summary>
    Private dilDosyasi As XElement
    ''' <summary>
    ''' Holds Msg4, which YP4_time2_Tick shows when its count reaches ten.
    ''' </summary>
    Private gosterge_veri As DilSecimi
    ''' <summary>
    ''' Set True by ButtonOk_Click once the composed settings message has been passed to Gonder.
    ''' </summary>
    Private Tel_yukle As Boolean
    ''' <summary>
    ''' Tick counter for YP4_time2. Both senders reset it to 0 before enabling the timer, so each
    ''' send starts a fresh count.
    ''' </summary>
    Private sayYP4 As Integer
    ''' <summary>
    ''' Gates counting in YP4_time2_Tick. Only ButtonOk_Click sets it True, and nothing here clears
    ''' it, so after Sistem_Click the timer counts only if an earlier upload already set it.
    ''' </summary>
    Private yp4_sifre As Boolean

#Region "Button Click Functions"

    ''' <summary>
    ''' Locks the panel back to read-only and turns every field into a text segment. It then sends
    ''' the lead-in message and the composed settings message, and arms the reply-wait timer.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Tel_girPanel.Visible = False
        Me.VeriOkuButton.Enabled = True
        Me.tel3ifaCheck.Enabled = True
        Me.tel4ifaCheck.Enabled = True
        YukleVerasTextBox.ReadOnly = True
        TelYukleLabel.ReadOnly = True
        Txttel1ifaLabel.ReadOnly = True
        Telyukle2Label.ReadOnly = True
        TelYukleLabel4.ReadOnly = True
        txttel2ifaLabel.ReadOnly = True
        YukleIpTextBox.ReadOnly = True
        txttel12ifaLabel.ReadOnly = True
        TelYukleLabel4.ReadOnly = True
        YukleKullaniciTextBox.ReadOnly = True
        YuklePortTextBox.ReadOnly = True
        YukleBirimTextBox.ReadOnly = True
        TxtPin1TextBox.ReadOnly = True

        Me.GPRSsifrecheck.Enabled = False
        Me.txtGprsSifre3.Enabled = False
        Me.txtGsmSifre3.Enabled = False
        Me.gprs.Enabled = False
        Me.gsm.Enabled = False
        Me.YukleTelifaTextBox.ReadOnly = True
        Me.YukleMesajTextBox.ReadOnly = True
        Me.YukleSifreTextBox.ReadOnly = True
        Dim alan As String
        Dim veras, birim, mesaj, pinKodu As String
        Dim telIfa As String
        ' Flag from the two phone check boxes. Only tel3ifaCheck checked gives "3", only
        ' tel4ifaCheck gives "2", and both or neither leave "0".
        Dim Dondur As String = "0"
        Dim iptal As String

        If tel3ifaCheck.Checked = True And tel4ifaCheck.Checked = False Then
            Dondur = "3"
        End If

        If tel3ifaCheck.Checked = False And tel4ifaCheck.Checked = True Then
            Dondur = "2"
        End If

        alan = YukleVerasTextBox.Text

        ' A blank field is replaced by resource text 5649. Each of these phone, IP and port
        ' segments then gets resource 5610 appended, so an empty box still takes its place in the
        ' message.
        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        veras = alan & MetinKaynagi.Al(5610)

        alan = YukleTelifaTextBox.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        telIfa = alan & MetinKaynagi.Al(5610)

        ' Default for any state the four checks below don't match. If either box is Indeterminate,
        ' none of the pairs matches and resource 7108 stays.
        iptal = MetinKaynagi.Al(7108)

        ' Maps the two check boxes to one of three resource texts. Both checked gives 5690, only
        ' GSM gives 5693, and only GPRS gives 5696.
        If txtGprsSifre3.CheckState = CheckState.Checked And txtGsmSifre3.CheckState = CheckState.Checked Then

            iptal = MetinKaynagi.Al(5690)

        End If

        If txtGprsSifre3.CheckState = CheckState.Unchecked And txtGsmSifre3.CheckState = CheckState.Checked Then

            iptal = MetinKaynagi.Al(5693)

        End If

        If txtGprsSifre3.CheckState = CheckState.Checked And txtGsmSifre3.CheckState = CheckState.Unchecked Then

            iptal = MetinKaynagi.Al(5696)

        End If

        If txtGprsSifre3.CheckState = CheckState.Unchecked And txtGsmSifre3.CheckState = CheckState.Unchecked Then

            iptal = MetinKaynagi.Al(7108)

        End If

        Dim tel1 As String
        alan = TelYukleLabel.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        tel1 = alan & MetinKaynagi.Al(5610)
        alan = Txttel1ifaLabel.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        Dim tel1ifa As String = alan & MetinKaynagi.Al(5610)
        alan = Telyukle2Label.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        Dim tel2 As String = alan & MetinKaynagi.Al(5610)
        alan = TelYukleLabel4.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        Dim tel12 As String = alan & MetinKaynagi.Al(5610)
        alan = txttel12ifaLabel.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        Dim tel12ifa As String = alan & MetinKaynagi.Al(5610)
        alan = txttel2ifaLabel.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        Dim tel2ifa As String = alan & MetinKaynagi.Al(5610)

        Dim portNo, ipAdresi As String

        alan = YukleIpTextBox.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If

        ipAdresi = alan & MetinKaynagi.Al(5610)

        alan = YuklePortTextBox.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5649)
        End If
        portNo = alan & MetinKaynagi.Al(5610)

        alan = YukleBirimTextBox.Text

        ' A blank unit field becomes resource 5620, with no separator appended, and then goes
        ' through the length-based prefixing.
        If alan = "" Then
            alan = MetinKaynagi.Al(5620)
        End If

        ' The length checks run one after another on the already prefixed value. If a prefix is
        ' one character long, a 1-character entry also matches the next check and gets a second
        ' prefix.
        If Len(alan) = 1 Then
            alan = MetinKaynagi.Al(5777) & alan
        End If
        If Len(alan) = 2 Then
            alan = MetinKaynagi.Al(1846) & alan
        End If
        If Len(alan) = 3 Then
            alan = MetinKaynagi.Al(5676) & alan
        End If

        birim = alan
        alan = TxtPin1TextBox.Text

        ' This default is overwritten at once because alan is reread from the same text box. The
        ' empty-PIN default therefore comes from resource 5629 below.
        If alan = "" Then
            alan = MetinKaynagi.Al(5620)
        End If
        alan = TxtPin1TextBox.Text

        If alan = "" Then
            alan = MetinKaynagi.Al(5629)
        End If
        ' PIN values of 1 to 7 characters get a prefix chosen by their current length. As with the
        ' unit field, each check sees the result of the previous one. Values of 8 or more
        ' characters pass through unchanged.
        If Len(alan) = 1 Then
            alan = MetinKaynagi.Al(7111) & alan
        End If
        If Len(alan) = 2 Then
            alan = MetinKaynagi.Al(7126) & alan
        End If
        If Len(alan) = 3 Then
            alan = MetinKaynagi.Al(7139) & alan
        End If

        If Len(alan) = 4 Then
            alan = MetinKaynagi.Al(7150) & alan
        End If
        If Len(alan) = 5 Then
            alan = MetinKaynagi.Al(5777) & alan
        End If
        If Len(alan) = 6 Then
            alan = MetinKaynagi.Al(1846) & alan
        End If
        If Len(alan) = 7 Then
            alan = MetinKaynagi.Al(5676) & alan
        End If
        pinKodu = alan

        alan = YukleMesajTextBox.Text

        ' The message field follows the same rule as the unit field: default resource 5620 when
        ' blank, then prefixes for lengths 1 to 3.
        If alan = "" Then
            alan = MetinKaynagi.Al(5620)
        End If

        If Len(alan) = 1 Then
            alan = MetinKaynagi.Al(5777) & alan
        End If
        If Len(alan) = 2 Then
            alan = MetinKaynagi.Al(1846) & alan
        End If
        If Len(alan) = 3 Then
            alan = MetinKaynagi.Al(5676) & alan
        End If

        mesaj = alan

        ' The user field gets no separator. One character is prefixed with resource 5676, empty
        ' becomes resource 1846, and two or more characters are used as typed.
        alan = YukleKullaniciTextBox.Text

        If Len(YukleKullaniciTextBox.Text) = 1 Then
            alan = MetinKaynagi.Al(5676) & YukleKullaniciTextBox.Text
        End If
        If Len(YukleKullaniciTextBox.Text) = 0 Then
            alan = MetinKaynagi.Al(1846)
        End If

        ' Same four-way mapping as iptal, but driven by the gprs and gsm check boxes. An
        ' Indeterminate state keeps resource 7108.
        Dim tel3ifa As String = MetinKaynagi.Al(7108)

        If gprs.CheckState = CheckState.Checked And gsm.CheckState = CheckState.Checked Then
            tel3ifa = MetinKaynagi.Al(5690)
        End If

        If gprs.CheckState = CheckState.Unchecked And gsm.CheckState = CheckState.Checked Then
            tel3ifa = MetinKaynagi.Al(5693)
        End If

        If gprs.CheckState = CheckState.Checked And gsm.CheckState = CheckState.Unchecked Then
            tel3ifa = MetinKaynagi.Al(5696)
        End If

        If gprs.CheckState = CheckState.Unchecked And gsm.CheckState = CheckState.Unchecked Then
            tel3ifa = MetinKaynagi.Al(7108)
        End If

        ' The lead-in message goes first, with a 100 ms pause before the settings message. msg
        ' must be set before each Gonder call, because Gonder is called without arguments.
        msg = System.Text.Encoding.ASCII.GetBytes(MetinKaynagi.Al(5493))
        Gonder()
        Thread.Sleep(100)

        ' The concatenation order fixes where each value sits in the message, and tel3ifa appears
        ' twice. Reordering or dropping a segment shifts every later value. ASCII encoding turns
        ' any non-ASCII character into a question mark.
        msg = System.Text.Encoding.ASCII.GetBytes(MetinKaynagi.Al(7159) & alan & tel3ifa & birim & pinKodu & portNo & veras & telIfa & tel1 & tel1ifa & tel2 & tel12 & tel12ifa & tel2ifa & ipAdresi & mesaj & Dondur & iptal & tel3ifa & MetinKaynagi.Al(5607))

        Gonder()
        Tel_yukle = True

        ' Resetting the counter and setting yp4_sifre starts a ten-tick wait that ends in the Msg4
        ' notice.
        sayYP4 = 0
        YP4_time2.Enabled = True
        yp4_sifre = True
    End Sub

    ''' <summary>
    ''' Any change of this box, checked or unchecked, clears tel3ifaCheck. ButtonOk_Click then
    ''' cannot produce Dondur "3" unless the user checks it again.
    ''' </summary>
    Private Sub GPRSsifrecheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        tel3ifaCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Any change of this box clears tel4ifaCheck, so Dondur "2" likewise needs a fresh check.
    ''' </summary>
    Private Sub GSMSifreCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tel4ifaCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Opens the upload panel for editing, the reverse of ButtonOk_Click, and disables
    ''' VeriOkuButton until ButtonOk_Click re-enables it.
    ''' </summary>
    Private Sub TelYukle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ButtonYukle.Enabled = True
        BtnVerAktar.Visible = False
        tel3ifaCheck.Enabled = True
        tel4ifaCheck.Enabled = True
        Me.SifregirEnabledSetter(MetinKaynagi.Al(5676))

        Tel_girPanel.Visible = True
        VeriOkuButton.Enabled = False
        txttel2ifaLabel.ReadOnly = False
        YukleIpTextBox.ReadOnly = False
        YukleKullaniciTextBox.ReadOnly = False
        YuklePortTextBox.ReadOnly = False
        YukleBirimTextBox.ReadOnly = False
        TxtPin1TextBox.ReadOnly = False
        Telyukle2Label.ReadOnly = False
        YukleVerasTextBox.ReadOnly = False
        TelYukleLabel.ReadOnly = False
        Txttel1ifaLabel.ReadOnly = False
        txttel12ifaLabel.ReadOnly = False
        TelYukleLabel4.ReadOnly = False

        Me.GPRSsifrecheck.Enabled = True
        Me.txtGprsSifre3.Enabled = True
        Me.txtGsmSifre3.Enabled = True
        Me.gprs.Enabled = True
        Me.gsm.Enabled = True

        Me.YukleTelifaTextBox.ReadOnly = False
        Me.YukleMesajTextBox.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Sends the lead-in message, pauses 100 ms, sends resource 12103, then restarts the tick
    ''' counter. It does not set yp4_sifre itself.
    ''' </summary>
    Private Sub Sistem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        msg = System.Text.Encoding.ASCII.GetBytes(MetinKaynagi.Al(5493))
        Gonder()
        Thread.Sleep(100)
        msg = System.Text.Encoding.ASCII.GetBytes(MetinKaynagi.Al(12103))
        Gonder()
        sayYP4 = 0
        YP4_time2.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs on each YP4_time2 tick. At the tenth counted tick it disables the timer and resets the
    ''' counter before showing the message, so the box appears once per arming. The wait lasts ten
    ''' times the timer interval.
    ''' </summary>
    Private Sub YP4_time2_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If yp4_sifre = True Then
            sayYP4 = sayYP4 + 1
            If sayYP4 = 10 Then
                YP4_time2.Enabled = False
                sayYP4 = 0
                MsgBox(gosterge_veri.Msg4, MsgBoxStyle.Information)
            End If
        End If
    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Returns False when the dialog is cancelled, so both callers skip preview and printing. On OK
    ''' it copies the chosen printer settings into MyPrintDocument.
    ''' </summary>
    Private Function print_hazirlik() As Boolean
        ' Reads a language key from the Al(5382)/Al(5395) element and lowercases it. It selects
        ' the matching child under Al(7077) and takes the Value of its Al(7094) element at index
        ' 141, the 142nd. With fewer elements, ElementAtOrDefault yields Nothing and reading Value
        ' throws.
        Dim tar As String = dilDosyasi.Elements(XName.Get(MetinKaynagi.Al(7077), "")).Elements(LCase(dilDosyasi.Elements(XName.Get(MetinKaynagi.Al(5382), "")).Elements(XName.Get(MetinKaynagi.Al(5395), "")).Value.ToString())).Elements(XName.Get(MetinKaynagi.Al(7094), "")).ElementAtOrDefault(141).Value

        Dim printDialog As New PrintDialog()
        printDialog.AllowCurrentPage = False
        printDialog.AllowPrintToFile = False
        printDialog.AllowSelection = False
        ' Page ranges are the only choice offered besides printing everything; current page,
        ' selection and print-to-file are all switched off.
        printDialog.AllowSomePages = True
        printDialog.PrintToFile = False

        printDialog.ShowHelp = False
        printDialog.ShowNetwork = False

        If printDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If
        MyPrintDocument.DocumentName = tar

        MyPrintDocument.PrinterSettings = printDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = printDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = _
            New Margins(40, 40, 40, 40)

        ' Set after the printer's default page settings are assigned, so landscape overrides
        ' whatever orientation the printer default had.
        MyPrintDocument.DefaultPageSettings.Landscape = True
        Return True
    End Function

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, _
    ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim devamVar As Boolean

        Try

            If devamVar Then

                ev.HasMorePages = True
            End If

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The preview uses the same configured MyPrintDocument, so preview and printed output share
    ''' margins, orientation and document name.
    ''' </summary>
    Private Sub PrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If print_hazirlik() Then
            PrintPreviewDialog1.Document = MyPrintDocument
            PrintPreviewDialog1.ShowDialog()
        End If

    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If print_hazirlik() Then
            MyPrintDocument.Print()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each of these delegate types takes a single String and returns nothing, so any method with
    ''' that signature fits. They suit Invoke or BeginInvoke calls that pass one text value.
    ''' </summary>
    Public Delegate Sub AktarDurdurVisCallback(ByVal AktarDurdurVis As String)
    Public Delegate Sub AlarmYagReadCallback(ByVal AlarmYagRead As String)
    Public Delegate Sub AlarmYagTextCallback(ByVal AlarmYagTex As String)
    Public Delegate Sub AsiriYagisTextCallback(ByVal AsiriYagisTex As String)
    Public Delegate Sub BilgiYukleEnabCallback(ByVal BilgiYukleEnab As String)
    Public Delegate Sub BirimEnabCallback(ByVal BirimEnab As String)
    Public Delegate Sub BirimTextCallback(ByVal BirimTex As String)
    Public Delegate Sub BlokTextCallback(ByVal BlokTex As String)
    Public Delegate Sub BlokVisCallback(ByVal BlokVis As String)
    Public Delegate Sub BolgeReadCallback(ByVal BolgeRead As String)
    Public Delegate Sub BolgeTextCallback(ByVal BolgeTex As String)
    Public Delegate Sub DamlaSayTextCallback(ByVal DamlaSayTex As String)
    Public Delegate Sub DurumZamReadCallback(ByVal DurumZamRead As String)
    Public Delegate Sub DurumZamTextCallback(ByVal DurumZamTex As String)
    Public Delegate Sub EskiSifreVisCallback(ByVal EskiSifreVis As String)
    Public Delegate Sub GPRSSifreReadCallback(ByVal GPRSSifreRead As String)
    Public Delegate Sub GPRSSifreTextCallback(ByVal SifreTex As String)
    Public Delegate Sub GPRSmesajTextCallback(ByVal GPRSmesajTex As String)
    Public Delegate Sub GSMIPNoReadCallback(ByVal GSMIPNoRead As String)
    Public Delegate Sub GSMPortReadCallback(ByVal GSMPortRead As String)
    Public Delegate Sub GSMPortTextCallback(ByVal GSMPortTex As String)
    Public Delegate Sub GSMipTextCallback(ByVal GSMipTex As String)
    Public Delegate Sub GprsCekCallback(ByVal GprsCekCheck As String)
    Public Delegate Sub GsmCekCallback(ByVal GsmCekCheck As String)
    Public Delegate Sub HafizaDurumCallback(ByVal HafizaDurumTex As String)
    Public Delegate Sub HavzaReadCallback(ByVal HavzaRead As String)
    Public Delegate Sub HavzaTextCallback(ByVal HavzaTex As String)
    Public Delegate Sub HdegerTextCallback(ByVal HdegerTex As String)
    Public Delegate Sub IstIsimReadCallback(ByVal IstIsimRead As String)
    Public Delegate Sub IstIsimTextCallback(ByVal IstIsimTex As String)
    Public Delegate Sub IstasyomReadCallback(ByVal IstasyomRead As String)
    Public Delegate Sub IstasyonTextCallback(ByVal IstasyonTex As String)
    Public Delegate Sub KullaniciAdiReadCallback(ByVal KullaniciAdiRead As String)
    Public Delegate Sub KullaniciadiTextCallback(ByVal KullaniciadiTex As String)
    Public Delegate Sub KurTarTextCallback(ByVal KurTarTex As String)
    Public Delegate Sub Label28VisCallback(ByVal Label28Vis As String)
    Public Delegate Sub Label29VisCallback(ByVal Label29Vis As String)
    Public Delegate Sub Label37VisCallback(ByVal Label37Vis As String)
    Public Delegate Sub Mesaj1TextCallback(ByVal Mesaj1Tex As String)
    Public Delegate Sub MesajTextCallback(ByVal MesajTex As String)
    Public Delegate Sub PCIP1CekCallback(ByVal PCIP1Cek As String)
    Public Delegate Sub PCIP1TextCallback(ByVal PCIP1Tex As String)
    Public Delegate Sub PCIP2CekCallback(ByVal PCIP2Cek As String)
    Public Delegate Sub PCIP2TextCallback(ByVal PCIP2Tex As String)
    Public Delegate Sub PCIPno1ReadCallback(ByVal PCIPnoRead As String)
    Public Delegate Sub PCIPno2ReadCallback(ByVal PCIPnoRead As String)
    Public Delegate Sub PCPortNoReadCallback(ByVal PCPortNoRead As String)
    Public Delegate Sub PCPortTextCallback(ByVal PCPortTex As String)
    Public Delegate Sub PDPIsmiReadCallback(ByVal PDPIsmiRead As String)
    Public Delegate Sub PDPismiTextCallback(ByVal PDPismiTex As String)
    Public Delegate Sub PLVPin1ReadCallback(ByVal PLVPin1Read As String)
    Public Delegate Sub PLVPin1TextCallback(ByVal PLVPin1Tex As String)
    Public Delegate Sub PLVPuk1ReadCallback(ByVal PLVPuk1Read As String)
    Public Delegate Sub PLVPuk1TextCallback(ByVal PLVPuk1Tex As String)
    Public Delegate Sub PLVTarTextCallback(ByVal PLVTarTex As String)
    Public Delegate Sub PLVTelTextCallback(ByVal PLVTelTex As String)
    Public Delegate Sub PLVtelReadCallback(ByVal PLVtelRead As String)
    Public Delegate Sub PilDurumuCallback(ByVal PilDurumTex As String)
    Public Delegate Sub PilVoltajTextCallback(ByVal PilVoltajTex As String)
    Public Delegate Sub ResSifreVisCallback(ByVal ResSifreVis As String)
    Public Delegate Sub Reset2VisCallback(ByVal Reset2Vis As String)
    Public Delegate Sub ResetEnabCallback(ByVal ResetEnab As String)
    Public Delegate Sub SeriNoReadCallback(ByVal SeriNoRead As String)
    Public Delegate Sub SeriNoTextCallback(ByVal SeriNoTex As String)
    Public Delegate Sub SifreTextCallback(ByVal SifreTex As String)
    Public Delegate Sub SifreVisCallback(ByVal SifreVis As String)
    Public Delegate Sub SifregirEnabCallback(ByVal SifregirEnab As String)
    Public Delegate Sub SifrelblVisCallback(ByVal SifrelblVis As String)
    Public Delegate Sub SifreyukleVisCallback(ByVal SifreyukleeVis As String)
    Public Delegate Sub SonTarTextCallback(ByVal SonTarTex As String)
    Public Delegate Sub Tel3CekCallback(ByVal Tel3Cek As String)
    Public Delegate Sub Tel3ReadCallback(ByVal Tel3Read As String)
    Public Delegate Sub Tel3TextCallback(ByVal Tel3Tex As String)
    Public Delegate Sub Tel4CekCallback(ByVal Tel4Cek As String)
    Public Delegate Sub Tel4ReadCallback(ByVal Tel4Read As String)
    Public Delegate Sub Tel4TextCallback(ByVal Tel4Tex As String)
    Public Delegate Sub TelAlrmYukleVisCallback(ByVal TelAlrmYukleVis As String)
    Public Delegate Sub TelCEK3ReadCallback(ByVal TelCEK3Read As String)
    Public Delegate Sub TelCEK4ReadCallback(ByVal TelCEK4Read As String)
    Public Delegate Sub TelYukleEnabCallback(ByVal TelYukleEnab As String)
    Public Delegate Sub Telcek3TextCallback(ByVal Telcek3Tex As String)
    Public Delegate Sub Telcek4TextCallback(ByVal Telcek4Tex As String)
    Public Delegate Sub ToplamDamlaCallback(ByVal ToplamDamlaTex As String)
    Public Delegate Sub ToplamDamlaTextCallback(ByVal ToplamDamlaTex As String)
    Public Delegate Sub ToplamMiktarTextCallback(ByVal ToplamMiktarTex As String)
    Public Delegate Sub TxtDosyaAdi1TextCallback(ByVal TxtDosyaAdi1Tex As String)
    Public Delegate Sub TxtDosyaAdiTextCallback(ByVal TxtDosyaAdiTex As String)
    Public Delegate Sub VerTar1TextCallback(ByVal VerTar1Tex As String)
    Public Delegate Sub VeriOkuEnabCallback(ByVal VeriOkuEnab As String)
    Public Delegate Sub YeniSifreVisCallback(ByVal YeniSifreVis As String)
    Public Delegate Sub YukleEnabCallback(ByVal YukleEnab As String)
    Public Delegate Sub YukleVisCallback(ByVal YukleVis As String)
    Public Delegate Sub veriDurumCallback(ByVal veriDurumTex As String)
    Public Delegate Sub veriMaxCallback(ByVal veriMaxTex As String)

End Class
