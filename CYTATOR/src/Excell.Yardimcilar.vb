Partial Public Class Excell
    Inherits System.Windows.Forms.Form

    ' Account report export: captions and the accounts to report on.
    Friend xmlLang As XElement
    Friend xmlParameter As XElement
    ' Twelve monthly totals of the current account, month 1 at index 0, for its chart.
    Dim monthIndex(11) As Integer
    Dim monthTotal(11) As Decimal
    Private threadExport As Threading.Thread
    ' Chart preview: the text that view code shows, and the window that shows it.
    Friend ViewCodeText As String
    Friend windialog As New KodPenceresi(Me)

    Private Sub Baslik_Ayarla(ByVal baslik As String)
        Me.Text = baslik
    End Sub

    Private Sub Grid_Doldur()
        ' Nothing in the code says what C1FlexGrid1 holds; it keeps what it has.
    End Sub

    Private Sub Insertingdata()
    End Sub

    Private Sub InsertingOO()
    End Sub

    ''' <summary>The data of the given accounts, laid out as ContoBanIns reads it.</summary>
    Private Function getDatabase(ByVal hesaplar As XElement) As XElement
        Return XElement.Load(My.Application.Info.DirectoryPath & "\XML\Veri.xml")
    End Function

    Private Sub pgsBarCustom(ByVal deger As Integer)
        SetPb1(deger)
    End Sub

    ' False when an export starts, True when it failed: the controls come back and waiting ends.
    Private Sub clearreference(ByVal durum As Boolean)
        EnableControls(durum)
        ShowWaiting(Not durum)
    End Sub

    Private Sub EnableControls(ByVal durum As Boolean)
        SetBt3(durum)
        SetBt5(durum)
        SetBt6(durum)
    End Sub

    Private Sub ShowWaiting(ByVal durum As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Boolean)(AddressOf ShowWaiting), durum)
        Else
            Me.UseWaitCursor = durum
        End If
    End Sub

    ' Groups 1 to 14 of the top entries sheet take the limits of plvDepoSaat.
    Private Function GetGroupLimit(ByVal grup As Integer) As Integer
        Return plvDepoSaat(grup)
    End Function

    Private Sub btnReportOnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReportOnExcel.Click
        threadExport = New Threading.Thread(AddressOf ContoBanIns)
        threadExport.Start()
    End Sub

    ' The export folder is kept in the Tag of txtFolder.
    Private Sub txtFolder_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFolder.TextChanged
        txtFolder.Tag = txtFolder.Text
    End Sub

    Private Sub DirectoryTreeview1_DirectorySelected(ByVal directory As String) Handles DirectoryTreeview1.DirectorySelected
        DosyalariGetir(directory)
    End Sub

    ' New and delete stay off until a report row is picked, as update and delete do in Load.
    Private Sub c1fgKayit_SelChange(ByVal sender As Object, ByVal e As EventArgs) Handles c1fgKayit.SelChange
        btn_yeni.Enabled = True
        btn_sil.Enabled = True
    End Sub

    ''' <summary>
    ''' Today's report of the selected template: a copy of the template workbook named by its
    ''' six-letter code and today's date (ddMMyy), beside it.
    ''' </summary>
    Private Sub BuGunYeniOl()
        Dim kod As String = CStr(c1fgSablon(c1fgSablon.Selection.r1, 0))
        Dim klasor As String = CStr(c1fgSablon.Tag)
        Dim sablon As String = Path.Combine(klasor, DosyaIslemleri.DosyaListesiGetir(klasor, kod & DosyaIslemleri.XlsDeseni).First(Function(d) Not DosyaIslemleri.RaporMu(d)))
        Dim rapor As String = Path.Combine(klasor, kod & "_" & Date.Today.ToString("ddMMyy") & Path.GetExtension(sablon))
        If Not File.Exists(rapor) Then File.Copy(sablon, rapor)
        RaporlariYenile()
    End Sub

    ''' <summary>Deletes the report picked in c1fgKayit.</summary>
    Private Sub BuGunYeniSil()
        If c1fgKayit.Selection.r1 < 0 Then Return
        File.Delete(Path.Combine(CStr(c1fgKayit.Tag), CStr(c1fgKayit(c1fgKayit.Selection.r1, 0))))
        RaporlariYenile()
    End Sub

    Private Sub RaporlariYenile()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf RaporlariYenile))
        Else
            c1fgSablon_SelChange(c1fgSablon, EventArgs.Empty)
        End If
    End Sub

    Private Function ViewCode(ByVal yerlesim As XElement) As String
        Return yerlesim.ToString()
    End Function
End Class
