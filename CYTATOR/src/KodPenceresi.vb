''' <summary>Shows the text that Excell's view code has built.</summary>
Public Class KodPenceresi
    Inherits Form

    ''' <summary>
    ''' The window that opened this one; its ViewCodeText is the text shown.
    ''' </summary>
    Private ReadOnly Kaynak As Excell
    Friend WithEvents Kod As TextBox

    Public Sub New(ByVal kaynak As Excell)
        Me.Kaynak = kaynak
        ' Read-only and unwrapped in a monospaced font, so the built text keeps its columns and
        ' scrolls both ways.
        Kod = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                                .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
        Controls.Add(Kod)
        ClientSize = New Size(560, 400)
        StartPosition = FormStartPosition.CenterParent
        Text = "Kod"
    End Sub

    Private Sub KodPenceresi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The text is copied once, on first load, so later changes to ViewCodeText show only in a
        ' newly opened window.
        Kod.Text = Kaynak.ViewCodeText
    End Sub
End Class
