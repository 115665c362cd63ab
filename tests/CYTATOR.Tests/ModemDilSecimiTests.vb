''' <summary>
''' The tests check three things: that the Modem choice on the firm-selection screen opens the Modem
''' screen and comes back, that DilSecimi takes its texts from the kaynak070 file by position, and
''' that DilSecimi cannot be built without that file. The navigation test passes its Acilinca
''' handlers before the click that leads to the screens. The handlers record what the screens hold,
''' and the assertions run only after the click returns.
''' </summary>
Public Class ModemDilSecimiTests

    Private ReadOnly dosya As String = Path.Combine(ProgramKlasoru, "kaynak070")

    <Fact>
    Public Sub Secimden_Modem_ekrani_acilir_ve_secime_doner()
        Dim f = MyProject.Forms.Form1
        f.Show()
        Dim basliklar As String() = Nothing
        Dim dugmeler As Integer
        Dim secimAcik = False
        Acilinca(Of SelectFirma)(
            Sub(s)
                Acilinca(Of Modem)(
                    Sub(m)
                        Dim grid = m.Controls.OfType(Of DataGridView)().Single()
                        basliklar = grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText).ToArray()
                        ' Only buttons placed directly on the form or directly inside one of its
                        ' panels are counted; deeper nesting is not, so the expected 6 depends on
                        ' this layout.
                        dugmeler = m.Controls.OfType(Of Panel)().Sum(Function(p) p.Controls.OfType(Of Button)().Count()) + m.Controls.OfType(Of Button)().Count()
                    End Sub)
                s.Liste.SelectedItem = "Modem"
                s.Tamam.PerformClick()
                secimAcik = s.Visible
            End Sub)
        f.Main_Btn1.PerformClick()
        Assert.Equal({"k4451", "k4471", "k4501", "k2818", "k2794", "k2747", "k4551", "k4585", "k4623", "k4647"}, basliklar)
        Assert.Equal(6, dugmeler)
        Assert.True(secimAcik)
    End Sub

    <Fact>
    Public Sub DilSecimi_metinleri_dosyadaki_sirayla_okur()
        ' The texts are the kaynak629 elements under kaynak628/tr, kept in document order, so the
        ' indexes below are zero-based positions in that list.
        Dim metinler = XElement.Load(dosya).Element("kaynak628").Element("tr").Elements("kaynak629").Select(Function(x) x.Value).ToArray()
        Dim d As New DilSecimi()
        Assert.Equal(metinler(14), d.Msg1)
        Assert.Equal(metinler(116), d.Yazi70)
        Assert.Equal(metinler(38), d.TabloText1)
        Assert.Equal(metinler(137), d.Yazi97)
        ' This guards against the equalities above passing only because both sides are empty.
        Assert.NotEmpty(d.Msg1)
    End Sub

    <Fact>
    Public Sub DilSecimi_dosya_yoksa_kurulamaz()
        ' Renaming the file makes the constructor miss it. Finally renames it back even when the
        ' assertion fails, so the other tests that read dosya still find it.
        File.Move(dosya, dosya & ".yok")
        Try
            Assert.ThrowsAny(Of Exception)(Function() New DilSecimi())
        Finally
            File.Move(dosya & ".yok", dosya)
        End Try
    End Sub
End Class
