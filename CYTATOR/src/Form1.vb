' Drives a start-up screen whose four button captions come from an XML language file in the
' application's XML folder. On load the file is read into DilX, each LANG entry fills the Lang
' combo, and Dil_Ayarla copies the stored language's captions onto the buttons. Changing the combo
' writes the choice back, saves and reloads the file, then reapplies the captions. Each button
' opens a modal form and ends the application once that form closes.
Imports System.Xml
Imports System.Xml.Linq
Partial Public Class Form1

    ''' <summary>
    ''' Holds the loaded language document. The handlers reach everything through its Dil child, and
    ''' it is replaced by a fresh load after each save.
    ''' </summary>
    Dim DilX As XElement
    Dim LoadX As Boolean = False
    ''' <summary>
    ''' Public field, set to "FIRMA" or "PROJE" just before SelectFirma opens, so it records which
    ''' button led there.
    ''' </summary>
    Public SecimYap As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DilX = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Dil.xml")
        Lang.ClearItems()
        Lang.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Lang.AutoCompletion = True
        Lang.ColumnHeaders = False
        ' XML names are case-sensitive: the LANG children are the languages offered, while the
        ' Lang child holds the current choice.
        For i = 0 To DilX.Elements("Dil").Elements("LANG").Count - 1
            Lang.AddItem(DilX.Elements("Dil").Elements("LANG").ElementAtOrDefault(i).Value)
        Next
        ' The stored choice shows in the combo, where the other screens read the language.
        Lang.Text = DilX.Elements("Dil").Elements("Lang").Value
        Dil_Ayarla()
    End Sub
    Sub Dil_Ayarla()
        ' Value on the element sequence reads the first Lang child. A name that matches no branch
        ' below leaves the captions as they are.
        Dim Lng As String = DilX.Elements("Dil").Elements("Lang").Value.ToString
        If Lng = "TURKISH" Then
            ' Only indexes 1 to 4 are used, so each language's first Main entry is skipped. A
            ' language with fewer than five Main entries has no element at the missing index, and
            ' reading its Value throws.
            Main_Btn1.Text = DilX.Elements("Dil").Elements("TURKISH").Elements("Main").ElementAtOrDefault(1).Value
            Main_Btn2.Text = DilX.Elements("Dil").Elements("TURKISH").Elements("Main").ElementAtOrDefault(2).Value
            Main_Btn3.Text = DilX.Elements("Dil").Elements("TURKISH").Elements("Main").ElementAtOrDefault(3).Value
            Main_Btn4.Text = DilX.Elements("Dil").Elements("TURKISH").Elements("Main").ElementAtOrDefault(4).Value

        ElseIf Lng = "ENGLISH" Then
            Main_Btn1.Text = DilX.Elements("Dil").Elements("ENGLISH").Elements("Main").ElementAtOrDefault(1).Value
            Main_Btn2.Text = DilX.Elements("Dil").Elements("ENGLISH").Elements("Main").ElementAtOrDefault(2).Value
            Main_Btn3.Text = DilX.Elements("Dil").Elements("ENGLISH").Elements("Main").ElementAtOrDefault(3).Value
            Main_Btn4.Text = DilX.Elements("Dil").Elements("ENGLISH").Elements("Main").ElementAtOrDefault(4).Value
        ElseIf Lng = "ITALIAN" Then
            Main_Btn1.Text = DilX.Elements("Dil").Elements("ITALIAN").Elements("Main").ElementAtOrDefault(1).Value
            Main_Btn2.Text = DilX.Elements("Dil").Elements("ITALIAN").Elements("Main").ElementAtOrDefault(2).Value
            Main_Btn3.Text = DilX.Elements("Dil").Elements("ITALIAN").Elements("Main").ElementAtOrDefault(3).Value
            Main_Btn4.Text = DilX.Elements("Dil").Elements("ITALIAN").Elements("Main").ElementAtOrDefault(4).Value
        ElseIf Lng = "FRENCH" Then
            Main_Btn1.Text = DilX.Elements("Dil").Elements("FRENCH").Elements("Main").ElementAtOrDefault(1).Value
            Main_Btn2.Text = DilX.Elements("Dil").Elements("FRENCH").Elements("Main").ElementAtOrDefault(2).Value
            Main_Btn3.Text = DilX.Elements("Dil").Elements("FRENCH").Elements("Main").ElementAtOrDefault(3).Value
            Main_Btn4.Text = DilX.Elements("Dil").Elements("FRENCH").Elements("Main").ElementAtOrDefault(4).Value
        End If
    End Sub
    Private Sub Lang_RowChange(ByVal sender As Object, ByVal e As EventArgs) Handles Lang.RowChange
        ' The selected language name is stored. Then the file is saved, re-read and the captions
        ' are reapplied.
        DilX.Elements("Dil").Elements("Lang").Value = Lang.Text
        DilX.Save(My.Application.Info.DirectoryPath & "\XML\Dil.xml")
        DilX = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Dil.xml")
        Dil_Ayarla()
    End Sub
    Private Sub Lang_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lang.TextChanged
        ' Same steps as RowChange, so every text change, including each typed character, rewrites
        ' the file.
        DilX.Elements("Dil").Elements("Lang").Value = Lang.Text
        DilX.Save(My.Application.Info.DirectoryPath & "\XML\Dil.xml")
        DilX = XElement.Load(My.Application.Info.DirectoryPath & "\XML\Dil.xml")
        Dil_Ayarla()
    End Sub

    Private Sub Main_Btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Btn3.Click
        ' A failure to start the process is swallowed, so the dialog below still opens.
        Try
            Process.Start("http://www.vendor-homepage.example")
        Catch ex As Exception
        End Try
        ' ShowDialog blocks until DebugForm closes, and only then does the application exit.
        DebugForm.ShowDialog()
        Application.Exit()
    End Sub

    Private Sub Main_Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Btn1.Click
        Me.SecimYap = "FIRMA"
        SelectFirma.ShowDialog()
        Application.Exit()
    End Sub

    Private Sub Main_Btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Btn2.Click
        Me.SecimYap = "PROJE"
        SelectFirma.ShowDialog()
        Application.Exit()
    End Sub

    Private Sub Main_Btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Btn4.Click
        PasswordForm.ShowDialog()

        Application.Exit()
    End Sub
End Class
