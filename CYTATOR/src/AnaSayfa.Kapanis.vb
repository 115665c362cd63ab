' On form close, saves settings to the current user's registry and shuts down the serial link.
' When ilklucsylgun is "Nakliye" it stores the chosen port, sends three AT command lines with
' half-second pauses, lowers DTR and RTS, and dumps the KonYeri grid to Listesim.txt. Otherwise it
' stores two other field values. Exceptions are caught and dropped.
Imports System.IO

Imports Microsoft.Win32.Registry
Imports Microsoft.Win32

Partial Public NotInheritable Class AnaSayfa
    Inherits System.Windows.Forms.Form

    Private WithEvents DocToPrint As Printing.PrintDocument
    Private WithEvents SerialPort As Rs232
    Dim ilklucsylgun As String

    Private Sub AnaSayfa_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If ilklucsylgun = "Nakliye" Then

                Microsoft.Win32.Registry.CurrentUser.SetValue("comportu", Comselect.Text)
                SerialPort.Write("AT" + vbCr)
                ' Each pause gives the device 500 ms before the next command is written.
                Threading.Thread.Sleep(500)
                SerialPort.Write("ATz1020304050607080" + vbCr)
                Threading.Thread.Sleep(500)
                SerialPort.Write("AT+IPR=115200" + vbCr)


                SerialPort.Dtr = False
                SerialPort.Rts = False

                Dim strwriter As StreamWriter
                Dim sno As Integer
                Dim sayac As Integer
                Try
                    strwriter = New StreamWriter("Listesim.txt")
                    ' sno starts at 0, so this is RowCount minus 2, the last row index saved; with
                    ' 5 rows it is 3, rows 0 to 3 are written and the last is left out.
                    sno = KonYeri.RowCount + sno - 2
                    ' The file starts with this index, then holds ten lines per row, one per cell.
                    strwriter.WriteLine(sno)

                    For sayac = 0 To sno
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(0).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(1).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(2).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(3).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(4).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(5).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(6).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(7).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(8).Value)
                        strwriter.WriteLine(KonYeri.Rows(sayac).Cells(9).Value)
                    Next
                    strwriter.Close()

                Catch ex As Exception

                End Try

            Else
                Microsoft.Win32.Registry.CurrentUser.SetValue("comportn", ZamanAralik.Text)

                Microsoft.Win32.Registry.CurrentUser.SetValue("lucbaud", LucBaud.Text)
            End If
            ' Runs in both branches; any failure is swallowed by the outer Catch.
            SerialPort.Close()

        Catch ex As Exception


        End Try

    End Sub
End Class
