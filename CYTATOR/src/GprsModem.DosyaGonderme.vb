' Builds a loading data file, sends it on, and handles a few controls on the modem form. DosyaOl
' writes the header from the form's text boxes, then the records held in _dosyadeger, six values
' per line, up to an end-marker string. It then opens the file, sets DosyaYazıldı and IslemDurum,
' and passes the path to XMLGonder. The other handlers renumber the grid after a row is deleted,
' send AT commands through the shared msg buffer and Gonder, and filter keys typed into Miktar.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.IO.Ports
Imports System.Threading
Imports C1.Win.C1List
Partial Public NotInheritable Class GprsModem
    Inherits Form

#Region "  Global Bildirim  " 
 Private _xmlServerProfil As XElement
 Private _dilsecimi As DilSecimi
 ''' <summary>
 ''' Flat record store read in groups of six, ended by a fixed marker string; index 1000000 is the
 ''' last slot and the search limit.
 ''' </summary>
 Private _dosyadeger(1000000) As String

#End Region
#Region "  YeniBildirim  " 
 Private _secilenkisileradı,_secilenkisiiadı As String

#End Region 
#Region "  EskiBildirim  " 

#End Region


    Public Sub DosyaOl()
        Dim Dosya As String = Yuklemeformat.Text
        Dim Dosya2 As String = Format2.Text
        ' Keeps characters 1-2, 4-5 and 7-8 of Format3, dropping the separators, so "12.34.56"
        ' becomes "123456".
        Dim Dosya3 As String = Mid(Format3.Text, 1, 2) & Mid(Format3.Text, 4, 2) & Mid(Format3.Text, 7, 2)


        ' The folder is the second datasave entry under datafiles, picked by the lower-cased
        ' lojistik setting. With Yuklemeformat "A", Format2 "B" and Dosya3 "123456", the name is
        ' "LOJAB7123456001.DAT".
        Dim TXTYol As String = _xmlServerProfil.Elements("datafiles").Elements(LCase(_xmlServerProfil.Elements("ayarlar").Elements("lojistik").Value.ToString())).Elements("datasave").ElementAtOrDefault(1).Value.ToString() & "LOJ" & Yuklemeformat.Text & Format2.Text & "7" & Dosya3 & "001.DAT"
        Try

            '결정된 경로와 파일명 으로 stream을 연다.
            Dim TXTFile As FileStream = New FileStream(TXTYol, FileMode.Create, FileAccess.Write)

            Dim enc As Encoding = System.Text.Encoding.UTF8
            ' StreamWriter의 인스턴스를 생성하여 파일 stream과 인코딩 방식을 정의 한다.
            Dim sw As StreamWriter = New StreamWriter(TXTFile, enc)

            ' 파일에 대한 지속적인 쓰기 작업을 위한 sw 인스턴스를 생성하여 사용함
            Try

                Dim i As Integer = 0
                ' The first line of the file is the same path, ending in 002.DAT instead of
                ' 001.DAT.
                sw.WriteLine(_xmlServerProfil.Elements("datafiles").Elements(LCase(_xmlServerProfil.Elements("ayarlar").Elements("lojistik").Value.ToString())).Elements("datasave").ElementAtOrDefault(1).Value.ToString() & "LOJ" & Yuklemeformat.Text & Format2.Text & "7" & Dosya3 & "002.DAT")



                sw.WriteLine(Atasonmakeso.Text)
                sw.WriteLine(Yuklemeformat2.Text)
                sw.WriteLine(Yuklemeformat.Text)
                sw.WriteLine(Format2.Text)
                sw.WriteLine(Format1.Text)
                sw.WriteLine(Format3.Text)
                Dim sonIsaret As String = 0
                ' Searches from index 1 for the end marker and stops at the array limit if none is
                ' found.
                Do
                    sonIsaret += 1
                Loop Until _dosyadeger(sonIsaret) = "Ýÿÿÿÿÿÿÿÿÿÿÿ" Or sonIsaret = 1000000
                ' With no marker, only the header lines are written, and the file is still opened
                ' and sent.
                If sonIsaret = 1000000 Then
                Else
                    ' Writes the first five values of the six slots before the marker. With the
                    ' marker at 12, these are indexes 6 to 10.
                    sw.WriteLine(_dosyadeger(sonIsaret - 6) & " " & _dosyadeger(sonIsaret - 5) & " " & _dosyadeger(sonIsaret - 4) & "  " & _dosyadeger(sonIsaret - 3) & " " & _dosyadeger(sonIsaret - 2))
                    sw.WriteLine(_secilenkisiiadı)
                    sw.WriteLine("0,0,")
                    sw.WriteLine(_dilsecimi.Yazi59)
                    Dim sonKayit As String = _dosyadeger(0)
                    Dim ii As Decimal = 0
                    Dim iii As Integer = 0
                    Dim Dosya4 As String = "Lojistik Kodu :" & Mid(Format3.Text, 7, 2)
                    Dim a, b, c, d, e As String
                    a = _dosyadeger(i)
                    b = _dosyadeger(i + 1)
                    c = _dosyadeger(i + 2)
                    d = _dosyadeger(i + 3)
                    e = _dosyadeger(i + 4)
                    Dim a0 As String = a
                    Dim b0 As String = b
                    Dim c0 As String = c
                    Dim d0 As String = d
                    Dim e0 As String = e
                    Dim lineTXTs As Boolean = False

                    Dim list(600) As String
                    Dim n As Integer = 0
                    Dim dada As Boolean = False
                    ' Writes one line per record from index 0, stepping by six. The marker is
                    ' tested only at the start of each group, so it must sit at a multiple of six
                    ' to stop the loop there.
                    Do
                        If Not i = 1000000 Then
                        Else
                            Exit Do
                        End If
                        If Not _dosyadeger(i) = "Ýÿÿÿÿÿÿÿÿÿÿÿ" Then
                        Else
                            Exit Do
                        End If
                        sw.WriteLine(_dosyadeger(i) & " " & _dosyadeger(i + 1) & " " & _dosyadeger(i + 2) & "  " & _dosyadeger(i + 3) & " " & _dosyadeger(i + 4) & "" & " " & _dosyadeger(i + 5))
                        sonKayit = _dosyadeger(i)
                        i += 6
                    Loop
                End If

            Catch ex As Exception
                ' On a write error, both streams are closed and the method returns, so the file is
                ' neither opened nor sent.
                sw.Close()
                TXTFile.Close()
                MsgBox(_dilsecimi.Msg15, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try

            ' writer와 stream을 종료한다.
            sw.Close()
            TXTFile.Close()
            ' 파일 열기
            Try
                ' Opens the file with its associated program, and any failure here is ignored.
                Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(TXTYol)
            Catch ex As Exception
            End Try
            ' These flags are only set, and the file only sent, when the file was written whole.
            DosyaYazıldı = True
            XMLGonder(TXTYol)
            IslemDurum = True
        Catch ex As Exception
            ' Catches failures outside the inner block, such as a bad path or a file that cannot
            ' be created.
            MsgBox(_dilsecimi.Msg20, MsgBoxStyle.Exclamation)
        End Try


    End Sub


    Private Sub HizliSil_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The row index comes from _secilenkisileradı, and a failed removal shows message 148
            ' from the settings XML.
            Yuklemegrid.Rows.RemoveAt(_secilenkisileradı)
        Catch ex As Exception
            MsgBox(_xmlServerProfil.Elements("messages").Elements(LCase(_xmlServerProfil.Elements("ayarlar").Elements("lojistik").Value.ToString())).Elements("msg").ElementAtOrDefault(148).Value, MsgBoxStyle.Information)
        End Try
        Dim i, j As Integer
        j = Yuklemegrid.Rows.Count
        ' Renumbers rows from 1, leaving the last grid row out.
        For i = 0 To j - 2
            Yuklemegrid.Rows(i).Cells("RowsNumber").Value = i + 1
        Next i
    End Sub


    Private Sub GprsGonder_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GprsGonder.Enabled = False
        GprsTab.SelectedTab = _mesajgonder
        ' Each command is first placed in msg and then sent by Gonder. Text mode is selected
        ' first, with a 200 ms pause before the send-message command.
        msg = System.Text.Encoding.ASCII.GetBytes("AT+CMGF=1" & vbCr)
        Gonder()
        Thread.Sleep(200)
        msg = System.Text.Encoding.ASCII.GetBytes("AT+CMGS=""""" & vbCr)
        Gonder()
    End Sub

    Private Sub Miktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only digits and Backspace get through. Escape puts focus back on Miktar and selects its
        ' text.
        If e.KeyChar < "0" Or e.KeyChar > "9" Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                e.Handled = True
                If e.KeyChar = ChrW(Keys.Escape) Then
                    Dim sd As Boolean = Miktar.Focus
                    Miktar.SelectAll()
                End If
            End If
        Else
            ' KeyPress fires before the text changes, so this runs when a fourth digit is typed
            ' after "123". It unlocks the entry fields, shows Yeni and disables Onceki.
            If Len(Miktar.Text) = 3 Then
                Format2.ReadOnly = False
                Onceki.Enabled = False
                Yuklemeformat.ReadOnly = False
                Yuklemeformat2.ReadOnly = False
                Yeni.Visible = True
                Atasonmakeso.ReadOnly = False
                Pluykle.ReadOnly = False
            End If
        End If
    End Sub

End Class
