''' <summary>
''' Receive's bookkeeping, the setters it fills the screen through, the status outputs and the
''' names under which the code reaches the tab control, the error icons and the selection.
''' </summary>
Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ' The screen's settings file (under the program folder), read into xml by Load.
    Const xmlD As String = "\XML\GprsModem.xml"

    ' Receive's bookkeeping: bytes of the current reply (value and hex text) and the dump state.
    Dim toplam_rec As Integer
    ''' <summary>
    ''' VB array bounds are inclusive, so each array holds 12011 entries, indices 0 through 12010.
    ''' Writing index 12011 or above raises IndexOutOfRangeException.
    ''' </summary>
    Dim ReceivedStr(12010) As Byte
    ''' <summary>
    ''' This array is sized the same as ReceivedStr, so one index can address a byte and its hex
    ''' text alike.
    ''' </summary>
    Dim ReceivedStrHex(12010) As String
    Dim gelen_sayaci As Integer
    Dim sonuc_sayaci As Integer
    Dim gelen_sonuc As Boolean
    Dim datah As Boolean
    Dim cdosyadi As Boolean
    Dim msg_ok As Boolean
    Dim slave_mod As Integer
    Dim sayicsno As String
    Dim profil_satiri As String
    Dim profiledata_sayi As Integer
    ''' <summary>
    ''' This field is Friend rather than Dim, so code elsewhere in the assembly can read or set the
    ''' path, not just this form.
    ''' </summary>
    Friend dosya_yolu As String
    Dim ayarlar As XElement
    Dim DosyaYazıldı As Boolean
    Dim IslemDurum As Boolean
    ''' <summary>
    ''' SeciliSicil below is the method that stores the selection here. Until it runs, the field is
    ''' Nothing.
    ''' </summary>
    Dim seciliSicilNo As String

    ''' <summary>The dump records that Receive collects are the ones DosyaOl writes.</summary>
    Private ReadOnly Property gelenler As String()
        Get
            ' This returns the array reference held in _dosyadeger, not a copy, so a caller that
            ' changes an element changes the stored records themselves.
            Return _dosyadeger
        End Get
    End Property

    ''' <summary>The application key under which the settings file lists its folders.</summary>
    Private ReadOnly Property sADINIZ As XElement
        Get
            ' XContainer.Element returns Nothing when no child named sADINIZ exists, so a caller
            ' must check for Nothing before reading it.
            Return xml.Element("sADINIZ")
        End Get
    End Property

    ' One tab control, one error provider: the names the code uses for them.
    Friend ReadOnly Property TabControl As System.Windows.Forms.TabControl
        Get
            ' TabControl, GprsTab and SSTab1 all return TabMenu, so a change made through one name
            ' shows through the others. TextYazi's SSTab1.TabPages(0) is TabMenu's first page.
            Return TabMenu
        End Get
    End Property

    Friend ReadOnly Property GprsTab As System.Windows.Forms.TabControl
        Get
            Return TabMenu
        End Get
    End Property

    Friend ReadOnly Property SSTab1 As System.Windows.Forms.TabControl
        Get
            Return TabMenu
        End Get
    End Property

    Friend ReadOnly Property rPortOptions As System.Windows.Forms.TabPage
        Get
            ' rPortOptions names the AnaMenu1 page, and _mesajgonder below names the Modem1 page.
            Return AnaMenu1
        End Get
    End Property

    Friend ReadOnly Property _mesajgonder As System.Windows.Forms.TabPage
        Get
            Return Modem1
        End Get
    End Property

    Friend ReadOnly Property ErrorProvider1 As System.Windows.Forms.ErrorProvider
        Get
            ' ErrorProvider1.Clear and SetError in cmdDisConnect_Click therefore act on
            ' HataMesaj's marks.
            Return HataMesaj
        End Get
    End Property

    ''' <summary>Shows the connection state in the title bar.</summary>
    Private Sub BaslikYaz(ByVal baslik As String)
        ' Unlike Yaz, this writes without Invoke, so it must run on the thread that made the form.
        Me.Text = baslik
    End Sub

    ''' <summary>Adds a line to the modem information list.</summary>
    Private Sub GprsModem_Information_Output(ByVal bilgi As String)
        ' Each call ends its text with CrLf, so the next call starts on a fresh line. Like
        ' BaslikYaz, it writes without Invoke.
        Liste_GprsAyar.AppendText(bilgi & ControlChars.CrLf)
    End Sub

    Private Sub SeciliSicil(ByVal sicil As String)
        seciliSicilNo = sicil
    End Sub

    ''' <summary>Sends one command to the device through the open connection.</summary>
    Private Sub cmdGetirSub(ByVal komut As String)
        ' ASCII encoding turns any character outside 0 to 127 into a '?' byte, so non-ASCII text
        ' in komut does not reach the device as typed. Gonder runs right after msg is filled, the
        ' same pairing cmdDisConnect_Click uses for each token.
        msg = System.Text.Encoding.ASCII.GetBytes(komut)
        Gonder()
    End Sub

    ''' <summary>Sends the written file to the device through the open connection.</summary>
    Private Sub XMLGonder(ByVal dosyaYolu As String)
        ' The whole file is read into memory and sent as raw bytes, with no text encoding. A
        ' missing path raises FileNotFoundException here, before Gonder runs.
        msg = File.ReadAllBytes(dosyaYolu)
        Gonder()
    End Sub

    ''' <summary>
    ''' Receive runs on its own thread, so these write the screen's controls through Invoke, on the
    ''' thread that made them, and return once the value is shown.
    ''' </summary>
    Private Sub Yaz(ByVal kutu As Control, ByVal deger As Object)
        If kutu.InvokeRequired Then
            ' On a worker thread, Invoke reruns Yaz on the UI thread, where InvokeRequired is
            ' False and the else branch writes the text. An exception raised there comes back to
            ' the worker through Invoke.
            kutu.Invoke(New Action(Of Control, Object)(AddressOf Yaz), kutu, deger)
        Else
            ' CStr turns Nothing into an empty string and a number into its text, e.g. 42 becomes
            ' "42". An object with no conversion to String raises InvalidCastException.
            kutu.Text = CStr(deger)
        End If
    End Sub

    Private Sub Isaretle(ByVal kutu As CheckBox, ByVal deger As Boolean)
        ' This uses the same marshalling as Yaz, but the value stays a Boolean the whole way, so
        ' no string conversion can fail.
        If kutu.InvokeRequired Then
            kutu.Invoke(New Action(Of CheckBox, Boolean)(AddressOf Isaretle), kutu, deger)
        Else
            kutu.Checked = deger
        End If
    End Sub

    Private Sub IlerlemeYaz(ByVal deger As Object)
        If Cprogkaynak.InvokeRequired Then
            Cprogkaynak.Invoke(New Action(Of Object)(AddressOf IlerlemeYaz), deger)
        Else
            ' CInt rounds halves to even, so 2.5 gives 2 and 3.5 gives 4. A result outside the
            ' bar's Minimum to Maximum range raises ArgumentOutOfRangeException.
            Cprogkaynak.Value = CInt(deger)
        End If
    End Sub

    Private Sub Sno(ByVal deger As Object)
        ' Each text wrapper from here down passes one fixed control to Yaz, so all the marshalling
        ' stays in Yaz.
        Yaz(txtSno, deger)
    End Sub

    Private Sub Ssure(ByVal deger As Object)
        Yaz(txtSsure, deger)
    End Sub

    Private Sub Sesik(ByVal deger As Object)
        Yaz(txtSesik, deger)
    End Sub

    Private Sub Sisik(ByVal deger As Object)
        Yaz(txtSisik, deger)
    End Sub

    Private Sub Sseri(ByVal deger As Object)
        Yaz(txtSseri, deger)
    End Sub

    Private Sub Baud(ByVal deger As Object)
        Yaz(txtBaud, deger)
    End Sub

    Private Sub TumlimitYaz(ByVal deger As Object)
        Yaz(tumlimit, deger)
    End Sub

    Private Sub sayicalis(ByVal deger As Object)
        Yaz(txtSayicalis, deger)
    End Sub

    Private Sub ToplamLimit(ByVal deger As Object)
        Yaz(txtToplamLimit, deger)
    End Sub

    Private Sub Carektor1(ByVal deger As Object)
        Yaz(txtCarektor1, deger)
    End Sub

    Private Sub tsetupmsn(ByVal deger As Object)
        Yaz(txtTsetupmsn, deger)
    End Sub

    Private Sub clfotmsn(ByVal deger As Object)
        Yaz(txtClfotmsn, deger)
    End Sub

    Private Sub ZamanBilgisi1(ByVal deger As Object)
        Yaz(txtZamanBilgisi1, deger)
    End Sub

    Private Sub ZamanBilgisi2(ByVal deger As Object)
        Yaz(txtZamanBilgisi2, deger)
    End Sub

    Private Sub ZamanBilgisi3(ByVal deger As Object)
        Yaz(txtZamanBilgisi3, deger)
    End Sub

    Private Sub ohsure(ByVal deger As Object)
        Yaz(txtOhsure, deger)
    End Sub

    Private Sub osure(ByVal deger As Object)
        Yaz(txtOsure, deger)
    End Sub

    Private Sub sayicim(ByVal deger As Object)
        Yaz(txtSayicim, deger)
    End Sub

    Private Sub Cprog(ByVal deger As Object)
        ' This goes through Yaz, so it sets ProgressBar1's Text, not its Value. IlerlemeYaz is the
        ' method that moves a bar's Value.
        Yaz(ProgressBar1, deger)
    End Sub

    Private Sub SuingTeleI(ByVal deger As Object)
        Yaz(txtSuingTeleI, deger)
    End Sub

    Private Sub NumaratorSuKapalı(ByVal deger As Object)
        Yaz(txtNumaratorSuKapalı, deger)
    End Sub

    Private Sub NumaratorPuKapalı(ByVal deger As Object)
        Yaz(txtNumaratorPuKapalı, deger)
    End Sub

    Private Sub NumaratorDoluBosAAcık(ByVal deger As Object)
        Yaz(txtNumaratorDoluBosAAcık, deger)
    End Sub

    Private Sub NumaratorDoluBosAKapalı(ByVal deger As Object)
        Yaz(txtNumaratorDoluBosAKapalı, deger)
    End Sub

    Private Sub DoluBosCurKapalı(ByVal deger As Object)
        Yaz(txtDoluBosCurKapalı, deger)
    End Sub

    Private Sub Pulstimeseri(ByVal deger As Object)
        Yaz(txtPulstimeseri, deger)
    End Sub

    Private Sub Curingcur(ByVal deger As Object)
        Yaz(txtCuringcur, deger)
    End Sub

    Private Sub Guctrifazrolesi(ByVal deger As Object)
        Yaz(txtGuctrifazrolesi, deger)
    End Sub

    Private Sub PasifCalısma(ByVal deger As Object)
        Yaz(txtPasifCalısma, deger)
    End Sub

    Private Sub A30dStop(ByVal deger As Object)
        Yaz(txtA30dStop, deger)
    End Sub

    Private Sub Addresses(ByVal deger As Object)
        Yaz(txtAddresses, deger)
    End Sub

    Private Sub Tbkayan(ByVal deger As Object)
        Yaz(txtTbkayan, deger)
    End Sub

    Private Sub TeleMesaj(ByVal deger As Object)
        Yaz(txtTeleMesaj, deger)
    End Sub

    Private Sub ShowProfile(ByVal deger As Boolean)
        ' The check box wrappers take a Boolean and pass it to Isaretle, unlike the string-taking
        ' setters of the communication fields, which convert text to Boolean.
        Isaretle(chkShowProfile, deger)
    End Sub

    Private Sub SetupProfile(ByVal deger As Boolean)
        Isaretle(chkSetupProfile, deger)
    End Sub

    Private Sub FtpSetup(ByVal deger As Boolean)
        Isaretle(chkFtpSetup, deger)
    End Sub

    Private Sub FtpProfile(ByVal deger As Boolean)
        Isaretle(chkFtpProfile, deger)
    End Sub

    Private Sub SetFtpProfile(ByVal deger As Boolean)
        Isaretle(chkSetFtpProfile, deger)
    End Sub

    Private Sub YeniProfil(ByVal deger As Boolean)
        Isaretle(chkYeniProfil, deger)
    End Sub

    Private Sub Cftp(ByVal deger As Boolean)
        Isaretle(chkCftp, deger)
    End Sub

    Private Sub ModemIp(ByVal deger As Boolean)
        Isaretle(chkModemIp, deger)
    End Sub

    Private Sub GprsActive(ByVal deger As Boolean)
        Isaretle(chkGprsActive, deger)
    End Sub

    Private Sub ModemBaud(ByVal deger As Boolean)
        Isaretle(chkModemBaud, deger)
    End Sub

    Private Sub MsgKontrol(ByVal deger As Boolean)
        Isaretle(chkMsgKontrol, deger)
    End Sub

    Private Sub MsgIptal(ByVal deger As Boolean)
        Isaretle(chkMsgIptal, deger)
    End Sub

    Private Sub BekleyenCrc(ByVal deger As Boolean)
        Isaretle(chkBekleyenCrc, deger)
    End Sub

    Private Sub StartDate(ByVal deger As Boolean)
        Isaretle(chkStartDate, deger)
    End Sub

    Private Sub Duration(ByVal deger As Boolean)
        Isaretle(chkDuration, deger)
    End Sub

    Private Sub DebugOnly(ByVal deger As Boolean)
        Isaretle(chkDebugOnly, deger)
    End Sub

    Private Sub DebugWith(ByVal deger As Boolean)
        Isaretle(chkDebugWith, deger)
    End Sub

    Private Sub Ftplogin(ByVal deger As Boolean)
        Isaretle(chkFtplogin, deger)
    End Sub

    Private Sub DebugOff(ByVal deger As Boolean)
        Isaretle(chkDebugOff, deger)
    End Sub

    Private Sub SimpleNameHeader(ByVal deger As Boolean)
        Isaretle(chkSimpleNameHeader, deger)
    End Sub

    Private Sub Cstd(ByVal deger As Boolean)
        Isaretle(chkCstd, deger)
    End Sub

    Private Sub Cftps(ByVal deger As Boolean)
        Isaretle(chkCftps, deger)
    End Sub

    Private Sub CloseGprs(ByVal deger As Boolean)
        Isaretle(chkCloseGprs, deger)
    End Sub

    Private Sub DosyaKodu(ByVal deger As Boolean)
        Isaretle(chkDosyaKodu, deger)
    End Sub

    Private Sub OK(ByVal deger As Boolean)
        Isaretle(chkOK, deger)
    End Sub

    Private Sub FtpVar(ByVal deger As Boolean)
        Isaretle(chkFtpVar, deger)
    End Sub

    Private Sub FtpFilter(ByVal deger As Boolean)
        Isaretle(chkFtpFilter, deger)
    End Sub

    Private Sub KuyrukTink1(ByVal deger As Boolean)
        Isaretle(chkKuyrukTink1, deger)
    End Sub

    Private Sub KuyrukTink2(ByVal deger As Boolean)
        Isaretle(chkKuyrukTink2, deger)
    End Sub

    Private Sub GprsCinsi(ByVal deger As Boolean)
        Isaretle(chkGprsCinsi, deger)
    End Sub

    Private Sub GsmCinsi(ByVal deger As Boolean)
        Isaretle(chkGsmCinsi, deger)
    End Sub

    Private Sub CWindow(ByVal deger As Boolean)
        ' Writing the value the box already holds changes nothing. A new value raises the box's
        ' CheckedChanged on the UI thread inside Isaretle's Invoke, before the caller resumes.
        Isaretle(chkCWindow, deger)
    End Sub

End Class
