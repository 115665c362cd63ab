' Lets the user choose Excel templates and shows the files that belong to the chosen one. Picking
' a single file or a whole folder fills c1fgSablon with template names and stores the source
' folder in the grid's Tag. Changing the selection in c1fgSablon reads that folder again and lists
' matching files in c1fgKayit, matched on their first six characters. The new and delete buttons
' each run their work on a separate thread.
Imports C1.Win.C1FlexGrid
Partial Public NotInheritable Class Excell
    Inherits System.Windows.Forms.Form

#Region "Sablon Sec aciliyor"
    Private Sub Btn_SablonSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ofd As New OpenFileDialog()
        ' The dialog title and filter label come from text entry 1 for the current language, and
        ' the filter is restricted to the DosyaIslemleri.XlsDeseni pattern.
        ofd.Filter = Lang.Elements("DialogTexts").Elements(LCase(Lang.Elements("Settings").Elements("Language").Value.ToString)).Elements("Text")(1).Value & "|" & DosyaIslemleri.XlsDeseni
        ofd.Title = Lang.Elements("DialogTexts").Elements(LCase(Lang.Elements("Settings").Elements("Language").Value.ToString)).Elements("Text")(1).Value
        ' Opens in the per-language folder that Btn_KlasorSec_Click saves, so the dialog starts
        ' where the user last browsed.
        ofd.InitialDirectory = Lang.Elements("Paths").Elements(LCase(Lang.Elements("Settings").Elements("Language").Value.ToString)).Elements("Path")(1).Value.ToString

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TB_dosyaAdi.Text = ofd.FileName
            c1fgSablon.Clear()
            c1fgSablon.Rows.Count = 0
            c1fgSablon.Rows.Count = c1fgSablon.Rows.Count + 1
            ' Only the six-character prefix is stored, because c1fgSablon_SelChange groups files
            ' by comparing this prefix.
            c1fgSablon(c1fgSablon.Rows.Count - 1, 0) = Microsoft.VisualBasic.Left(ofd.SafeFileName, 6)
            ' Both grids keep the folder in Tag so that later file lookups search the same
            ' directory.
            c1fgSablon.Tag = System.IO.Path.GetDirectoryName(ofd.FileName)
            c1fgKayit.Clear()
            c1fgKayit.Rows.Count = 0
            c1fgKayit.Rows.Count = c1fgKayit.Rows.Count + 1
            c1fgKayit(c1fgKayit.Rows.Count - 1, 0) = ofd.SafeFileName
            c1fgKayit.Tag = System.IO.Path.GetDirectoryName(ofd.FileName)
            btn_XLUret.Enabled = True
            btn_sil.Enabled = False
            btn_yeni.Enabled = False
        End If
    End Sub
#End Region
#Region "Klasor Sec Aciliyor"
    Private Sub Btn_KlasorSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fbd As New FolderBrowserDialog()
        fbd.Description = Lang.Elements("DialogTexts").Elements(LCase(Lang.Elements("Settings").Elements("Language").Value.ToString)).Elements("Text")(2).Value
        fbd.RootFolder = Environment.SpecialFolder.MyComputer


        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TB_KlasorYolu.Text = fbd.SelectedPath
            ' Saves the chosen folder to Dil.xml, then reloads the file and reapplies the
            ' language, so the next file dialog opens in this folder.
            Lang.Elements("Paths").Elements(LCase(Lang.Elements("Settings").Elements("Language").Value.ToString)).Elements("Path")(1).Value = fbd.SelectedPath
            Lang.Save(My.Application.Info.DirectoryPath & "\Dil.xml")
            Lang = XElement.Load(My.Application.Info.DirectoryPath & "\Dil.xml")
            Dil_Ayarla()

            c1fgSablon.Tag = fbd.SelectedPath

            Dim DosyaListesi As List(Of String) = DosyaIslemleri.DosyaListesiAl(fbd.SelectedPath, DosyaIslemleri.XlsDeseni)
            ' Distinct drops repeated names, so each template shows once.
            Dim FilteredList = From File In DosyaListesi Select File Distinct
            c1fgSablon.Clear()
            c1fgSablon.Rows.Count = 0
            For Each val As String In FilteredList
                c1fgSablon.Rows.Count = c1fgSablon.Rows.Count + 1
                c1fgSablon(c1fgSablon.Rows.Count - 1, 0) = val
                ' The column is re-sorted after every added row, so the final list is in ascending
                ' order.
                c1fgSablon.Cols(0).Sort = SortFlags.Ascending
                c1fgSablon.Sort(SortFlags.UseColSort, 0)
            Next

            If c1fgSablon.Rows.Count > 0 Then
                c1fgSablon.Rows(0).Selected = True
                c1fgSablon.Rows(0).Selected = False
                btn_XLUret.Enabled = True
                btn_sil.Enabled = False
                btn_yeni.Enabled = False
            Else
                btn_yeni.Enabled = False
                btn_sil.Enabled = False
                btn_XLUret.Enabled = False
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Fills c1fgSablon from the given folder the same way as Btn_KlasorSec_Click, but without a
    ''' dialog and without saving the path.
    ''' </summary>
    Private Sub DosyalariGetir(ByVal yol As String)

        c1fgSablon.Tag = yol


        Dim DosyaListesi As List(Of String) = DosyaIslemleri.DosyaListesiAl(yol, DosyaIslemleri.XlsDeseni)
        Dim FilteredList = From File In DosyaListesi Select File Distinct
        c1fgSablon.Clear()
        c1fgSablon.Rows.Count = 0
        For Each val As String In FilteredList
            c1fgSablon.Rows.Count = c1fgSablon.Rows.Count + 1
            c1fgSablon(c1fgSablon.Rows.Count - 1, 0) = val
            c1fgSablon.Cols(0).Sort = SortFlags.Ascending
            c1fgSablon.Sort(SortFlags.UseColSort, 0)
        Next


        If c1fgSablon.Rows.Count > 0 Then
            c1fgSablon.Rows(0).Selected = True
            c1fgSablon.Rows(0).Selected = False
            btn_XLUret.Enabled = True
            btn_sil.Enabled = False
            btn_yeni.Enabled = False
        Else
            btn_yeni.Enabled = False
            btn_sil.Enabled = False
            btn_XLUret.Enabled = False
        End If

    End Sub
#Region "Sablonlar"
    Private Sub c1fgSablon_SelChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DosyaListesi As List(Of String) = DosyaIslemleri.DosyaListesiGetir(CStr(c1fgSablon.Tag), DosyaIslemleri.XlsDeseni)
        c1fgKayit.Clear()
        c1fgKayit.Rows.Count = 0
        ' The hidden second column holds a sort key built from each file name.
        c1fgKayit.Cols.Count = 2
        c1fgKayit.Cols(1).Visible = False
        For Each i As String In DosyaListesi
            Try
                ' Compares against the top row of the current selection in c1fgSablon.
                If Microsoft.VisualBasic.Left(i, 6) = c1fgSablon.Item(c1fgSablon.Selection.r1, 0) Then
                    c1fgKayit.Rows.Count = c1fgKayit.Rows.Count + 1
                    c1fgKayit(c1fgKayit.Rows.Count - 1, 0) = i
                    ' The key reorders the characters at positions 11, 9 and 7. For example,
                    ' "ABCDEF_240315.xls" gives "15" & "03" & "24" = "150324". A name shorter than
                    ' 13 characters throws here, and the empty Catch skips the rest of that step,
                    ' so that row keeps its name but has no key.
                    c1fgKayit(c1fgKayit.Rows.Count - 1, 1) = i.Substring(11, 2) & i.Substring(9, 2) & i.Substring(7, 2)
                    c1fgKayit.Cols(1).Sort = SortFlags.Ascending
                    c1fgKayit.Sort(SortFlags.UseColSort, 1)
                    ' The button states change only when at least one file matches; otherwise they
                    ' keep their earlier values.
                    btn_XLUret.Enabled = True
                    btn_sil.Enabled = False
                    btn_yeni.Enabled = False
                End If
            Catch ex As Exception

            End Try
        Next
        ' c1fgKayit gets the same folder as c1fgSablon, so actions on its rows resolve against
        ' that directory.
        c1fgKayit.Tag = c1fgSablon.Tag
    End Sub
    Private Sub c1fgSablon_RowColChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Btn_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' BuGunYeniOl runs off the UI thread, so the click returns at once.
        Dim oz_yeni_thread As New System.Threading.Thread(AddressOf BuGunYeniOl)
        oz_yeni_thread.Start()
    End Sub
#Region "Sablonlari Sil"
    Private Sub Btn_Sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sil_thread As New System.Threading.Thread(AddressOf BuGunYeniSil)
        sil_thread.Start()
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Maps the numbers 1 to 14 to rising values from 5 to 1440; for example, 12 gives 720. Any
    ''' other input falls through the Select and returns 0, the default of depoSaat.
    ''' </summary>
    Private Function plvDepoSaat(ByVal deger As Integer) As Integer
        Dim depoSaat As Integer
        Select Case deger
            Case 1
                depoSaat = 5
            Case 2
                depoSaat = 10
            Case 3
                depoSaat = 15
            Case 4
                depoSaat = 30
            Case 5
                depoSaat = 60
            Case 6
                depoSaat = 120
            Case 7
                depoSaat = 180
            Case 8
                depoSaat = 240
            Case 9
                depoSaat = 300
            Case 10
                depoSaat = 360
            Case 11
                depoSaat = 480
            Case 12
                depoSaat = 720
            Case 13
                depoSaat = 1080
            Case 14
                depoSaat = 1440
        End Select
        Return depoSaat
    End Function
End Class
