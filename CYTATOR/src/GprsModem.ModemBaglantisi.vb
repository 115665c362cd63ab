' Drives a modem reached over a TCP socket from a Windows form, sending it ASCII AT commands.
' Connect opens the socket, sends the first commands, starts TimerModem and a Receive thread, and
' the click handlers later send more commands while setting input fields read-only. Each command
' is placed in the shared msg byte buffer, ending in CR LF, and then handed to Gonder, so msg must
' be set just before each Gonder call. Handlers that start an exchange reset CommsTO to zero and
' enable TimerTMemo. The KeyPress handlers accept digits only and reveal the next control as the
' fourth digit is typed, which matches the four-character check in btn_list_Click.
Imports System.Net
Imports System.Net.Sockets

Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    '#############################
    'TCP IP değişkenleri
    Friend ModemSocket As Socket                   'WinSock Tank
    Friend Host As IPHostEntry                     'WinSock IPHostEntry
    Friend Ip As IPAddress                         'WinSock address
    Friend EndPoint As IPEndPoint

    ''' <summary>
    ''' XML read in Connect; its PORT section holds the message texts, chosen by the lower-cased
    ''' value of OnayMnu/PORT.
    ''' </summary>
    Dim _Onay As XElement
    ''' <summary>
    ''' Supplies the user-facing texts Msg13 and Hata3 used below.
    ''' </summary>
    Dim _Dil As DilSecimi
    ''' <summary>
    ''' Set to zero by every handler here just before TimerTMemo is enabled.
    ''' </summary>
    Dim CommsTO As Integer
    Dim gprsaktif As Boolean
    Dim TekCekilen As Integer
    Dim TumMiktar As Integer
    Dim gprscekildi As Boolean
    Dim Ortakrtn As Boolean
    Dim MGiden As Integer
    Dim isbasla As Boolean
    Dim say As String
    Dim Cihazkodu As String
    Dim baglisa As Boolean

    ''' <summary>
    ''' Puts the form back into its locked starting state, clears counters and flags, then sends two
    ''' setup commands to the modem.
    ''' </summary>
    Private Sub TMemodembagla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ErrorProvider1.Clear()

        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        SeciliSicil("0")

        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        gprscekildi = False


        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True
        btn_gonder_sms.Visible = False
        bar_yukleme.Value = 0
        lbl_sayac.Visible = False
        btn_sec_grupl.Visible = False
        chk_tutucu.Enabled = True
        txt_numara.Visible = False
        txt_numara.Text = ""
        lbl_list.Visible = False

        TekCekilen = 0
        Cihazkodu = "0"

        isbasla = False

        lnk_liste.Visible = False
        TMemodembagla.Enabled = True
        txt_alan3.ReadOnly = True
        chk_sms_filtre.Enabled = True
        txt_alan4.ReadOnly = True
        txt_alan5.ReadOnly = True
        txt_alan6.ReadOnly = True

        chk_sms_filtre_hata.Visible = False
        grubu_gonder.Enabled = True
        txt_alan7.ReadOnly = True
        Ortakrtn = False
        txt_alan8.ReadOnly = True
        txt_alan9.ReadOnly = True
        txt_alan10.ReadOnly = True
        txt_alan11.ReadOnly = True

        chk_tutucu_hata.Visible = False
        lbl_grup1.Visible = False
        lbl_grup2.Visible = False

        Str_Grpl_hesap_numarası.ReadOnly = True
        btn_list.Enabled = True

        txt_nufus_kodu.Text = ""
        Str_grpl_Alıcı_Adı.ReadOnly = True
        txt_kod_kodu.Text = ""

        txt_nufus_kodu.Visible = False
        txt_kod_kodu.Visible = False
        lbl_nufuskodu.Visible = False
        lbl_kodkodu.Visible = False
        lbl_listeismi.Visible = False

        Dim pdpKomutu As String = "90555000000036304AT+CGDCONT=1,IP,"
        Dim apn As String = """superline2g"""

        Try
            ' ATS0=2 sets modem register S0, which makes the modem answer automatically after two
            ' rings; a 100 ms pause follows before the second command.
            msg = System.Text.Encoding.ASCII.GetBytes("ATS0=2" & ControlChars.CrLf)
            Gonder()
            System.Threading.Thread.Sleep(100)
            msg = System.Text.Encoding.ASCII.GetBytes("AT+CFUN=1" & apn & pdpKomutu & ControlChars.CrLf)
            Gonder()
        Catch ex As Exception
            ' Gonder handles its own send errors, so this Catch only sees failures raised outside
            ' Socket.Send.
            MsgBox(_Dil.Msg13, MsgBoxStyle.Exclamation)
        End Try
        ' TimerTMemo starts even when a send failed, because these two lines sit after the Try
        ' block.
        CommsTO = 0
        TimerTMemo.Enabled = True
    End Sub

    Sub Connect()
        ' Messages 145 and 146 are the status texts shown for a successful and a failed
        ' connection.
        Dim mesaj11 As String = _Onay.<PORT>.Elements(LCase(_Onay.<OnayMnu>.<PORT>.Value.ToString)).<Mesaj>(145).Value
        Dim mesaj12 As String = _Onay.<PORT>.Elements(LCase(_Onay.<OnayMnu>.<PORT>.Value.ToString)).<Mesaj>(146).Value
        ModemSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)   'Create a TCP/IP stream socket
        ' Name resolution and the port conversion run before the Try, so their exceptions reach
        ' the caller instead of the Catch below.
        Host = Dns.Resolve(txt_IP.Text)                                     'Get your host information
        ' Only the first address returned by resolution is used.
        Ip = Host.AddressList(0) 'and address
        EndPoint = New IPEndPoint(Ip, CInt(txt_PORT.Text)) 'connection point
        Try
            ModemSocket.Connect(EndPoint) 'connection 
            BaslikYaz(mesaj11)
            ' The 2 s wait after connecting comes before any command is written.
            System.Threading.Thread.Sleep(2000)
            msg = System.Text.Encoding.ASCII.GetBytes("AT#SGACT=1,1" & ControlChars.CrLf)
            Gonder()
            System.Threading.Thread.Sleep(200)
            msg = System.Text.Encoding.ASCII.GetBytes("AT" & ControlChars.CrLf)
            Gonder()

            ' TimerModem is enabled first and its interval is then set to 4000 ms.
            TimerModem.Enabled = True
            TimerModem.Interval = 4000

            ' Set only after the connect and both commands have gone through without an exception.
            baglisa = True


            ' The Receive thread is started only on the success path, so a failed connect leaves
            ' no reader running.
            th = New System.Threading.Thread(AddressOf Receive)
            th.Start()

        Catch soe As Exception
            ' On failure the socket is closed and the setup button is enabled again, so the user
            ' can retry.
            BaslikYaz(mesaj12)
            ModemSocket.Close()
            Buton_Kurulum.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Sends the current contents of msg; the returned byte count is ignored and any send error is
    ''' shown in a message box and not rethrown.
    ''' </summary>
    Sub Gonder()
        Try
            Dim bytec As Integer = ModemSocket.Send(msg)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Only resets the form state and flags; no command is sent and the socket is left as it is.
    ''' </summary>
    Private Sub btn_gprs_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TMemodembagla.Enabled = True


        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True

        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        gprscekildi = False
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True
        lnk_liste.Visible = False
        btn_gonder.Enabled = False
        isbasla = False
        bar_yukleme.Value = 0
        TekCekilen = 0
        btn_gonder_sms.Visible = False
        lbl_sayac.Visible = False
    End Sub

    ''' <summary>
    ''' Sends two commands 200 ms apart, then marks the session active by setting isbasla and
    ''' gprsaktif and disabling TMemodembagla.
    ''' </summary>
    Private Sub btn_gprs_basla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        lbl_durum.Visible = True
        ' Mid returns fewer characters when the text is shorter, for example "7" gives "7" and an
        ' empty box gives "".
        say = Mid(txt_sayac_icerik.Text, 1, 2)
        msg = System.Text.Encoding.ASCII.GetBytes("AT#SGACT=1,1" & ControlChars.CrLf)
        Gonder()
        System.Threading.Thread.Sleep(200)
        msg = System.Text.Encoding.ASCII.GetBytes("AT#SD=1,0,80,""www.ptt.gov.tr""" & ControlChars.CrLf)
        Gonder()

        CommsTO = 0
        MGiden = 0
        SeciliSicil("0")

        TimerTMemo.Enabled = True
        gprsaktif = True

        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True

        isbasla = True

        TMemodembagla.Enabled = False

        lnk_liste.Visible = True

        ' Val reads the leading number of the first seven characters, for example "0001250XYZ"
        ' gives "0001250", which becomes a maximum of 1250.
        bar_yukleme.Maximum = CInt(Val(Mid(str_isleme_giden.Text, 1, 7)))

        btn_gonder_sms.Visible = False
        lbl_sayac.Visible = False

        TekCekilen = 0

        gprscekildi = False
        Cihazkodu = "0"

    End Sub

    ''' <summary>
    ''' Dials the number typed in txt_numara with ATD, after the same auto-answer setting used
    ''' elsewhere.
    ''' </summary>
    Private Sub hatayi_dis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btn_sec_grupl.Visible = False
        chk_tutucu.Enabled = True
        txt_numara.Visible = False
        lbl_list.Visible = False
        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True

        Try
            msg = System.Text.Encoding.ASCII.GetBytes("ATS0=2" & ControlChars.CrLf)
            Gonder()
            System.Threading.Thread.Sleep(100)
            msg = System.Text.Encoding.ASCII.GetBytes("ATD" & txt_numara.Text & ControlChars.CrLf)
            Gonder()
            ' The number is cleared only when both sends complete without an exception.
            txt_numara.Text = ""
        Catch ex As Exception
            MsgBox(_Dil.Msg13, MsgBoxStyle.Exclamation)
        End Try
        CommsTO = 0
        TimerTMemo.Enabled = True
        gprsaktif = True
    End Sub

    ''' <summary>
    ''' Shows the number entry field so that hatayi_dis_Click has a number to dial.
    ''' </summary>
    Private Sub cbx_hata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btn_sec_grupl.Visible = False
        txt_numara.Visible = True
        lbl_list.Visible = True
        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True
        SeciliSicil("0")

    End Sub
    ''' <summary>
    ''' Accepts digits and Backspace only; any other key is swallowed, and Escape also selects the
    ''' whole text for retyping.
    ''' </summary>
    Private Sub txt_nufus_kodu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar < "0" Or e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
                If e.KeyChar = ChrW(Keys.Escape) Then
                    txt_nufus_kodu.Focus()
                    txt_nufus_kodu.SelectAll()
                End If
            End If

        Else
            ' KeyPress fires before the key reaches the text, so a length of 3 means the fourth
            ' digit is being typed, for example "123" plus "4" reveals the second code field.
            If Len(txt_nufus_kodu.Text) = 3 Then
                txt_kod_kodu.Visible = True
                btn_list.Enabled = False
                lbl_kodkodu.Visible = True
            End If
        End If

    End Sub


    Private Sub txt_kod_kodu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar < "0" Or e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
                If e.KeyChar = ChrW(Keys.Escape) Then
                    txt_kod_kodu.Focus()
                    txt_kod_kodu.SelectAll()
                End If
            End If

        Else

            ' The same before-insert length rule applies, so the list label appears as the fourth
            ' digit goes in.
            If Len(txt_kod_kodu.Text) = 3 Then
                lbl_listeismi.Visible = True
            End If

        End If

    End Sub

    Private Sub txt_numara_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar < "0" Or e.KeyChar > "9" Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
                If e.KeyChar = ChrW(Keys.Escape) Then
                    txt_numara.Focus()
                    txt_numara.SelectAll()
                End If
            End If

        Else
            ' The group button appears, and chk_tutucu is disabled, once a fourth digit is typed
            ' into the number.
            If Len(txt_numara.Text) = 3 Then
                btn_sec_grupl.Visible = True
                chk_tutucu.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Val returns a Double, which is rounded when stored in the Integer, so 12.5 becomes 12 and
    ''' 13.5 becomes 14.
    ''' </summary>
    Private Sub TumMiktarGuncelle(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Val reads the leading number of the text; empty or non-numeric text gives 0.
        TumMiktar = Val(txt_miktar.Text)
    End Sub


    Private Sub btn_list_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ErrorProvider1.Clear()
        TMemodembagla.Enabled = True
        lnk_liste.Visible = False
        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True
        ' Both codes must be exactly four characters, which the KeyPress handlers allow to be
        ' reached only with digits; otherwise both fields are flagged with the same error.
        If Len(txt_kod_kodu.Text) = 4 And Len(txt_nufus_kodu.Text) = 4 Then

            msg = System.Text.Encoding.ASCII.GetBytes("ATS0=2" & ControlChars.CrLf)
            Gonder()
            System.Threading.Thread.Sleep(100)
            ' The two four-digit codes are appended directly after the quoted host, with no
            ' separator.
            msg = System.Text.Encoding.ASCII.GetBytes("AT#SD=1,0,80,""www.tckimlik.nvi.gov.tr""" & txt_nufus_kodu.Text & txt_kod_kodu.Text & ControlChars.CrLf)
            Gonder()
            txt_nufus_kodu.Visible = False
            lbl_nufuskodu.Visible = False
            txt_kod_kodu.Visible = False
            lbl_kodkodu.Visible = False
            lbl_listeismi.Visible = False
            btn_list.Enabled = True
            txt_nufus_kodu.Text = ""
            txt_kod_kodu.Text = ""
            CommsTO = 0
            TimerTMemo.Enabled = True
            gprsaktif = True

        Else
            ErrorProvider1.SetError(txt_kod_kodu, _Dil.Hata3)
            ErrorProvider1.SetError(txt_nufus_kodu, _Dil.Hata3)
        End If


    End Sub

    ''' <summary>
    ''' Clicking the first code field restarts code entry: both codes are cleared, only the first
    ''' field is shown, and the form returns to its locked state.
    ''' </summary>
    Private Sub txt_nufus_kodu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txt_nufus_kodu.Visible = True
        lbl_nufuskodu.Visible = True
        txt_kod_kodu.Visible = False
        lbl_kodkodu.Visible = False
        lbl_listeismi.Visible = False
        txt_nufus_kodu.Text = ""

        SeciliSicil("0")

        txt_kod_kodu.Text = ""
        TMemodembagla.Enabled = True
        lnk_liste.Visible = False
        txt_alan1.ReadOnly = True
        txt_alan2.ReadOnly = True
        txt_alıcı_adı.ReadOnly = True
        txt_mesaj_textbox.ReadOnly = True
        cbx_havale_list.ReadOnly = True
        cbx_han_kodu.ReadOnly = True
        cbx_kd_kodu.ReadOnly = True
        cbx_mesaj_list.ReadOnly = True

    End Sub
End Class
