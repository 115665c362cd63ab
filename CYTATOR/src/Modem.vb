''' <summary>
''' Labels ten columns of the GSMListe grid with text fetched from lang.getMsg when the form loads.
''' </summary>
Public NotInheritable Class Modem

    ''' <summary>
    ''' Runs on the form's Load event, after the grid's columns exist, so the labels are set once
    ''' per form instance.
    ''' </summary>
    Private Sub Modem_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Each column is looked up by its own Name, so its label follows it even if the grid's
        ' column order changes.
        GSMListe.Columns(C1.Name).HeaderText = lang.getMsg(4451)
        GSMListe.Columns(C2.Name).HeaderText = lang.getMsg(4471)
        GSMListe.Columns(C3.Name).HeaderText = lang.getMsg(4501)
        GSMListe.Columns(C4.Name).HeaderText = lang.getMsg(2818)
        GSMListe.Columns(C5.Name).HeaderText = lang.getMsg(2794)
        GSMListe.Columns(C6.Name).HeaderText = lang.getMsg(2747)
        GSMListe.Columns(C8.Name).HeaderText = lang.getMsg(4551)
        GSMListe.Columns(C9.Name).HeaderText = lang.getMsg(4585)
        GSMListe.Columns(C10.Name).HeaderText = lang.getMsg(4623)
        GSMListe.Columns(C11.Name).HeaderText = lang.getMsg(4647)
    End Sub

End Class
