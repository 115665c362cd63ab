' Lets code running on any thread change one property of one control on this form, through a
' family of small setters that all follow one pattern. Each setter checks its target control's
' InvokeRequired. When the caller is off the UI thread, the setter wraps a method in a
' one-argument callback and calls the form's Invoke, which runs that method on the UI thread and
' waits for it to return. Most setters wrap themselves, so the second pass finds InvokeRequired
' false and makes the assignment; the VeriOku and AktarDurdur setters hand off to separate methods
' instead. Every setter takes a String, which VB converts implicitly when the target property is
' Checked, Enabled, Visible or ReadOnly.
Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Template for the setters below: a call from a worker thread is routed through Invoke and
    ''' lands here again on the UI thread, where only the Else branch runs, so callers need not know
    ''' which thread they are on.
    ''' </summary>
    Private Sub PcIP1CekCheckedSetter(ByVal [text] As String)
        ' InvokeRequired is false when no window handle exists yet for the control or its parents,
        ' so a call made before the form is shown assigns directly, from whatever thread made it.
        If Me.PCipcek1.InvokeRequired Then
            Dim d As New PCIP1CekCallback(AddressOf PcIP1CekCheckedSetter)
            ' Invoke is synchronous. The caller waits until the UI thread has set the value, and
            ' any exception raised there, such as a failed conversion, is rethrown to the caller.
            ' The argument travels boxed in the Object array.
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Checked is Boolean, so the String is converted implicitly. "True" or "False" work,
            ' as does a numeric string, where zero gives False and any other number True; other
            ' text throws InvalidCastException.
            Me.PCipcek1.Checked = [text]
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the setter above, for Pcipcek2; each control has its own callback type even
    ''' where the signatures match.
    ''' </summary>
    Private Sub PcIP2CekCheckedSetter(ByVal [text] As String)
        If Me.Pcipcek2.InvokeRequired Then
            Dim d As New PCIP2CekCallback(AddressOf PcIP2CekCheckedSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Pcipcek2.Checked = [text]
        End If
    End Sub
    Private Sub Tel3CekCheckedSetter(ByVal [text] As String)
        If Me.Telcek3.InvokeRequired Then
            Dim d As New Tel3CekCallback(AddressOf Tel3CekCheckedSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Telcek3.Checked = [text]
        End If
    End Sub
    Private Sub Tel4CekCheckedSetter(ByVal [text] As String)
        If Me.Telcek4.InvokeRequired Then
            Dim d As New Tel4CekCallback(AddressOf Tel4CekCheckedSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Telcek4.Checked = [text]
        End If
    End Sub
    Private Sub VeriOkuEnabledSetter(ByVal [text] As String)
        If Me.VeriOku.InvokeRequired Then
            ' Worker-thread callers reach only SetVeriOkuEnabled, while UI-thread callers reach
            ' only the Else branch below. Any change to how VeriOku is enabled must therefore be
            ' kept in step in both places.
            Dim d As New VeriOkuEnabCallback(AddressOf SetVeriOkuEnabled)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Enabled is Boolean, so the same String-to-Boolean conversion rules as the Checked
            ' setters apply.
            Me.VeriOku.Enabled = [text]
        End If
    End Sub
    Private Sub AktarDurdurVisibleSetter(ByVal [text] As String)
        If Me.AktarDurdur.InvokeRequired Then
            ' As with VeriOku, the marshalled call goes to SetAktarDurdurVis, not back into
            ' this method.
            Dim d As New AktarDurdurVisCallback(AddressOf SetAktarDurdurVis)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.AktarDurdur.Visible = [text]
        End If
    End Sub
    ''' <summary>
    ''' A ReadOnly setter like this one only stops the user typing into DurumZaman;
    ''' DurumZamtextSetter below can still write into it.
    ''' </summary>
    Private Sub DurumZamReadonlySetter(ByVal [text] As String)
        If Me.DurumZaman.InvokeRequired Then
            Dim d As New DurumZamReadCallback(AddressOf DurumZamReadonlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.DurumZaman.ReadOnly = [text]
        End If

    End Sub
    ''' <summary>
    ''' Text setters need no conversion, since the parameter is already the String that Text
    ''' expects.
    ''' </summary>
    Private Sub DurumZamtextSetter(ByVal [text] As String)
        If Me.DurumZaman.InvokeRequired Then
            Dim d As New DurumZamTextCallback(AddressOf DurumZamtextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Assigning Nothing leaves the box empty rather than failing.
            Me.DurumZaman.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' Each call changes one control. Updating several controls from a worker thread therefore
    ''' costs one blocking Invoke per control, and the form may repaint between them.
    ''' </summary>
    Private Sub GsmCekCheckedSetter(ByVal [text] As String)
        If Me.GSMCek.InvokeRequired Then
            Dim d As New GsmCekCallback(AddressOf GsmCekCheckedSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GSMCek.Checked = [text]
        End If
    End Sub
    Private Sub GprsCekCheckedSetter(ByVal [text] As String)
        If Me.GPRSCek.InvokeRequired Then
            Dim d As New GprsCekCallback(AddressOf GprsCekCheckedSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GPRSCek.Checked = [text]
        End If
    End Sub

    Private Sub GPRSmesajTextSetter(ByVal [text] As String)
        If Me.GPRSMesaj.InvokeRequired Then
            Dim d As New GPRSmesajTextCallback(AddressOf GPRSmesajTextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The message text is written whole, replacing what was there, so callers that want to
            ' append must build the full string first.
            Me.GPRSMesaj.Text = [text]
        End If
    End Sub
    Private Sub ToplamDamlaSetter(ByVal [text] As String)
        If Me.ToplamDamla.InvokeRequired Then
            Dim d As New ToplamDamlaCallback(AddressOf ToplamDamlaSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The total is shown exactly as passed; any number formatting has to be done by the
            ' caller.
            Me.ToplamDamla.Text = [text]
        End If
    End Sub

    Private Sub BirimTextSetter(ByVal [text] As String)
        If Me.Birim.InvokeRequired Then
            Dim d As New BirimTextCallback(AddressOf BirimTextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Birim.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' Writes the value as given into Sifre; any masking of the characters depends on the control's
    ''' own settings.
    ''' </summary>
    Private Sub SifreTextSetter(ByVal [text] As String)
        If Me.Sifre.InvokeRequired Then
            Dim d As New SifreTextCallback(AddressOf SifreTextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Sifre.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' The ReadOnly setters here, from SeriNo through AlarmYag, share one shape. Calling one with
    ''' "True" locks the field against typing and "False" unlocks it, under the same conversion
    ''' rules.
    ''' </summary>
    Private Sub SeriNoReadonlySetter(ByVal [text] As String)
        If Me.SeriNo.InvokeRequired Then
            Dim d As New SeriNoReadCallback(AddressOf SeriNoReadonlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.SeriNo.ReadOnly = [text]
        End If
    End Sub
    Private Sub IstIsimReadonlySetter(ByVal [text] As String)
        If Me.IstIsim.InvokeRequired Then
            Dim d As New IstIsimReadCallback(AddressOf IstIsimReadonlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.IstIsim.ReadOnly = [text]
        End If
    End Sub
    Private Sub GSMIPNoReadonlySetter(ByVal [text] As String)
        If Me.GSMipno.InvokeRequired Then
            Dim d As New GSMIPNoReadCallback(AddressOf GSMIPNoReadonlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GSMipno.ReadOnly = [text]
        End If
    End Sub
    Private Sub GSMPortReadonlySetter(ByVal [text] As String)
        If Me.GSMPort.InvokeRequired Then
            Dim d As New GSMPortReadCallback(AddressOf GSMPortReadonlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GSMPort.ReadOnly = [text]
        End If
    End Sub
    Private Sub PLVPuk1ReadOnlySetter(ByVal [text] As String)
        If Me.PLVPuk1.InvokeRequired Then
            Dim d As New PLVPuk1ReadCallback(AddressOf PLVPuk1ReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVPuk1.ReadOnly = [text]
        End If
    End Sub
    ''' <summary>
    ''' PLVPin1 has both this ReadOnly setter and PLVPin1Settext further down, so code can fill the
    ''' field while the user cannot edit it.
    ''' </summary>
    Private Sub PLVPin1ReadOnlySetter(ByVal [text] As String)
        If Me.PLVPin1.InvokeRequired Then
            Dim d As New PLVPin1ReadCallback(AddressOf PLVPin1ReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVPin1.ReadOnly = [text]
        End If
    End Sub
    Private Sub PLVTelReadOnlySetter(ByVal [text] As String)
        If Me.PLVTel.InvokeRequired Then
            Dim d As New PLVtelReadCallback(AddressOf PLVTelReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVTel.ReadOnly = [text]
        End If
    End Sub
    Private Sub AlarmYagReadOnlySetter(ByVal [text] As String)
        If Me.AlarmYag.InvokeRequired Then
            Dim d As New AlarmYagReadCallback(AddressOf AlarmYagReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.AlarmYag.ReadOnly = [text]
        End If
    End Sub
    ''' <summary>
    ''' This sets Enabled on the Telcek4 check box, not ReadOnly; the Tel4 field's ReadOnly is set
    ''' by Tel4ReadOnly1Setter below.
    ''' </summary>
    Private Sub Telcek4EnabledSetter(ByVal [text] As String)
        If Me.Telcek4.InvokeRequired Then
            ' Tel4ReadCallback is reused for both the Telcek4 Enabled setter and the Tel4 ReadOnly
            ' setter below. This works because both methods take one String.
            Dim d As New Tel4ReadCallback(AddressOf Telcek4EnabledSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Telcek4.Enabled = [text]
        End If
    End Sub
    Private Sub Tel4ReadOnly1Setter(ByVal [text] As String)
        If Me.Tel4.InvokeRequired Then
            ' Unlike the Telcek4 setter above, this one checks InvokeRequired on Tel4 itself, but
            ' both controls belong to this form and so share its UI thread.
            Dim d As New Tel4ReadCallback(AddressOf Tel4ReadOnly1Setter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Tel4.ReadOnly = [text]
        End If
    End Sub
    ''' <summary>
    ''' Like Telcek4EnabledSetter, this sets Enabled on the Telcek3 check box; the Tel3 field's
    ''' ReadOnly is set by Tel3ReadonlySetter1.
    ''' </summary>
    Private Sub Telcek3EnabledSetter(ByVal [text] As String)
        If Me.Telcek3.InvokeRequired Then
            Dim d As New Tel3ReadCallback(AddressOf Telcek3EnabledSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Telcek3.Enabled = [text]
        End If
    End Sub
    ''' <summary>
    ''' Shares Tel3ReadCallback with Telcek3EnabledSetter; both take one String.
    ''' </summary>
    Private Sub Tel3ReadonlySetter1(ByVal [text] As String)
        If Me.Tel3.InvokeRequired Then
            Dim d As New Tel3ReadCallback(AddressOf Tel3ReadonlySetter1)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Tel3.ReadOnly = [text]
        End If
    End Sub
    ''' <summary>
    ''' GPRSSifre, KullaniciAdi, PDPIsmi, PCPortno, PCIPno1 and PCIPno2 each get only a ReadOnly
    ''' setter here, and their text is not written from this file.
    ''' </summary>
    Private Sub GPRSSifreReadOnlySetter(ByVal [text] As String)
        If Me.GPRSSifre.InvokeRequired Then
            Dim d As New GPRSSifreReadCallback(AddressOf GPRSSifreReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GPRSSifre.ReadOnly = [text]
        End If
    End Sub
    Private Sub KullaniciAdiReadOnlySetter(ByVal [text] As String)
        If Me.KullaniciAdi.InvokeRequired Then
            Dim d As New KullaniciAdiReadCallback(AddressOf KullaniciAdiReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.KullaniciAdi.ReadOnly = [text]
        End If
    End Sub
    Private Sub PDPIsmiReadOnlySetter(ByVal [text] As String)
        If Me.PDPIsmi.InvokeRequired Then
            Dim d As New PDPIsmiReadCallback(AddressOf PDPIsmiReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PDPIsmi.ReadOnly = [text]
        End If
    End Sub
    Private Sub PCPortNoReadOnlySetter(ByVal [text] As String)
        If Me.PCPortno.InvokeRequired Then
            Dim d As New PCPortNoReadCallback(AddressOf PCPortNoReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The port box is locked or unlocked as given; the value inside is not checked or
            ' changed.
            Me.PCPortno.ReadOnly = [text]
        End If
    End Sub
    Private Sub PCIPno1ReadOnlySetter(ByVal [text] As String)
        If Me.PCIPno1.InvokeRequired Then
            Dim d As New PCIPno1ReadCallback(AddressOf PCIPno1ReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PCIPno1.ReadOnly = [text]
        End If
    End Sub
    Private Sub PCIPno2ReadOnlySetter(ByVal [text] As String)
        If Me.PCIPno2.InvokeRequired Then
            Dim d As New PCIPno2ReadCallback(AddressOf PCIPno2ReadOnlySetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PCIPno2.ReadOnly = [text]
        End If
    End Sub
    ''' <summary>
    ''' Disabling Sifregir greys it out and stops clicks, unlike the ReadOnly setters, which still
    ''' allow focus and selection.
    ''' </summary>
    Private Sub SifregirEnabledSetter(ByVal [text] As String)
        If Me.Sifregir.InvokeRequired Then
            Dim d As New SifregirEnabCallback(AddressOf SifregirEnabledSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Sifregir.Enabled = [text]
        End If
    End Sub
    ''' <summary>
    ''' The Sifreyukle, YeniSifre, Label29, EskiSifre and Label28 visibility setters are
    ''' independent. Showing or hiding these together takes one call per control, each a separate
    ''' blocking Invoke from a worker thread.
    ''' </summary>
    Private Sub SifreyukleVisibleSetter(ByVal [text] As String)
        If Me.Sifreyukle.InvokeRequired Then
            Dim d As New SifreyukleVisCallback(AddressOf SifreyukleVisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Sifreyukle.Visible = [text]
        End If
    End Sub
    Private Sub YeniSifreVisibleSetter(ByVal [text] As String)
        If Me.YeniSifre.InvokeRequired Then
            Dim d As New YeniSifreVisCallback(AddressOf YeniSifreVisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.YeniSifre.Visible = [text]
        End If
    End Sub
    Private Sub Label29VisibleSetter(ByVal [text] As String)
        If Me.Label29.InvokeRequired Then
            Dim d As New Label29VisCallback(AddressOf Label29VisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' Hiding a label also hides it from layout; nothing here moves the other controls.
            Me.Label29.Visible = [text]
        End If
    End Sub
    Private Sub EskiSifreVisibleSetter(ByVal [text] As String)
        If Me.EskiSifre.InvokeRequired Then
            Dim d As New EskiSifreVisCallback(AddressOf EskiSifreVisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.EskiSifre.Visible = [text]
        End If
    End Sub
    Private Sub Label28VisibleSetter(ByVal [text] As String)
        If Me.Label28.InvokeRequired Then
            Dim d As New Label28VisCallback(AddressOf Label28VisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.Label28.Visible = [text]
        End If
    End Sub
    ''' <summary>
    ''' TelAlrmYukle is shown or hidden, while TelYukle below is enabled or disabled, so the two
    ''' buttons are controlled through different properties.
    ''' </summary>
    Private Sub TelAlrmYukleVisibleSetter(ByVal [text] As String)
        If Me.TelAlrmYukle.InvokeRequired Then
            Dim d As New TelAlrmYukleVisCallback(AddressOf TelAlrmYukleVisibleSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.TelAlrmYukle.Visible = [text]
        End If
    End Sub
    Private Sub TelYukleEnabledSetter(ByVal [text] As String)
        If Me.TelYukle.InvokeRequired Then
            Dim d As New TelYukleEnabCallback(AddressOf TelYukleEnabledSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' A disabled TelYukle stays visible but raises no Click events until it is enabled
            ' again.
            Me.TelYukle.Enabled = [text]
        End If
    End Sub

    ''' <summary>
    ''' GSMipno and GSMPort each have a Text and a ReadOnly setter. The Text setters write
    ''' whatever string arrives, without checking the address or port format.
    ''' </summary>
    Private Sub GSMipTextSetter(ByVal [text] As String)
        ' The Invoke here re-enters GSMipTextSetter, so the UI-thread pass writes the text
        ' directly.
        If Me.GSMipno.InvokeRequired Then
            Dim d As New GSMipTextCallback(AddressOf GSMipTextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.GSMipno.Text = [text]
        End If
    End Sub
    Private Sub GSMPortTextSetter(ByVal [text] As String)
        If Me.GSMPort.InvokeRequired Then
            Dim d As New GSMPortTextCallback(AddressOf GSMPortTextSetter)
            Me.Invoke(d, New Object() {[text]})
        Else
            ' The port arrives as text, so a numeric port must be turned into a String by the
            ' caller before this call.
            Me.GSMPort.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' The PLVPuk1 Text and ReadOnly setters are independent, so a value can be written here while
    ''' the field is read-only. ReadOnly only blocks user edits, not code.
    ''' </summary>
    Private Sub PLVPuk1Settext(ByVal [text] As String)
        If Me.PLVPuk1.InvokeRequired Then
            Dim d As New PLVPuk1TextCallback(AddressOf PLVPuk1Settext)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVPuk1.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' Mirrors PLVPuk1Settext; the value is written even if PLVPin1ReadOnlySetter has made the box
    ''' read-only.
    ''' </summary>
    Private Sub PLVPin1Settext(ByVal [text] As String)
        If Me.PLVPin1.InvokeRequired Then
            Dim d As New PLVPin1TextCallback(AddressOf PLVPin1Settext)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.PLVPin1.Text = [text]
        End If
    End Sub

End Class
