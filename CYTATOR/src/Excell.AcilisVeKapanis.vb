' Sets up and tears down the Excell form. On load it makes sure two folders exist, replaces the
' thread culture and its number separators, reads an XML data file into veri_dosya, and fills the
' Yil list, the saat_baslangic hour list and the grid. veri_dosya is shared by all handlers. The
' two selection handlers write the first two characters of Yil.Text into one element, save and
' reload the file, then call Grid_Doldur and Dil_Ayarla again. On closing, the separators kept in
' the sep_ fields are written back to the thread culture.
Imports System.Threading
Imports C1.C1Excel
Imports System.Globalization
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports CYTATOR.DinamikTablo
Partial Public NotInheritable Class Excell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' XML tree loaded from a path under the application directory; it is reloaded from disk after
    ''' each save, so the in-memory tree matches the file.
    ''' </summary>
    Private veri_dosya As XElement
    ''' <summary>
    ''' Filled in Excell_Load and written back in Excell_FormClosing; they hold the separators of
    ''' the culture created in Excell_Load, read before the overrides below are applied.
    ''' </summary>
    Dim sep_CurrencyDecimal, sep_CurrencyGroup, sep_NumberDecimal, sep_NumberGroup, sep_PercentDecimal, sep_PercentGroup As String

    Private Sub Excell_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes into whichever culture is current on this thread at closing; the culture object
        ' itself is not replaced here.
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = sep_CurrencyDecimal
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator = sep_CurrencyGroup
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = sep_NumberDecimal
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = sep_NumberGroup
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.PercentDecimalSeparator = sep_PercentDecimal
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.PercentGroupSeparator = sep_PercentGroup
    End Sub

    Private Sub Excell_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFolder As String = Tools.strFolderNames(10004)

        If Directory.Exists(strFolder) Then
        Else
            Directory.CreateDirectory(strFolder)
        End If

        Dim _ydil As String = Tools.strFolderNames(10033)

        If Directory.Exists(_ydil) Then
        Else
            Directory.CreateDirectory(_ydil)
        End If

        ' A CultureInfo made with New is writable, which the separator assignments below rely on;
        ' on a read-only culture they would throw InvalidOperationException.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(Tools.strFolderNames(10058))

        sep_CurrencyDecimal = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
        sep_CurrencyGroup = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyGroupSeparator
        sep_NumberDecimal = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        sep_NumberGroup = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator
        sep_PercentDecimal = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.PercentDecimalSeparator
        sep_PercentGroup = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.PercentGroupSeparator

        ' All three decimal separators take one table entry and all three group separators
        ' another, so currency, number and percent formatting on this thread share the same pair.
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = Tools.strFolderNames(5662)
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator = Tools.strFolderNames(6907)
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = Tools.strFolderNames(5662)
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = Tools.strFolderNames(6907)
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.PercentDecimalSeparator = Tools.strFolderNames(5662)
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.PercentGroupSeparator = Tools.strFolderNames(6907)

        veri_dosya = XElement.Load(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))


        ' First fill of Yil: the loop bound is read from a count element and items are taken by
        ' position 0 to count-1, so the count is expected to match the number of item elements.
        Yil.ClearItems()
        Yil.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Yil.AutoCompletion = True
        Yil.ColumnHeaders = False
        For sayac1 As Integer = 1 To CInt(veri_dosya.Elements(Tools.strFolderNames(10069)).Elements(Tools.strFolderNames(10086)).Value)
            Yil.AddItem(veri_dosya.Elements(Tools.strFolderNames(10069)).Elements(Tools.strFolderNames(10089))(sayac1 - 1).Value)
        Next

        DirectoryTreeview1 = New DirectoryTreeview
        DirectoryTreeview1.Dock = DockStyle.Fill
        DirectoryTreeview1.HideSelection = False
        ' The value of one element, lower-cased, selects a child branch, and the second child
        ' (index 1) under it goes to Baslik_Ayarla; the selection handlers change that element,
        ' and with it the branch read here.
        Me.Baslik_Ayarla(veri_dosya.Elements(Tools.strFolderNames(5367)).Elements(LCase(veri_dosya.Elements(Tools.strFolderNames(5382)).Elements(Tools.strFolderNames(5395)).Value.ToString())).Elements(Tools.strFolderNames(5404))(1).Value)
        SplitContainer1.Panel1.Controls.Add(DirectoryTreeview1)
        ' This runs before Grid_Doldur, so it sees only the rows the grid already has. Selecting
        ' and then deselecting row 0 leaves no row selected. With rows, only btnKaydet is enabled;
        ' with none, all three buttons are off.
        If C1FlexGrid1.Rows.Count > 0 Then
            C1FlexGrid1.Rows(0).Selected = True
            C1FlexGrid1.Rows(0).Selected = False
            btnKaydet.Enabled = True
            btn_Guncelle.Enabled = False
            btnSil.Enabled = False


        Else
            btnSil.Enabled = False
            btn_Guncelle.Enabled = False
            btnKaydet.Enabled = False
        End If

        ' Builds 24 hour entries. Hours 0 to 9 get a table prefix in front, and 10 to 23 are added
        ' as is, so entry 5 is the prefix plus "5" and entry 15 is "15".
        For sayac As Integer = 0 To 9
            saat_baslangic.AddItem(Tools.strFolderNames(5676) + CStr(sayac))
        Next
        For sayac1 As Integer = 10 To 23
            saat_baslangic.AddItem(CStr(sayac1))
        Next

        saat_baslangic.Text = Tools.strFolderNames(10098)
        Grid_Doldur()

        ' Re-reads the file after Grid_Doldur, which drops any unsaved change made to veri_dosya
        ' in memory.
        veri_dosya = XElement.Load(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))


        ' The second fill replaces the first. ClearItems empties Yil, and the loop runs over the
        ' actual number of item elements, with no count element used.
        Yil.ClearItems()
        Yil.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Yil.AutoCompletion = True
        Yil.ColumnHeaders = False

        For sayac As Integer = 0 To veri_dosya.Elements(Tools.strFolderNames(10069)).Elements(Tools.strFolderNames(10089)).Count - 1
            Yil.AddItem(veri_dosya.Elements(Tools.strFolderNames(10069)).Elements(Tools.strFolderNames(10089))(sayac).Value)
        Next

        Dil_Ayarla()


    End Sub

    ''' <summary>
    ''' Reads Yil.Text, not its own sender. Left keeps at most two characters: "ABcd" stores "AB",
    ''' "A" stores "A", and empty text stores an empty value. Saving and reloading come before
    ''' Grid_Doldur and Dil_Ayarla, so both see the stored value.
    ''' </summary>
    Private Sub ay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        veri_dosya.Elements(Tools.strFolderNames(5382)).Elements(Tools.strFolderNames(5395)).Value = Microsoft.VisualBasic.Left(Yil.Text, 2)
        veri_dosya.Save(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))

        veri_dosya = XElement.Load(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))

        Grid_Doldur()

        Dil_Ayarla()


    End Sub
    ''' <summary>
    ''' Same steps as ay_SelectedIndexChanged: it stores the first two characters of Yil.Text, saves
    ''' and reloads the file, then refreshes through Grid_Doldur and Dil_Ayarla.
    ''' </summary>
    Private Sub Yil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        veri_dosya.Elements(Tools.strFolderNames(5382)).Elements(Tools.strFolderNames(5395)).Value = Microsoft.VisualBasic.Left(Yil.Text, 2)
        veri_dosya.Save(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))

        veri_dosya = XElement.Load(My.Application.Info.DirectoryPath & Tools.strFolderNames(5319))

        Grid_Doldur()

        Dil_Ayarla()

    End Sub
End Class
