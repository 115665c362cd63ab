' Turns station messages left in the egprs.gpr file into rows of DataGridView1, mirrors the whole
' grid into scope.bms, and resets the modem connection state. Button1_Click takes one message line
' and matches it to a grid row by its code, hour and data fields. It then updates that row or
' appends a new one, and rewrites the snapshot file. Button2_Click reads a caption from the dcmxml
' settings tree, resets lp and kirim, and shuts down the modem socket. Both handlers share the
' column and element name constants declared at the top.
Imports System.IO
Imports System.Net.Sockets

Partial Public NotInheritable Class GprsModem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings tree read by Button2_Click, which queries it outside its Try, so it has to be
    ''' loaded before that handler runs.
    ''' </summary>
    Private dcmxml As XElement
    Friend clientRequest As Socket
    Private lp As Integer
    Private kirim As Boolean
    ''' <summary>
    ''' Column names in DataGridView1, which also set the order of the fifteen values per row
    ''' written to scope.bms; _tdate is shown in the grid but not written.
    ''' </summary>
    Private Const _no As String = "_no", _waterlevel As String = "_waterlevel", _kode As String = "_kode", _hour As String = "_hour", _data As String = "_data", _datetime As String = "_datetime", _rainfall As String = "_rainfall", _ph As String = "_ph", _temp As String = "_temp", _tds As String = "_tds", _salinity As String = "_salinity", _do As String = "_do", _param1 As String = "_param1", _param2 As String = "_param2", _param3 As String = "_param3", _tdate As String = "_tdate"
    ''' <summary>
    ''' Element names for the dcmxml lookup in Button2_Click.
    ''' </summary>
    Private Const _loopip As String = "_loopip", _setting As String = "_setting", _index As String = "_index", _channel As String = "_channel"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim vModem As String = ""
        Dim vComXX As String = ""
        Dim nopel As String = ""
        Dim nosl As String = ""

        Dim sr As System.IO.StreamReader
        Dim sw As System.IO.StreamWriter
        Dim a As String

        Try

            If IO.File.Exists("egprs.gpr") Then

                ' Only the first line is taken as the message, and the file is then overwritten
                ' with a blank line so the same message is not processed again on the next click.
                sr = New StreamReader("egprs.gpr")
                Dim s As String
                s = sr.ReadLine

                a = s
                sr.Close()

                sw = New StreamWriter("egprs.gpr")
                sw.WriteLine("")
                sw.Close()

                Dim sday As String
                Dim smonth As String
                Dim syear As String
                Dim shour As String
                Dim sminute As String

                ' Local time of receipt, zero-padded below to build the _tdate stamp, e.g. 5 March
                ' at 9:07 gives 03/05/09:07.
                sday = Now.Day
                smonth = Now.Month
                syear = Now.Year
                shour = Now.Hour
                sminute = Now.Minute

                If Len(sday) = 1 Then
                    sday = "0" + sday
                End If

                If Len(smonth) = 1 Then
                    smonth = "0" + smonth
                End If

                If Len(syear) = 1 Then
                    syear = "0" + syear
                End If

                If Len(shour) = 1 Then
                    shour = "0" + shour
                End If

                If Len(sminute) = 1 Then
                    sminute = "0" + sminute
                End If

                ' A blank message ends the handler after the file has been cleared, so the grid
                ' and scope.bms stay as they were.
                If a = "" Then
                    Exit Sub
                End If

                Dim data As String
                Dim kod As String
                Dim saat As String
                Dim vo As Integer
                Dim baca As Integer
                Dim p As Integer
                Dim q As Integer
                Dim r As Integer

                q = 0
                r = 0
                p = 20
                baca = 0
                ' Fixed positions: characters 3-5 hold the code, 6-8 the hour field, 9-11 the data
                ' field and 12-19 the device date-time, and the star-separated readings start at
                ' character 20 (p).
                kod = Mid(a, 3, 3)
                saat = Mid(a, 6, 3)
                data = Mid(a, 9, 3)


                ' When the grid has a single row the search is skipped and a new row is appended.
                If DataGridView1.Rows.Count = 1 Then
                Else

                    ' Searches rows 0 to Count-2, so the last row is left out; a row matches only
                    ' when code, hour and data all agree.
                    vo = DataGridView1.Rows.Count - 1
                    vo = vo - 1
                    For q = 0 To vo Step 1

                        If DataGridView1.Rows(q).Cells(_kode).Value = kod And DataGridView1.Rows(q).Cells(_hour).Value = saat And DataGridView1.Rows(q).Cells(_data).Value = data Then
                            baca = p
                            r = 0
                            ' Scans to the next star: r counts field characters and p ends just
                            ' past the star, e.g. "7.2*25.1*" at 20 gives r=3 and pH "7.2", with p
                            ' at 24. If there is no star, the scan stops after 33 characters.
                            Do
                                If Mid(a, p, 1) = "*" Then
                                    p = p + 1
                                    Exit Do
                                Else
                                    p = p + 1
                                    r = r + 1
                                End If
                            Loop Until r > 32

                            DataGridView1.Rows(q).Cells(_ph).Value = Mid(a, baca, r)
                            baca = p
                            r = 0

                            ' Same scan for the second field, which goes into the temperature
                            ' column.
                            Do
                                If Mid(a, p, 1) = "*" Then
                                    p = p + 1
                                    Exit Do
                                Else
                                    p = p + 1
                                    r = r + 1
                                End If
                            Loop Until r > 32

                            DataGridView1.Rows(q).Cells(_tdate).Value = smonth + "/" + sday + "/" + shour + ":" + sminute
                            DataGridView1.Rows(q).Cells(_temp).Value = Mid(a, baca, r)
                            ' A date-time equal to the stored one is shown white, and a changed
                            ' one is highlighted so fresh readings stand out.
                            If DataGridView1.Rows(q).Cells(_datetime).Value = Mid(a, 12, 8) Then
                                DataGridView1.Rows(q).Cells(_datetime).Value = Mid(a, 12, 8)
                                DataGridView1.Rows(q).Cells(_datetime).Style.BackColor = Color.White
                            Else
                                DataGridView1.Rows(q).Cells(_datetime).Value = Mid(a, 12, 8)
                                DataGridView1.Rows(q).Cells(_datetime).Style.BackColor = Color.GreenYellow
                            End If

                            ' Skips appending and renumbering and goes straight to writing the
                            ' snapshot.
                            GoTo 1
                        End If

                    Next q
                End If

                ' After an unmatched search q equals the old Count minus one, which is the index
                ' the new row takes, so q is reused as its index; with a single row q stays 0.
                DataGridView1.Rows.Add()

                vo = DataGridView1.Rows.Count - 2

                DataGridView1.Rows(q).Cells(_kode).Value = kod
                DataGridView1.Rows(q).Cells(_hour).Value = saat
                DataGridView1.Rows(q).Cells(_data).Value = data
                DataGridView1.Rows(q).Cells(_datetime).Value = Mid(a, 12, 8)

                baca = p
                r = 0
                Do
                    If Mid(a, p, 1) = "*" Then
                        p = p + 1
                        Exit Do
                    Else
                        p = p + 1
                        r = r + 1
                    End If
                Loop Until r > 32

                DataGridView1.Rows(q).Cells(_ph).Value = Mid(a, baca, r)
                baca = p
                r = 0

                Do
                    If Mid(a, p, 1) = "*" Then
                        p = p + 1
                        Exit Do
                    Else
                        p = p + 1
                        r = r + 1
                    End If
                Loop Until r > 32

                DataGridView1.Rows(q).Cells(_temp).Value = Mid(a, baca, r)
                DataGridView1.Rows(q).Cells(_tdate).Value = smonth + "/" + sday + "/" + shour + ":" + sminute
                DataGridView1.Rows(q).Cells(_datetime).Value = Mid(a, 12, 8)
                ' A newly added station row is always highlighted as fresh.
                DataGridView1.Rows(q).Cells(_datetime).Style.BackColor = Color.GreenYellow

                Dim r1 As Integer
                Dim s1 As Integer
                r1 = DataGridView1.Rows.Count
                ' Renumbers every row from 1 after the insertion.
                For s1 = 0 To r1 - 1
                    DataGridView1.Rows(s1).Cells(_no).Value = s1 + 1
                Next s1

1:
                Dim scope As New StreamWriter("scope.bms")
                Try

                    Dim tlp As Integer
                    Dim txn As Integer
                    ' tlp starts at 0, so this yields RowCount-1. The count line is followed by 15
                    ' lines for each of rows 0 to tlp.
                    tlp = DataGridView1.RowCount + (tlp - 1)
                    scope.WriteLine(tlp)
                    For txn = 0 To tlp
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_no).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_waterlevel).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_kode).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_hour).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_data).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_datetime).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_rainfall).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_ph).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_temp).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_tds).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_salinity).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_do).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_param1).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_param2).Value)
                        scope.WriteLine(DataGridView1.Rows(txn).Cells(_param3).Value)
                    Next
                    scope.Close()
                Catch ex As Exception
                    ' A failed write still closes the file, which then keeps whatever was written
                    ' before the failure.
                    scope.Close()
                End Try

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim kode As String

        ' Looks under _loopip for the element named by the lowercased _setting/_index value and
        ' takes the value of its 148th _channel element. This line is outside the Try, so a
        ' missing element raises an exception out of the handler.
        kode = dcmxml.Elements(_loopip).Elements(LCase(dcmxml.Elements(_setting).Elements(_index).Value.ToString)).Elements(_channel)(147).Value

        cmbPort.Enabled = True

        ' Resets lp and kirim to their start values before the connection is closed.
        lp = 0
        kirim = False


        CaptionName.Text = kode

        ' th.Abort, then the socket shutdown and close, run in that order. Any failure is ignored
        ' and skips the steps after it, so a failing Abort leaves the socket open.
        Try
            th.Abort()
            ModemSocket.Shutdown(SocketShutdown.Both)
            ModemSocket.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
