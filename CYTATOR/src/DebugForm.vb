''' <summary>
''' The information window of the program, shown from Main_Btn3: what My.Application.Info holds.
''' </summary>
Public Class DebugForm
    Inherits Form

    Friend WithEvents Bilgi As Label
    ''' <summary>
    ''' Clicking Tamam or pressing Enter closes a modally shown dialog, because its DialogResult is
    ''' OK and it is the form's AcceptButton.
    ''' </summary>
    Friend WithEvents Tamam As Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.Bilgi = New Label()
        Me.Tamam = New Button()
        Me.SuspendLayout()
        Me.Bilgi.Location = New Point(12, 12)
        Me.Bilgi.Name = "Bilgi"
        Me.Bilgi.Size = New Size(360, 100)
        Me.Bilgi.TabIndex = 0
        Me.Tamam.DialogResult = DialogResult.OK
        Me.Tamam.Location = New Point(297, 120)
        Me.Tamam.Name = "Tamam"
        Me.Tamam.Size = New Size(75, 25)
        Me.Tamam.TabIndex = 1
        Me.Tamam.Text = "Tamam"
        Me.AcceptButton = Me.Tamam
        Me.ClientSize = New Size(384, 155)
        Me.Controls.Add(Me.Bilgi)
        Me.Controls.Add(Me.Tamam)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "DebugForm"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = My.Application.Info.Title
        Me.ResumeLayout(False)
    End Sub

    Private Sub DebugForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Joins five application values with vbCrLf, one per line; Version.ToString prints its
        ' parts with dots, for example 1.0.0.0.
        Bilgi.Text = My.Application.Info.ProductName & vbCrLf & My.Application.Info.Version.ToString() & vbCrLf & My.Application.Info.Description & vbCrLf & My.Application.Info.Copyright & vbCrLf & My.Application.Info.DirectoryPath
    End Sub
End Class
