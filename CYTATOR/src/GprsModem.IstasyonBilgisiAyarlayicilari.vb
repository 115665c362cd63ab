Imports System.Data.OleDb
Imports C1.Win.C1List
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1InputPanel
Imports C1.C1Excel
Imports System.Drawing.Color


Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

#Region "Delegates"


#Region "B Formu"

    ' PLVTel TextBox'unu otomatik kaydırma için
    Private Sub SetPLVText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PLVtel.InvokeRequired Then
            ' InvokeRequired is read on the text box, but the call goes through Me. This relies on
            ' the form and its controls having been created on the same thread. The delegate must
            ' take one String, to match the one-element argument array.
            Dim d As New PLVTelTextCallback(AddressOf SetPLVText)
            ' Invoke blocks this background thread until the form's thread has run the delegate.
            ' If the form's thread is at that moment waiting on this thread, both stop here for
            ' good. The delegate runs this same method again on the form's thread, where
            ' InvokeRequired is False, so the Else branch runs and there is no further recursion.
            ' Invoke throws if the form's handle is not yet created or the form has been disposed.
            Me.Invoke(d, New Object() {[text]})
        Else
            ' A Nothing argument leaves the box empty, because a control's Text stores Nothing as
            ' an empty string.
            Me.PLVtel.Text = [text]
        End If
    End Sub

    ' AlarmYag TextBox'unu otomatik kaydırma için
    Private Sub SetAlarmYagText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.AlarmYag.InvokeRequired Then
            Dim d As New AlarmYagTextCallback(AddressOf SetAlarmYagText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.AlarmYag.Text = [text]
        End If
    End Sub

    ' Telcek4 CheckBox'unu aktif hale getirmek için
    Private Sub SetTelcek4Enabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Telcek4.InvokeRequired Then
            Dim d As New Telcek4TextCallback(AddressOf SetTelcek4Enabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Enabled takes the String through an implicit conversion that acts like CBool. "True"
            ' and "False" are accepted in any case, and numeric text counts as False only when it
            ' is 0. Empty or other text throws InvalidCastException.
            Me.Telcek4.Enabled = [text]
        End If
    End Sub

    Private Sub SetTel4Text(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Tel4.InvokeRequired Then
            Dim d As New Tel4TextCallback(AddressOf SetTel4Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Tel4 is set separately from Telcek4. Filling the number does not enable its check
            ' box.
            Me.Tel4.Text = [text]
        End If
    End Sub

    ' Telcek3 CheckBox'unu aktif hale getirmek için
    Private Sub SetTelcek3Enabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Telcek3.InvokeRequired Then
            Dim d As New Telcek3TextCallback(AddressOf SetTelcek3Enabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same conversion as SetTelcek4Enabled: "True", "False" or numeric text. Anything else
            ' throws before Enabled changes.
            Me.Telcek3.Enabled = [text]
        End If
    End Sub

    Private Sub SetTel3Text(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Tel3.InvokeRequired Then
            Dim d As New Tel3TextCallback(AddressOf SetTel3Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Tel3 is set separately from Telcek3. Filling the number does not enable its check
            ' box.
            Me.Tel3.Text = [text]
        End If
    End Sub

    ' GPRSSifre TextBox'unu otomatik kaydırma için
    Private Sub SetGPRSSifreText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.GPRSSifre.InvokeRequired Then
            Dim d As New GPRSSifreTextCallback(AddressOf SetGPRSSifreText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The whole string replaces the current text. Nothing is appended or trimmed here.
            Me.GPRSSifre.Text = [text]
        End If
    End Sub

    ' Kullanici Adi TextBox'unu otomatik kaydırma için
    Private Sub SetKullaniciadiText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.KullaniciAdi.InvokeRequired Then
            Dim d As New KullaniciadiTextCallback(AddressOf SetKullaniciadiText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.KullaniciAdi.Text = [text]
        End If
    End Sub

    ' PDPismi TextBox'unu otomatik kaydırma için
    Private Sub SetPDPismiText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PDPIsmi.InvokeRequired Then
            Dim d As New PDPismiTextCallback(AddressOf SetPDPismiText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PDPIsmi.Text = [text]
        End If
    End Sub

    ' PCPort TextBox'unu otomatik kaydırma için
    Private Sub SetPCPortText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PCPortNo.InvokeRequired Then
            Dim d As New PCPortTextCallback(AddressOf SetPCPortText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The port is stored as text. No numeric or range check is made before it is shown.
            Me.PCPortNo.Text = [text]
        End If
    End Sub

    ' PCIP1 TextBox'unu otomatik kaydırma için
    Private Sub SetPCIP1Text(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PCIPno1.InvokeRequired Then
            Dim d As New PCIP1TextCallback(AddressOf SetPCIP1Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' PCIP1 is written as raw text with no address check, and the same holds for PCIP2.
            Me.PCIPno1.Text = [text]
        End If
    End Sub

    ' PCIP2 TextBox'unu otomatik kaydırma için
    Private Sub SetPCIP2Text(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PCIPno2.InvokeRequired Then
            Dim d As New PCIP2TextCallback(AddressOf SetPCIP2Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PCIPno2.Text = [text]
        End If
    End Sub

    ' SonTar TextBox'unu otomatik kaydırma için
    Private Sub SetSonTarText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.SonTarih.InvokeRequired Then
            Dim d As New SonTarTextCallback(AddressOf SetSonTarText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.SonTarih.Text = [text]
        End If
    End Sub

    ' PLVTar TextBox'unu otomatik kaydırma için
    Private Sub SetPLVTarText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PLVTar.InvokeRequired Then
            Dim d As New PLVTarTextCallback(AddressOf SetPLVTarText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVTar.Text = [text]
        End If
    End Sub

    ' KurTar TextBox'unu otomatik kaydırma için
    Private Sub SetKurTarText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.KurTar.InvokeRequired Then
            Dim d As New KurTarTextCallback(AddressOf SetKurTarText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.KurTar.Text = [text]
        End If
    End Sub

    ' VerTar1 TextBox'unu otomatik kaydırma için
    Private Sub SetVerTar1Text(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.VerTar1.InvokeRequired Then
            Dim d As New VerTar1TextCallback(AddressOf SetVerTar1Text)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.VerTar1.Text = [text]
        End If
    End Sub

    ' AsiriYagis TextBox'unu otomatik kaydırma için
    Private Sub SetAsiriYagisText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.AsiriYagis.InvokeRequired Then
            Dim d As New AsiriYagisTextCallback(AddressOf SetAsiriYagisText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.AsiriYagis.Text = [text]
        End If
    End Sub

    ' PilVoltaj TextBox'unu otomatik kaydırma için
    Private Sub SetPilVoltajText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PilVoltaj.InvokeRequired Then
            Dim d As New PilVoltajTextCallback(AddressOf SetPilVoltajText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PilVoltaj.Text = [text]
        End If
    End Sub

    ' PilDurumu ProgressBar'unu değerini ata
    Private Sub SetPilDurumuValue(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.PilDurumu.InvokeRequired Then
            Dim d As New PilDurumuCallback(AddressOf SetPilDurumuValue)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same range rule as the transfer bar. Text that CInt turns into a number outside
            ' PilDurumu's Minimum and Maximum throws, and the rounding happens before the range
            ' check.
            Me.PilDurumu.Value = CInt(([text]))
        End If
    End Sub

    ' Hdeger TextBox'unu otomatik kaydırma için
    Private Sub SetHdegerText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.HDeger.InvokeRequired Then
            Dim d As New HdegerTextCallback(AddressOf SetHdegerText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.HDeger.Text = [text]
        End If
    End Sub

    ' Reset Button'unu Enable/Disable Etmek için

    Private Sub SetResetEnabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Reset.InvokeRequired Then
            Dim d As New ResetEnabCallback(AddressOf SetResetEnabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' String to Boolean here is implicit, with the same accepted texts as CBool. A failed
            ' conversion leaves Reset unchanged and throws back to the caller.
            Me.Reset.Enabled = [text]
        End If
    End Sub

    ' Reset2 Button'nu Goster/Gizle

    Private Sub SetReset2Vis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Reset2.InvokeRequired Then
            Dim d As New Reset2VisCallback(AddressOf SetReset2Vis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' CBool accepts "True", "False" or numeric text, where nonzero is True. Empty or other
            ' text throws InvalidCastException on the form's thread, and Invoke passes it on to
            ' the caller.
            Me.Reset2.Visible = CBool([text])
        End If
    End Sub

    ' Label37 Labelini Goster/Gizle

    Private Sub SetLabel37Vis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Label37.InvokeRequired Then
            Dim d As New Label37VisCallback(AddressOf SetLabel37Vis)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Label37.Visible = CBool([text])
        End If
    End Sub

    ' ResSifre TextBox'unu Goster/Gizle

    Private Sub SetResSifreVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.ResSifre.InvokeRequired Then
            Dim d As New ResSifreVisCallback(AddressOf SetResSifreVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' ResSifre is shown or hidden on its own. Label37 and Reset2 each need their
            ' own call.
            Me.ResSifre.Visible = CBool([text])
        End If
    End Sub

    ' HafizaDurum Progressbar'nun değerini ata
    Private Sub SetHafizaDurumuValue(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.HafizaDurum.InvokeRequired Then
            Dim d As New HafizaDurumCallback(AddressOf SetHafizaDurumuValue)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same range rule for HafizaDurum: an out-of-range or non-numeric value throws, and
            ' the exception reaches the calling thread.
            Me.HafizaDurum.Value = CInt(([text]))
        End If
    End Sub

    ' Veri Alma Durumu Progressbar'nun değerini ata
    Private Sub SetVeriDurumuValue(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Veribar.InvokeRequired Then
            Dim d As New veriDurumCallback(AddressOf SetVeriDurumuValue)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Value must lie between the bar's Minimum and Maximum, or ProgressBar throws
            ' ArgumentOutOfRangeException. Through Invoke, that exception is raised again on the
            ' calling thread. CInt rounds half to even, so "12.5" gives 12 and "13.5" gives 14.
            ' Text that is not a number throws InvalidCastException.
            Me.Veribar.Value = CInt(([text]))
        End If
    End Sub

    ' Veri Alma Durumu Progressbar'nun maximun degerini ata
    Private Sub SetVeriMax(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Veribar.InvokeRequired Then
            ' Same control as SetVeriDurumuValue. Both calls queue on the form's thread in the
            ' order they are made, so Maximum set first is in place before any later Value.
            Dim d As New veriMaxCallback(AddressOf SetVeriMax)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Call this before SetVeriDurumuValue when a new transfer starts, so the values that
            ' follow fit the range. Lowering Maximum below the current Value pulls Value down to
            ' the new Maximum. A negative Maximum throws ArgumentOutOfRangeException.
            Me.Veribar.Maximum = CInt(([text]))
        End If
    End Sub

    ' VeriAlimEnab TextBoxunu Enable/Disable Etmek için
    Private Sub SetVeriOkuEnabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.VeriOku.InvokeRequired Then
            Dim d As New VeriOkuEnabCallback(AddressOf SetVeriOkuEnabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same CBool rule. A bad string leaves VeriOku in its current Enabled state.
            Me.VeriOku.Enabled = CBool([text])
        End If
    End Sub


    ' Aktardurdur Button'unu Goster/Gizle

    Private Sub SetAktarDurdurVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.AktarDurdur.InvokeRequired Then
            Dim d As New AktarDurdurVisCallback(AddressOf SetAktarDurdurVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' CBool of an empty string throws, so callers must always pass "True" or "False" (or a
            ' number).
            Me.AktarDurdur.Visible = CBool([text])
        End If
    End Sub

    ' Bilgi Yukle'nun durumunu Enable/Disable Et
    Private Sub SetBilgiYukleEnabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.BilgiYukle.InvokeRequired Then
            Dim d As New BilgiYukleEnabCallback(AddressOf SetBilgiYukleEnabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same rule: text CBool cannot read throws, and BilgiYukle keeps its current state.
            Me.BilgiYukle.Enabled = CBool([text])
        End If
    End Sub

    ' Yukle'nun Durumunu Enable/Disable Et
    Private Sub SetYukleEnabled(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Yukle.InvokeRequired Then
            Dim d As New YukleEnabCallback(AddressOf SetYukleEnabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Yukle is also the target of SetYukleVis. Enabled and Visible are set apart, so a
            ' hidden Yukle stays hidden whatever this sets.
            Me.Yukle.Enabled = CBool([text])
        End If
    End Sub

    ' Yukle'nun Durumunu Goster/Gizle
    Private Sub SetYukleVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Yukle.InvokeRequired Then
            Dim d As New YukleVisCallback(AddressOf SetYukleVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Hiding Yukle does not change its Enabled value. Showing it again brings back
            ' whatever SetYukleEnabled last set.
            Me.Yukle.Visible = CBool([text])
        End If
    End Sub

    ' Sifrelbl Labelinin Durumunu Goster/Gizle
    Private Sub SetSifrelblVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Sifrelbl.InvokeRequired Then
            Dim d As New SifrelblVisCallback(AddressOf SetSifrelblVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Sifrelbl and Sifre are shown and hidden by separate calls. Each must be called for
            ' the label and its box to match.
            Me.Sifrelbl.Visible = CBool([text])
        End If
    End Sub

    ' Sifre TextBox'unun Goster/Gizle
    Private Sub SetSifreVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Sifre.InvokeRequired Then
            Dim d As New SifreVisCallback(AddressOf SetSifreVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Needs a CBool-readable string. Any other text throws before Visible changes.
            Me.Sifre.Visible = CBool([text])
        End If
    End Sub

    ' ToplamMiktar TextBox'unu otomatik kaydırma için
    Private Sub SetToplamMiktarText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.ToplamMiktar.InvokeRequired Then
            Dim d As New ToplamMiktarTextCallback(AddressOf SetToplamMiktarText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The value is shown as given. No number formatting or unit is added here.
            Me.ToplamMiktar.Text = [text]
        End If
    End Sub


    ' Damla TextBox'unu otomatik kaydırma için
    Private Sub SetDamlaText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.DamlaSay.InvokeRequired Then
            Dim d As New DamlaSayTextCallback(AddressOf SetDamlaText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' DamlaSay shows the text exactly as passed, without any numeric check.
            Me.DamlaSay.Text = [text]
        End If
    End Sub


    ' Istasyonismi TextBox'unu otomatik kaydırma için
    Private Sub SetIstIsimText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.IstIsim.InvokeRequired Then
            Dim d As New IstIsimTextCallback(AddressOf SetIstIsimText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.IstIsim.Text = [text]
        End If
    End Sub

    ' Bolge TextBox'unu otomatik kaydırma için
    Private Sub SetBolgeText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Bolge.InvokeRequired Then
            Dim d As New BolgeTextCallback(AddressOf SetBolgeText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Bolge.Text = [text]
        End If
    End Sub

    ' Istasyon TextBox'unu otomatik kaydırma için
    Private Sub SetIstasyonText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Istasyom.InvokeRequired Then
            Dim d As New IstasyonTextCallback(AddressOf SetIstasyonText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Istasyom.Text = [text]
        End If
    End Sub

    ' Havza TextBox'unu otomatik kaydırma için
    Private Sub SetHavzaText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Havza.InvokeRequired Then
            Dim d As New HavzaTextCallback(AddressOf SetHavzaText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Havza.Text = [text]
        End If
    End Sub

    ' Istasyon TextBox'undan kurtulmak için
    Private Sub SetIstasyomRead(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Istasyom.InvokeRequired Then
            Dim d As New IstasyomReadCallback(AddressOf SetIstasyomRead)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' ReadOnly stops the user editing Istasyom, while SetIstasyonText can still write to
            ' it from code.
            Me.Istasyom.ReadOnly = CBool([text])

        End If
    End Sub

    ' Havza TextBox'undan kurtulmak için
    Private Sub SetHavzaRead(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Havza.InvokeRequired Then
            Dim d As New HavzaReadCallback(AddressOf SetHavzaRead)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Same as for Istasyom. ReadOnly blocks typing only, and SetHavzaText still writes
            ' through it.
            Me.Havza.ReadOnly = CBool([text])

        End If
    End Sub

    ' Bolge TextBox'undan kurtulmak için
    Private Sub SetBolgeRead(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Bolge.InvokeRequired Then
            Dim d As New BolgeReadCallback(AddressOf SetBolgeRead)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' ReadOnly True keeps Bolge unchanged by the user, while SetBolgeText can still fill
            ' it.
            Me.Bolge.ReadOnly = CBool([text])

        End If
    End Sub

    'TxtDosyaAdi'nin gizle/goster

    Private Sub SetTxtDosyaAdi1Vis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.TxtDosyaAdi.InvokeRequired Then
            Dim d As New TxtDosyaAdi1TextCallback(AddressOf SetTxtDosyaAdi1Vis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' TxtDosyaAdi is also written by SetTxtDosyaAdiText. Text set while the box is hidden
            ' is kept and shows when it is made visible.
            Me.TxtDosyaAdi.Visible = CBool([text])

        End If
    End Sub

    'TxtDosyaAdi'ni otomatik kay

    Private Sub SetTxtDosyaAdiText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.TxtDosyaAdi.InvokeRequired Then
            Dim d As New TxtDosyaAdiTextCallback(AddressOf SetTxtDosyaAdiText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.TxtDosyaAdi.Text = [text]

        End If
    End Sub

    ' Mesaj TextBox'unu otomatik kaydırma için
    Private Sub SetMesajText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Mesaj.InvokeRequired Then
            Dim d As New MesajTextCallback(AddressOf SetMesajText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Mesaj.Text = [text]

        End If
    End Sub


    ' Mesaj Labelinin Durumunu Goster/Gizle
    Private Sub SetMesaj1Vis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Mesaj.InvokeRequired Then
            Dim d As New Mesaj1TextCallback(AddressOf SetMesaj1Vis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Mesaj is shared with SetMesajText. Hiding it keeps its text, which returns when it
            ' is shown again.
            Me.Mesaj.Visible = CBool([text])

        End If
    End Sub


    ' SeriNo TextBox'unu otomatik kaydırma için
    Private Sub SetSeriNoText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.SeriNo.InvokeRequired Then
            Dim d As New SeriNoTextCallback(AddressOf SetSeriNoText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Replaces the serial number text. A Nothing argument clears the box.
            Me.SeriNo.Text = [text]

        End If
    End Sub

    ' Blok TextBox'unu otomatik kaydırma için
    Private Sub SetBlokText(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Blok.InvokeRequired Then
            Dim d As New BlokTextCallback(AddressOf SetBlokText)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Replaces Blok's text even while Blok is hidden.
            Me.Blok.Text = [text]

        End If
    End Sub

    ' Blok TextBox'unun Gizle/Goster
    Private Sub SetBlokVis(ByVal [text] As String)
        ' "kâr Me.InvokeRequired" özellik değeri iş parçacığının oluşturulduğu iş parçacığı değil
        ' denetim için çağıran iş parçacığı aracılığıyla üzerinde bir denetim olup olmadığını konusunda bir bekçidir.
        If Me.Blok.InvokeRequired Then
            Dim d As New BlokVisCallback(AddressOf SetBlokVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Blok also takes its text from SetBlokText. Visibility and text are set apart, so the
            ' order of the two calls does not matter.
            Me.Blok.Visible = CBool([text])

        End If
    End Sub

#End Region
#End Region

End Class
