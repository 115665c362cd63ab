Imports CYTATOR
Imports CYTATOR.My

Public Class GprsModemTests
    Implements IDisposable

    Private ReadOnly yedek As String = Path.Combine(Environment.CurrentDirectory, "backup.txt")

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(yedek)
    End Sub

    ''' <summary>Opens GprsModem as the program does (Form1, Firma, "GprsModem") and runs the job on it.</summary>
    Private Sub Ac(ByVal isi As Action(Of GprsModem))
        Dim f = MyProject.Forms.Form1
        f.Show()
        Acilinca(Of SelectFirma)(
            Sub(s)
                Acilinca(Of GprsModem)(isi, 60000)
                s.Liste.SelectedItem = "GprsModem"
                s.Tamam.PerformClick()
            End Sub)
        f.Main_Btn1.PerformClick()
    End Sub

    <Fact>
    Public Sub Acilista_basliklar_COM_portu_ve_yedekteki_istasyonlar()
        File.WriteAllLines(yedek, {"2"}.Concat(Enumerable.Range(1, 30).Select(Function(i) "d" & i)))
        Microsoft.Win32.Registry.CurrentUser.DeleteValue("COMPortu", False)
        Dim d As New DilSecimi()
        Dim sonuc As String() = Nothing
        Ac(Sub(g)
               sonuc = {g.AnaMenu1.Text, g.Modem1.Text, g.Label247.Text, g.cmdDisConnect.Text, g.COMPortu.Text,
                        g.cnt6rys.Rows(0).Cells(0).Value, g.cnt6rys.Rows(1).Cells(15).Value, g.cnt6rys.Rows(1).Cells(7).Value}
           End Sub)
        Assert.Equal({d.Yazi68, d.Yazi69, d.Yazi1, d.Yazi18, "COM1", "d1", "d30", Nothing}, sonuc)
    End Sub
End Class
