''' <summary>
''' The selection dialog of the program: every screen is listed under the SecimYap value that the
''' screen reads. OK keeps the choice in SecimYap and opens that screen modally, a new one each time.
''' </summary>
Public Class SelectFirma
    Inherits Form

    Public SecimYap As String
    ' Each screen, under the SecimYap value it reads.
    Private ReadOnly Ekranlar As New Dictionary(Of String, Func(Of Form))
    Friend WithEvents Liste As ListBox
    Friend WithEvents Tamam As Button

    Public Sub New()
        InitializeComponent()
        Ekranlar.Add("DataLogger", Function() My.Forms.AnaSayfa)
        Ekranlar.Add("Radar", Function() My.Forms.AnaSayfa)
        Ekranlar.Add("Modem", Function() My.Forms.Modem)
        Ekranlar.Add("GprsModem", Function() My.Forms.GprsModem)
        Ekranlar.Add("Excell", Function() My.Forms.Excell)
        Ekranlar.Add("Excell_GunTop", Function() My.Forms.Excell_GunTop)
        For Each ad In Ekranlar.Keys
            Liste.Items.Add(ad)
        Next
    End Sub

    Private Sub InitializeComponent()
        Me.Liste = New ListBox()
        Me.Tamam = New Button()
        Me.SuspendLayout()
        Me.Liste.Location = New Point(12, 12)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New Size(260, 160)
        Me.Liste.TabIndex = 0
        Me.Tamam.Location = New Point(197, 180)
        Me.Tamam.Name = "Tamam"
        Me.Tamam.Size = New Size(75, 25)
        Me.Tamam.TabIndex = 1
        Me.Tamam.Text = "Tamam"
        Me.AcceptButton = Me.Tamam
        Me.ClientSize = New Size(284, 215)
        Me.Controls.Add(Me.Liste)
        Me.Controls.Add(Me.Tamam)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "SelectFirma"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Seçim"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Tamam_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tamam.Click
        If Liste.SelectedItem Is Nothing Then Return
        SecimYap = Liste.SelectedItem.ToString()
        ' A closed dialog is only hidden: it is released here, its timers with it, so that the next
        ' opening gets a new screen.
        Using ekran = Ekranlar(SecimYap)()
            ekran.ShowDialog()
        End Using
    End Sub
End Class
