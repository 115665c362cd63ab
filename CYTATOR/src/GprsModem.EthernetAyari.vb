' Sets the form's grid headers and control captions from the Dil texts, and sends a series of
' values through Gonder. cmdConnect_Click clears and shows the address entry. cmdDisConnect_Click
' then checks that entry and the four IP fields, pads them to three digits, and builds two-digit
' date and time parts from the clock. It hands each value in turn to Gonder through the shared msg
' field, in a fixed order from "IPE" and "KSMG" to the closing "exit". Only a run with no
' exception locks the fields and hides the address entry again.
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading

Partial Public Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 by cmdDisConnect_Click at its start, before any check.
    ''' </summary>
    Private tbc As Integer
    ''' <summary>
    ''' Set to True by cmdDisConnect_Click as soon as it runs, even when validation then stops it.
    ''' </summary>
    Private Forme As Boolean

    ''' <summary>
    ''' Fills grid column headers 9 to 24 and the captions of labels, buttons, frames and tab pages
    ''' from Dil, so calling it again after Dil changes relabels the form. Column indexes and text
    ''' numbers do not run in step: column 23 takes TabloText11 and column 19 takes TabloText13. A
    ''' new column needs its index matched by hand.
    ''' </summary>
    Public Sub TextYazi()

        Tablo.Columns(9).HeaderText = Dil.TabloText1
        Tablo.Columns(10).HeaderText = Dil.TabloText2
        Tablo.Columns(11).HeaderText = Dil.TabloText3
        Tablo.Columns(12).HeaderText = Dil.TabloText4
        Tablo.Columns(13).HeaderText = Dil.TabloText5
        Tablo.Columns(14).HeaderText = Dil.TabloText6
        Tablo.Columns(15).HeaderText = Dil.TabloText7
        Tablo.Columns(16).HeaderText = Dil.TabloText8
        Tablo.Columns(17).HeaderText = Dil.TabloText9
        Tablo.Columns(18).HeaderText = Dil.TabloText10
        Tablo.Columns(23).HeaderText = Dil.TabloText11
        Tablo.Columns(20).HeaderText = Dil.TabloText12
        Tablo.Columns(19).HeaderText = Dil.TabloText13
        Tablo.Columns(21).HeaderText = Dil.TabloText14
        Tablo.Columns(24).HeaderText = Dil.TabloText15
        Tablo.Columns(22).HeaderText = Dil.TabloText16
        Label247.Text = Dil.Yazi1
        LblProportion10.Text = Dil.Yazi2
        Label139.Text = Dil.Yazi3
        cmdWAN.Text = Dil.Yazi4
        chkAcceptRegisBytePulse.Text = Dil.Yazi5
        cmdCloseWireless.Text = Dil.Yazi6
        Label249.Text = Dil.Yazi7
        Label254.Text = Dil.Yazi8
        LblTaskerActive.Text = Dil.Yazi9
        Label250.Text = Dil.Yazi10
        cmdDisconPriceServer7.Text = Dil.Yazi11
        Label242.Text = Dil.Yazi12
        FraReset.Text = Dil.Yazi13
        GroupBox8.Text = Dil.Yazi14
        GroupBox10.Text = Dil.Yazi15
        Label248.Text = Dil.Yazi16
        Label244.Text = Dil.Yazi17
        cmdDisConnect.Text = Dil.Yazi18
        Label273.Text = Dil.Yazi19
        Label131.Text = Dil.Yazi20
        Label132.Text = Dil.Yazi21
        Label270.Text = Dil.Yazi23
        Label443.Text = Dil.Yazi24
        FrmIrtibat.Text = Dil.Yazi25
        FraDisplayMode.Text = Dil.Yazi79
        cmdHourly.Text = Dil.Yazi78
        FraBackUpPower.Text = Dil.Yazi82
        lblPowerType.Text = Dil.Yazi77
        Label253.Text = Dil.Yazi32
        cmdDisConProtocolConv.Text = Dil.Yazi31
        LblModemType.Text = Dil.Yazi81
        Label252.Text = Dil.Yazi33
        Label266.Text = Dil.Yazi34
        Label279.Text = Dil.Yazi76
        Label60.Text = Dil.Yazi35
        Label61.Text = Dil.Yazi36
        Label62.Text = Dil.Yazi37
        Label236.Text = Dil.Yazi38
        Label291.Text = Dil.Yazi39
        Label52.Text = Dil.Yazi40
        Frame6.Text = Dil.Yazi44
        Label140.Text = Dil.Yazi45
        ckAutoKeys.Text = Dil.Yazi46
        Label313.Text = Dil.Yazi93
        Label216.Text = Dil.Yazi48
        Label217.Text = Dil.Yazi49
        Label238.Text = Dil.Yazi50
        SSTab1.TabPages(0).Text = Dil.Yazi68
        SSTab1.TabPages(1).Text = Dil.Yazi69
        FrameEthernet.Text = Dil.Yazi72
        Frame2.Text = Dil.Yazi50
        lblInfo.Text = Dil.Yazi96
        Label161.Text = Dil.Yazi17
        FrmDisplayMode.Text = Dil.Yazi80
        Label88.Text = Dil.Yazi28
        Label118.Text = Dil.Yazi29
        Label256.Text = Dil.Yazi97
        Label203.Text = Dil.Yazi91

        ' These run after the block above, so Label279 and lblPowerType end up with no text. The
        ' repeated captions get the same Dil texts they already had.
        Label279.Text = Nothing
        Image10.Text = Nothing
        lblPowerType.Text = Nothing
        cmdHourly.Text = Dil.Yazi78
        FraDisplayMode.Text = Dil.Yazi79
        FrmDisplayMode.Text = Dil.Yazi80
        lblSDTimeout.Text = Dil.Yazi92
        FrameSagDurum.Text = Dil.Yazi95
        Label160.Text = Dil.Yazi19
        Frame3.Text = Dil.Yazi89
        LblToplama.Text = Dil.Yazi90

    End Sub

    ''' <summary>
    ''' Checks the entered values, then sends the whole setup as separate Gonder calls, and locks
    ''' the fields once it has gone out.
    ''' </summary>
    Private Sub cmdDisConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Clears error marks from an earlier attempt, so only the fields failing this time show
        ' one.
        ErrorProvider1.Clear()
        cmdGetirSub("exit")
        cmdDisConnect.Enabled = True
        tbc = 0
        txtTel.Enabled = True
        Forme = True
        Dim count As Integer
        Dim modNo As String
        Dim gecitAdresi As String
        Dim modemAdresi As String

        Dim UniqueCode As String
        Dim check As Boolean = False
        Dim agMaskesi As String
        Dim istemciAdresi As String
        Dim error5 As Boolean
        Dim Dd As String
        Dim Mm As String
        Dim Yy As String
        Dim Tt As String
        Dim Ts As String
        Dim Ds As String
        Dim sntm As String
        Dim Tarih As Date
        ' An empty address or one of one to three characters is rejected and nothing is sent. Four
        ' or more characters go on.
        If txtAddr.Text = "" Or Len(txtAddr.Text) = 3 Or Len(txtAddr.Text) = 2 Or Len(txtAddr.Text) = 1 Then
            ErrorProvider1.SetError(Me.txtAddr, Dil.Hata2)
            Dim mesaj1 As MsgBoxResult = MsgBox(Dil.Msg7, vbExclamation)
        Else
            ' All four fields are checked before the single return, so every bad field gets its
            ' own mark at once. The literal "exit", the word the sequence below ends with, is
            ' refused like an empty field.
            error5 = Len(txtClientGwIP.Text) = 0 Or txtClientGwIP.Text = "exit"
            If error5 Then
                ErrorProvider1.SetError(Me.txtClientGwIP, Dil.Hata1)
                check = True
            End If
            error5 = Len(txtNetMask.Text) = 0 Or txtNetMask.Text = "exit"
            If error5 Then
                ErrorProvider1.SetError(Me.txtNetMask, Dil.Hata1)
                check = True
            End If
            error5 = Len(txtClientIp.Text) = 0 Or txtClientIp.Text = "exit"
            If error5 Then
                ErrorProvider1.SetError(Me.txtClientIp, Dil.Hata1)
                check = True
            End If
            error5 = Len(txtModemIp.Text) = 0 Or txtModemIp.Text = "exit"
            If error5 Then
                ErrorProvider1.SetError(Me.txtModemIp, Dil.Hata1)
                check = True
            End If
            error5 = check
            If error5 Then
                Return
            End If
            ' Pads to three digits: "5" becomes "005" and "12" becomes "012". Three or more
            ' characters pass unchanged, which is also what the other three fields get without an
            ' explicit length-3 case.
            modemAdresi = txtModemIp.Text
            If Len(txtModemIp.Text) = 1 Then
                modemAdresi = "00" & txtModemIp.Text
            End If
            If Len(txtModemIp.Text) = 2 Then
                modemAdresi = "0" & txtModemIp.Text
            End If
            If Len(txtModemIp.Text) = 3 Then
                modemAdresi = txtModemIp.Text
            End If
            gecitAdresi = txtClientGwIP.Text
            If Len(txtClientGwIP.Text) = 1 Then
                gecitAdresi = "00" & txtClientGwIP.Text
            End If
            If Len(txtClientGwIP.Text) = 2 Then
                gecitAdresi = "0" & txtClientGwIP.Text
            End If
            agMaskesi = txtNetMask.Text
            If Len(txtNetMask.Text) = 1 Then
                agMaskesi = "00" & txtNetMask.Text
            End If
            If Len(txtNetMask.Text) = 2 Then
                agMaskesi = "0" & txtNetMask.Text
            End If
            istemciAdresi = txtClientIp.Text
            If Len(txtClientIp.Text) = 1 Then
                istemciAdresi = "00" & txtClientIp.Text
            End If
            If Len(txtClientIp.Text) = 2 Then
                istemciAdresi = "0" & txtClientIp.Text
            End If
            ' Any mode other than "1", including an empty combo, sends "2".
            If cmbMode.Text = "1" Then
                modNo = 1
            Else
                modNo = 2
            End If



            ' The code is of any length, so it ends in the "'" that closes the device's text fields.
            UniqueCode = (txtAddress.Text & Chr(39))

            ' Each part is formatted as two digits. For example, day 7 becomes "07" and minute 4
            ' becomes "04".
            Tarih = Now

            Dd = Tarih.Day
            If Len(Dd) = 1 Then
                Dd = "0" & Dd
            End If
            Tarih = Now

            Mm = Tarih.Month
            If Len(Mm) = 1 Then
                Mm = "0" & Mm
            End If
            Tarih = Now

            Yy = Tarih.Year
            If Len(Yy) = 2 Then
                Yy = Yy
            End If
            ' A four-digit year keeps only its last two digits through Mid from position 3.
            If Len(Yy) = 4 Then
                Yy = Mid(Yy, 3, 2)
            End If
            Tarih = Now

            Tt = Tarih.Minute
            If Len(Tt) = 1 Then
                Tt = "0" & Tt
            End If

            Tarih = Now

            Ts = Tarih.Hour
            If Len(Ts) = 1 Then
                Ts = "0" & Ts
            End If

            Tarih = Now

            ' The day of the week is padded the same way when it converts to a single character.
            Ds = Tarih.DayOfWeek
            If Len(Ds) = 1 Then
                Ds = "0" & Ds
            End If

            Tarih = Now

            sntm = Tarih.Second
            If Len(sntm) = 1 Then
                sntm = "0" & sntm
            End If
            count = 0
            ' The comparison is case-insensitive through LCase. A "prenloc" station type sends 0,
            ' and every other type sends 1.
            If LCase(xml.Elements("Istasyon").Elements("Type").Value.ToString) = "prenloc" Then
                count = 0
            Else
                count = 1
            End If

            Try

                ' Gonder takes no argument, so each value reaches it through msg, set just before
                ' the call. Non-ASCII characters become "?" under ASCII encoding. The order of
                ' these pairs is the order the receiver gets the fields.
                msg = System.Text.Encoding.ASCII.GetBytes("IPE")
                Gonder()
                ' The only pause in the sequence comes after the opening "IPE". Every later value
                ' follows without delay.
                System.Threading.Thread.Sleep(100)
                msg = System.Text.Encoding.ASCII.GetBytes("KSMG")
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(txtAddr.Text)

                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(modemAdresi)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(gecitAdresi)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(agMaskesi)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(istemciAdresi)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(UniqueCode)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(modNo)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Dd)    'dd
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Mm)    'mm
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Yy)   'yy
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Ts)   'hh
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Tt)   'mm
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(sntm)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(Ds)
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes(CStr(count))
                Gonder()
                msg = System.Text.Encoding.ASCII.GetBytes("exit")
                Gonder()
            Catch ex As Exception
                ' Any exception from a Gonder call ends the method here, and values already handed
                ' over are not repeated. The fields stay editable and txtAddr stays visible, so
                ' the user can retry.
                Dim mesaj1 As MsgBoxResult = MsgBox(Dil.Msg13, vbExclamation)
                Return
            End Try
            ' The fields are locked only after the whole sequence went out.
            txtClientIp.ReadOnly = True
            txtNetMask.ReadOnly = True
            txtClientGwIP.ReadOnly = True
            txtAddress.ReadOnly = True
            txtModemIp.ReadOnly = True
            Label273.Visible = False
            Label244.Visible = False
            txtAddr.Visible = False
            cmdDisConnect.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Prepares a new entry. It empties and shows txtAddr, enables the FrmIrtibat frame and
    ''' disables cmdDisConnect. A successful cmdDisConnect_Click later hides txtAddr and Label244
    ''' again.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        txtAddr.Text = ""
        cmdGetirSub("exit")
        FrmIrtibat.Enabled = True
        Label443.Visible = False
        cmdDisConnect.Enabled = False
        Label244.Visible = True
        txtAddr.Visible = True
        Label236.Enabled = True

    End Sub

End Class
