' Resets the modem setup controls, starts a connection for the GSM row picked in the grid, and
' closes the modem socket. A grid click copies that row's URL, GSM number and password into the
' text boxes and keeps the row index as a string. The setup click converts that string into link
' and then calls Connect. User messages are read from XMLDoc by position among Name elements. If
' Connect throws, the socket is closed and the setup button is enabled again.
Imports System.Net, System.Net.Sockets, System.Text
Imports System.Threading
Imports System.Xml.Linq

Partial Public Class GprsModem
    Inherits System.Windows.Forms.Form

    Dim XMLDoc As XElement
    Friend ModemServerSocket As System.Net.Sockets.Socket
    Dim ModemServerPort As Integer
    Dim PortInputControl As Boolean
    Dim UnitIdControl As Boolean
    Dim ModemNetwork As String
    Dim link As Integer
    Dim SelectedRowIndex As String

    ''' <summary>
    ''' Returns the form to its locked state: fields become read-only, optional widgets are hidden
    ''' and the progress bar is zeroed. The port and unit-id flags and ModemServerPort are also
    ''' cleared.
    ''' </summary>
    Private Sub Buton_Temizle(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Liste_GprsAyar.Clear()
        Text_IpAdres.ReadOnly = True
        Text_NetMask.ReadOnly = True
        Text_Gateway.ReadOnly = True
        Text_Dns1.ReadOnly = True
        Text_Dns2.ReadOnly = True
        Text_GprsPort.ReadOnly = True
        Text_GprsPassword.ReadOnly = True
        Text_GprsDns.ReadOnly = True
        comboBox_Type.Visible = False
        PictureProgressBar.Value = 0
        Label3.Visible = False
        Label27.Visible = False
        Buton_Refresh.Enabled = True
        Buton_Sil.Visible = False
        Buton_Sil.Text = ""
        Button_Save.Visible = False
        ModemServerPort = 0
        ModemNetwork = "PortNumberGsm"
        PortInputControl = False
        NumericUpDown_URLPortu.Visible = False
        Text_PasswordAdm.Enabled = True
        Text_Name.ReadOnly = True
        Button_ModemOpen.Enabled = True
        TextBox_GprsBaglanti.ReadOnly = True
        TextBox_PortGsm.ReadOnly = True
        Text_GprsApn.ReadOnly = True
        comboBox_GprsMode.Visible = False
        Button_Cancel.Enabled = True
        Text_UnitId.ReadOnly = True
        UnitIdControl = False
        Text_PhoneNumber.ReadOnly = True
        Text_Operator.ReadOnly = True
        Text_Revision.ReadOnly = True
        Text_BackupBattery.ReadOnly = True
        Text_Signal.Visible = False
        PictureBox21.Visible = False
        Text_GprsPortu.Visible = False
        Text_Imei.ReadOnly = True
        Text_lac.Text = ""
        Text_Imsi.ReadOnly = True
        Text_cId.Text = ""
        Text_lac.Visible = False
        Text_cId.Visible = False
        Label_Lac.Visible = False
        Label_CId.Visible = False
        ComboBox_Gsm.Visible = False
    End Sub

    Private Sub Buton_Kurulum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim bosAlanMesaji As String
        Dim baglantiHataMesaji As String
        ' The section name is the lower-cased Setups value, so a value of "EN" selects <en>.
        ' Entries 142 to 144 give the shown status text, the empty-field message and the
        ' connection-error message.
        GprsModem_Information_Output(XMLDoc.<Setups>.Elements(LCase(XMLDoc.<Setups>.<Setups>.Value.ToString)).<Name>(142).Value)
        bosAlanMesaji = XMLDoc.<Setups>.Elements(LCase(XMLDoc.<Setups>.<Setups>.Value.ToString)).<Name>(143).Value
        baglantiHataMesaji = XMLDoc.<Setups>.Elements(LCase(XMLDoc.<Setups>.<Setups>.Value.ToString)).<Name>(144).Value
        Buton_Kurulum.Enabled = False

        ' Because the test uses And, the message appears only when both the URL and the password
        ' are empty. An empty text box compares equal to Nothing.
        If Text_UrlAddress.Text = Nothing And Text_GsmPasswd.Text = Nothing Then
            MsgBox(bosAlanMesaji, MsgBoxStyle.Information)
            Buton_Kurulum.Enabled = True
            Exit Sub
        End If
        link = CInt(SelectedRowIndex)

        Try
            ' The setup button stays disabled after a successful Connect. Only the empty-field and
            ' failure paths enable it again.
            Connect()
        Catch
            GprsModem_Information_Output(baglantiHataMesaji)
            ModemKapat()
            Buton_Kurulum.Enabled = True
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Any exception from shutdown, close or abort is discarded, so callers never see an error from
    ''' this method.
    ''' </summary>
    Public Sub ModemKapat()
        Try
            ' Both directions of a connected socket are shut down before the socket is closed.
            If ModemSocket.Connected Then ModemSocket.Shutdown(System.Net.Sockets.SocketShutdown.Both)
            ModemSocket.Close()
            th.Abort()
        Catch
        End Try
    End Sub

    Private Sub DataGridView_Gsm_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            Text_UrlAddress.Text = TryCast(datagrid.Rows(e.RowIndex).Cells("UrlAddress").Value, String)
            Text_GsmNumber.Text = TryCast(datagrid.Rows(e.RowIndex).Cells("GsmNumber").Value, String)
            ' A non-numeric password makes CInt throw. The fields already copied keep their new
            ' values, but SelectedRowIndex stays unchanged.
            Text_GsmPasswd.Text = (CInt(datagrid.Rows(e.RowIndex).Cells("GsmPasswd").Value))
            SelectedRowIndex = CStr(e.RowIndex)
        Catch
        End Try

    End Sub

End Class
