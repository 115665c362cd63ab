''' <summary>
''' The password dialog of Main_Btn4: a masked password box with OK and Cancel.
''' </summary>
Public Class PasswordForm
    Inherits Form

    ''' <summary>
    ''' Typed text is masked with the system password character.
    ''' </summary>
    Friend WithEvents Sifre As TextBox
    Friend WithEvents Tamam As Button
    Friend WithEvents Iptal As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Sifre = New TextBox()
        Me.Tamam = New Button()
        Me.Iptal = New Button()
        Me.SuspendLayout()
        Me.Sifre.Location = New Point(12, 12)
        Me.Sifre.Name = "Sifre"
        Me.Sifre.Size = New Size(260, 20)
        Me.Sifre.TabIndex = 0
        Me.Sifre.UseSystemPasswordChar = True
        Me.Tamam.DialogResult = DialogResult.OK
        Me.Tamam.Location = New Point(116, 44)
        Me.Tamam.Name = "Tamam"
        Me.Tamam.Size = New Size(75, 25)
        Me.Tamam.TabIndex = 1
        Me.Tamam.Text = "Tamam"
        Me.Iptal.DialogResult = DialogResult.Cancel
        Me.Iptal.Location = New Point(197, 44)
        Me.Iptal.Name = "Iptal"
        Me.Iptal.Size = New Size(75, 25)
        Me.Iptal.TabIndex = 2
        Me.Iptal.Text = "İptal"
        Me.AcceptButton = Me.Tamam
        Me.CancelButton = Me.Iptal
        Me.ClientSize = New Size(284, 81)
        Me.Controls.Add(Me.Sifre)
        Me.Controls.Add(Me.Tamam)
        Me.Controls.Add(Me.Iptal)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "PasswordForm"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Şifre"
        Me.ResumeLayout(False)
    End Sub
End Class
