''' <summary>
''' Checks the start form's title, language list and button captions, that choosing a language
''' relabels the buttons and is saved to Dil.xml, and which window each button opens while the form
''' hides. Each test opens the form through Ac. Where a button opens a window, the test registers
''' its catch of that window before clicking. Dispose writes back the Dil.xml text read when the
''' instance was built, so a language saved by one test does not reach the next.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly dilDosyasi As String = Path.Combine(ProgramKlasoru, "XML", "Dil.xml")
    ''' <summary>
    ''' Read at construction; xUnit builds a new instance per test, so this is the file as it stood
    ''' just before that test.
    ''' </summary>
    Private ReadOnly ilkHali As String = File.ReadAllText(dilDosyasi)

    Public Sub Dispose() Implements IDisposable.Dispose
        File.WriteAllText(dilDosyasi, ilkHali)
    End Sub

    Private Function Ac() As Form1
        Dim f = MyProject.Forms.Form1
        f.Show()
        Bekle(200)
        Return f
    End Function

    <Fact>
    Public Sub Acilista_diller_ve_kayitli_dilde_basliklar()
        Dim f = Ac()
        Assert.Equal("Plan & Project 2013", f.Text)
        Assert.Equal({"TURKISH", "ENGLISH", "ITALIAN", "FRENCH"}, f.Lang.Items.Cast(Of String)().ToArray())
        Assert.Equal({"Firma", "Proje", "Hakkında", "Şifreli Giriş"}, {f.Main_Btn1.Text, f.Main_Btn2.Text, f.Main_Btn3.Text, f.Main_Btn4.Text})
        f.Close()
    End Sub

    <Fact>
    Public Sub Dil_secimi_basliklari_degistirir_ve_saklanir()
        Dim f = Ac()
        f.Lang.SelectedIndex = 1
        Assert.Equal("Company", f.Main_Btn1.Text)
        Assert.Equal("Password Entry", f.Main_Btn4.Text)
        Assert.Equal("ENGLISH", XElement.Load(dilDosyasi).Element("Dil").Element("Lang").Value)
        f.Close()
        ' The new form must show English captions, read back from the saved file.
        Dim yeni = Ac()
        Assert.Equal("Project", yeni.Main_Btn2.Text)
        yeni.Close()
    End Sub

    <Theory>
    <InlineData(1, "FIRMA")>
    <InlineData(2, "PROJE")>
    Public Sub Firma_ve_proje_secim_penceresini_acar(ByVal dugme As Integer, ByVal secim As String)
        Dim f = Ac()
        Dim acildi = False
        ' Registered before the click, since a window opened with ShowDialog holds PerformClick
        ' until it closes; Modal is True only for such a window.
        Acilinca(Of SelectFirma)(Sub(s) acildi = s.Modal)
        If dugme = 1 Then f.Main_Btn1.PerformClick() Else f.Main_Btn2.PerformClick()
        Assert.True(acildi)
        Assert.Equal(secim, f.SecimYap)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Bilgi_dugmesi_bilgi_penceresini_acar()
        Dim f = Ac()
        Dim metin As String = Nothing
        Acilinca(Of DebugForm)(Sub(d) metin = d.Bilgi.Text)
        f.Main_Btn3.PerformClick()
        Assert.Contains("CYTATOR", metin)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Sifre_dugmesi_sifre_penceresini_acar()
        Dim f = Ac()
        Dim maskeli = False
        Acilinca(Of PasswordForm)(Sub(p) maskeli = p.Sifre.UseSystemPasswordChar)
        f.Main_Btn4.PerformClick()
        Assert.True(maskeli)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub Sure_denetimi_reddeder()
        ' ThrowsAny passes for any exception type, so only the refusal itself is checked.
        Assert.ThrowsAny(Of Exception)(Sub() AppCore.ExpiryGuard.CheckExpiry())
    End Sub
End Class
