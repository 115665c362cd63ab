' Event handlers for a meter programming screen that talks to a device over the Rs232Tb serial
' port. Each sending handler clears both serial buffers, writes an opening string, waits, writes a
' command, then enables Timer1. The settings handler validates the limit boxes, pads them and the
' current clock to fixed widths, and sends them as one string. Shared fields such as bTcF,
' iKontrol456 and alarm_nedeni are reset here so a later read or stop starts from a known state.
Imports System.Threading
Imports Microsoft.Win32
Imports System.Xml.Linq
Imports C1.Win.C1Input
Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings XML; one element of it decides the Durum digit appended to the settings command.
    ''' </summary>
    Private xAyarlar As XElement
    Private dil As DilSecimi
    ''' <summary>
    ''' Filled from the message type combo by implicit conversion, so the selected text has to be
    ''' numeric.
    ''' </summary>
    Private iMesajTuru As Integer
    ''' <summary>
    ''' Set back to 0 by the stop and read handlers, together with alarm_nedeni.
    ''' </summary>
    Private iKontrol456 As Integer
    Private bFaz As Boolean
    ''' <summary>
    ''' True only after btnOku_Click starts a read; the stop handler clears it.
    ''' </summary>
    Private bTcF As Boolean
    Private alarm_nedeni As String

    ''' <summary>
    ''' Builds and sends the settings command; the input boxes stay read only until the stop handler
    ''' or another path changes them.
    ''' </summary>
    Private Sub TbAyarlaveKaydet_Click(sender As System.Object, e As System.EventArgs)
        ErrorProviderTb.Clear()
        btnYeniKayit.Enabled = True
        Dim Durum, Grm, TcklLimiti, AsilLimiti, IkazLimiti, MesajTuru, Grup As String
        Dim iKontrolT As Boolean = False
        ' Resets the countdown label to 120; the stop, new record and read handlers do the same.
        lblSaniyeKalanLimiti.Text = 120
        Dim Ay, Dakika, Gün, HaftaninGunu, Saat, Saniye, Yıl As String

        ' The meter number must be at least four characters; empty or one to three characters is
        ' refused before any limit is checked.
        If txbSayacNumarasi.Text = "" Or Len(txbSayacNumarasi.Text) = 3 Or Len(txbSayacNumarasi.Text) = 2 Or Len(txbSayacNumarasi.Text) = 1 Then
            Me.ErrorProviderTb.SetError(txbSayacNumarasi, dil.Hata2)
            MsgBox(dil.Msg7, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else

            ' Each limit box is checked in turn so every empty or literal "0" field gets its own
            ' error mark before the single exit below.
            If Len(txbTcklLimit.Text) = 0 Or txbTcklLimit.Text = "0" Then
                Me.ErrorProviderTb.SetError(txbTcklLimit, dil.Hata1)
                iKontrolT = True
            End If
            If Len(txbAsilLimit.Text) = 0 Or txbAsilLimit.Text = "0" Then
                Me.ErrorProviderTb.SetError(txbAsilLimit, dil.Hata1)
                iKontrolT = True
            End If
            If Len(txbIkazLimiti.Text) = 0 Or txbIkazLimiti.Text = "0" Then
                Me.ErrorProviderTb.SetError(txbIkazLimiti, dil.Hata1)
                iKontrolT = True
            End If
            If Len(txbGonderilecekGrm.Text) = 0 Or txbGonderilecekGrm.Text = "0" Then
                Me.ErrorProviderTb.SetError(txbGonderilecekGrm, dil.Hata1)
                iKontrolT = True
            End If
            If iKontrolT Then
                Exit Sub
            End If

            'GonderilecekGrm Uzunluk kontrolu
            Grm = txbGonderilecekGrm.Text
            If Len(txbGonderilecekGrm.Text) = 1 Then Grm = "" & txbGonderilecekGrm.Text
            If Len(txbGonderilecekGrm.Text) = 2 Then Grm = "" & txbGonderilecekGrm.Text
            ' A three character value gets a leading zero to make four, so "250" becomes "0250".
            If Len(txbGonderilecekGrm.Text) = 3 Then Grm = "0" & txbGonderilecekGrm.Text

            'TcklLimiti Uzunluk kontrolu
            TcklLimiti = txbTcklLimit.Text
            If Len(txbTcklLimit.Text) = 1 Then TcklLimiti = "" & txbTcklLimit.Text
            ' A two character limit gets a leading zero to make three, so "45" becomes "045"; the
            ' same rule applies to the next two limits.
            If Len(txbTcklLimit.Text) = 2 Then TcklLimiti = "0" & txbTcklLimit.Text

            'AsılLimiti Uzunluk kontrolu
            AsilLimiti = txbAsilLimit.Text
            If Len(txbAsilLimit.Text) = 1 Then AsilLimiti = "" & txbAsilLimit.Text
            If Len(txbAsilLimit.Text) = 2 Then AsilLimiti = "0" & txbAsilLimit.Text

            'IkazLimiti Uzunluk kontrolu
            IkazLimiti = txbIkazLimiti.Text
            If Len(txbIkazLimiti.Text) = 1 Then IkazLimiti = "" & txbIkazLimiti.Text
            If Len(txbIkazLimiti.Text) = 2 Then IkazLimiti = "0" & txbIkazLimiti.Text

            ' An empty combo text sends type 1; any selected text sends type 2.
            If cmbxMesajTuru.Text = "" Then
                MesajTuru = 1
            Else
                MesajTuru = 2
            End If
            Grup = cdbxGrupIsmi.Text & ""

            'Saat ve tarih bilgisi gönderiliyor.
            Gün = Now.Day
            If Len(Gün) = 1 Then Gün = "0" & Gün
            Ay = Now.Month
            If Len(Ay) = 1 Then Ay = "0" & Ay
            Yıl = Now.Year
            If Len(Yıl) = 2 Then Yıl = Yıl
            ' A four digit year keeps only its last two digits.
            If Len(Yıl) = 4 Then Yıl = Mid(Yıl, 3, 2)
            Dakika = Now.Minute
            If Len(Dakika) = 1 Then Dakika = "0" & Dakika
            Saat = Now.Hour
            If Len(Saat) = 1 Then Saat = "0" & Saat
            ' The weekday enum converts to its number, so Sunday, value 0, becomes "00".
            HaftaninGunu = Now.DayOfWeek
            If Len(HaftaninGunu) = 1 Then HaftaninGunu = "0" & HaftaninGunu
            Saniye = Now.Second
            If Len(Saniye) = 1 Then Saniye = "0" & Saniye

            ' Both buffers are purged so stale bytes cannot mix with the reply to this command.
            Rs232Tb.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            Rs232Tb.Write("")
            Thread.Sleep(100)
            Durum = 0
            If LCase(xAyarlar.Elements("").Elements("").Value.ToString()) = "" Then
                Durum = 0
            Else
                Durum = 1
            End If
            ' The command is a fixed order concatenation: meter number, Grm, three limits, group,
            ' message type, day, month, year, hour, minute, second, weekday, Durum.
            Rs232Tb.Write("" & txbSayacNumarasi.Text & Grm & TcklLimiti & AsilLimiti & IkazLimiti & Grup & MesajTuru & Gün & Ay & Yıl & Saat & Dakika & Saniye & HaftaninGunu & Durum & "")
            Timer1.Enabled = True
            txbIkazLimiti.ReadOnly = True
            txbAsilLimit.ReadOnly = True
            txbTcklLimit.ReadOnly = True
            cdbxGrupIsmi.ReadOnly = True
            txbGonderilecekGrm.ReadOnly = True
            Button57.Visible = False
            pbxOnayIsareti.Visible = False
            ' The meter number box is hidden after sending; btnYeniKayit_Click shows it again.
            txbSayacNumarasi.Visible = False
            btnYeniKayit.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the form to its unconnected state: port and speed selection and the connect button
    ''' are re-enabled, all fields go read only, the code entry controls are hidden and the read
    ''' flags are cleared.
    ''' </summary>
    Private Sub Button30_Click(sender As System.Object, e As System.EventArgs)
        ErrorProviderTb.Clear()
        btnAyarla.Enabled = True
        pbxUyari.Visible = False
        lblSaniyeKalanLimiti.Text = 120
        pbrOkuma.Value = 0
        btnDurdur.Enabled = False
        cmbxPort.Enabled = True
        cmbxHiz.Enabled = True
        lblBaglandi.Visible = False
        pbxBaglandi.Visible = False
        btnBaglan.Enabled = True
        txbMesaj.Visible = False
        txbMesaj.Text = ""
        lblMesaj.Visible = False
        iKontrol456 = 0
        alarm_nedeni = "0"
        bTcF = False
        pnlOkuma.Visible = False
        btnOku.Enabled = True
        txbIkazLimiti.ReadOnly = True
        btnYeniKayit.Enabled = True
        txbAsilLimit.ReadOnly = True
        txbTcklLimit.ReadOnly = True
        txbAd.ReadOnly = True
        txbSoyad.ReadOnly = True
        txbAdres.ReadOnly = True
        txbTelefon.ReadOnly = True
        txbMail.ReadOnly = True
        txbIl.ReadOnly = True
        lblUyari.Visible = False
        btnSifirla.Enabled = True
        txbIlce.ReadOnly = True
        bFaz = False
        txbNot.ReadOnly = True
        txbKurum.ReadOnly = True
        txbVergiNo.ReadOnly = True
        txbAboneNo.ReadOnly = True
        pbxOnayIsareti.Visible = False
        Button57.Visible = False
        txbSayacNumarasi.Visible = False
        cdbxGrupIsmi.ReadOnly = True
        txbKod1.Text = ""
        txbGonderilecekGrm.ReadOnly = True
        txbKod2.Text = ""
        txbKod1.Visible = False
        txbKod2.Visible = False
        lblKod1.Visible = False
        lblKod2.Visible = False
        btnKodGonder.Visible = False
        ' Only this handler wraps its serial writes in Try; a failure shows dil.Msg13 and Timer1
        ' stays as it was.
        Try
            Rs232Tb.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            Rs232Tb.Write("")
            Thread.Sleep(100)
            Rs232Tb.Write("")
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(dil.Msg13, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Clears and shows the meter number box for a new entry and disables itself until another
    ''' handler re-enables it.
    ''' </summary>
    Private Sub btnYeniKayit_Click(sender As System.Object, e As System.EventArgs)
        txbSayacNumarasi.Text = ""
        btnAyarla.Enabled = True
        btnOku.Enabled = True
        pnlOkuma.Visible = False
        btnYeniKayit.Enabled = False
        pbxOnayIsareti.Visible = True
        txbSayacNumarasi.Visible = True
        lblSaniyeKalanLimiti.Text = 120
    End Sub

    Private Sub cmbxMesajTuru_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        iMesajTuru = cmbxMesajTuru.Text
    End Sub

    ''' <summary>
    ''' Shows only the first code box; the second box and the send button stay hidden here.
    ''' </summary>
    Private Sub btnKodDegistir_Click(sender As System.Object, e As System.EventArgs)
        txbKod1.Visible = True
        lblKod1.Visible = True
        txbKod2.Visible = False
        lblKod2.Visible = False
        btnKodGonder.Visible = False
        txbKod1.Text = ""
        txbKod2.Text = ""
        btnOku.Enabled = True
        pnlOkuma.Visible = False
    End Sub

    Private Sub btnKodGonder_Click(sender As System.Object, e As System.EventArgs)
        ErrorProviderTb.Clear()
        btnOku.Enabled = True
        btnAyarla.Enabled = True
        pnlOkuma.Visible = False
        ' Both codes must be exactly four characters; "1234" and "5678" are sent as "12345678",
        ' otherwise both boxes get dil.Hata3.
        If Len(txbKod2.Text) = 4 And Len(txbKod1.Text) = 4 Then
            Rs232Tb.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
            Rs232Tb.Write("")
            Thread.Sleep(100)
            Rs232Tb.Write("" & txbKod1.Text & txbKod2.Text & "")
            Timer1.Enabled = True
            txbKod1.Visible = False
            lblKod1.Visible = False
            txbKod2.Visible = False
            lblKod2.Visible = False
            btnKodGonder.Visible = False
            txbKod1.Text = ""
            txbKod2.Text = ""
        Else
            ErrorProviderTb.SetError(txbKod2, dil.Hata3)
            ErrorProviderTb.SetError(txbKod1, dil.Hata3)
        End If
    End Sub

    Private Sub btnOku_Click(sender As System.Object, e As System.EventArgs)
        Rs232Tb.PurgeBuffer(Rs232.PurgeBuffers.RXClear Or Rs232.PurgeBuffers.TxClear)
        Rs232Tb.Write("")
        ' This read waits 200 ms between the two writes, twice the pause used by the other
        ' handlers.
        Thread.Sleep(200)
        Rs232Tb.Write("")
        Timer1.Enabled = True
        ' Marks that a read is in progress.
        bTcF = True
        btnAyarla.Enabled = True
        btnOku.Enabled = False
        lblSaniyeKalanLimiti.Text = 120
        pnlOkuma.Visible = True
        ' The progress bar maximum comes from the first seven characters of the total record label
        ' via Val, so "1500 kayıt" gives 1500 and an empty label gives 0.
        pbrOkuma.Maximum = CInt(Val(Mid(lblToplamKayit.Text, 1, 7)))
        pbxUyari.Visible = False
        lblBaglandi.Visible = False
        iKontrol456 = 0
        alarm_nedeni = "0"
    End Sub

    Private Sub cmbxKisiKurum_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ' Each selection change writes the chosen text to the current user registry hive.
        Registry.CurrentUser.SetValue("", cmbxKisiKurum.Text)
    End Sub

    Private Sub cmbxFaz_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Registry.CurrentUser.SetValue("", cmbxFaz.Text)
    End Sub

End Class
