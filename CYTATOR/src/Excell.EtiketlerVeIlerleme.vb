' Applies localized captions to the form's labels and buttons and lets background threads update
' its progress bars and buttons. Dil_Ayarla first stores veri_dosya in DbSources and then reads
' every caption from it. It picks the language subtree by the lowercased settings/language value.
' The Set* helpers share one marshalling pattern, so a worker thread can call them directly.
Partial Public NotInheritable Class Excell
    Inherits Form

    ''' <summary>
    ''' Holds the XML that captions are read from. It is Nothing until Dil_Ayarla assigns it.
    ''' </summary>
    Dim DbSources As XElement

    Public Sub Dil_Ayarla()
        ' The assignment must come first, because every lookup below reads DbSources.
        DbSources = veri_dosya
        ' Each caption is found by section, then language, then position. For example, language
        ' "TR" becomes element tr, and <text>(1) is the second text element, because the axis
        ' indexer is zero-based. The language value is read again on every line; it is not cached.
        lblFromDate.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(1).Value
        btnApprove.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(9).Value
        lblTotal.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(2).Value
        btnC1CrossTabObjects.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(6).Value
        lblRaisedBy.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(3).Value
        lblHeader.Text = DbSources.<header>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(1).Value
        lblRaisedDate.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(4).Value
        btnReportOnPDF.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(8).Value
        btnClose.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(7).Value

        lblBudgetApproved.Text = DbSources.<summary>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(1).Value
        lblProjectedSales.Text = DbSources.<summary>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(2).Value
        lblProjectedGP.Text = DbSources.<summary>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(3).Value

        lblApprovedBy.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(5).Value
        lblApproveDate.Text = DbSources.<caption>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(6).Value

        lblBalance.Text = DbSources.<balance>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(1).Value
        lblVariance.Text = DbSources.<balance>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(2).Value
        lblTotalIncrment.Text = DbSources.<summary>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(4).Value

        btnJRXTDs.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(10).Value
        btnReportOnExcel.Text = DbSources.<lang>.Elements(LCase(DbSources.<settings>.<language>.Value.ToString())).<text>(11).Value
    End Sub
    ''' <summary>
    ''' When called off the UI thread, this re-invokes itself through Me.Invoke. That blocks the
    ''' caller until the form's thread runs the call, which then takes the Else branch and sets the
    ''' value.
    ''' </summary>
    Private Sub SetPb1(ByVal e As Integer)
        If pb1.InputPanel.InvokeRequired Then
            Dim d As New SetPb1Back(AddressOf SetPb1)
            Me.Invoke(d, New Object() {e})
        Else
            pb1.Value = e
        End If
    End Sub
    ''' <summary>
    ''' Uses the same marshalling as SetPb1, but for pb2.
    ''' </summary>
    Private Sub SetPb2(ByVal e As Integer)
        If pb2.InputPanel.InvokeRequired Then
            Dim d As New SetPb2Back(AddressOf SetPb2)
            Me.Invoke(d, New Object() {e})
        Else
            pb2.Value = e
        End If
    End Sub
    ''' <summary>
    ''' Lets a worker thread enable or disable the Excel button through the UI thread.
    ''' </summary>
    Private Sub SetBt3(ByVal e As Boolean)
        If btnReportOnExcel.InvokeRequired Then
            Dim d As New SetBt3Back(AddressOf SetBt3)
            Me.Invoke(d, New Object() {e})
        Else
            btnReportOnExcel.Enabled = e
        End If
    End Sub
    ''' <summary>
    ''' Uses the same pattern for btnClose.
    ''' </summary>
    Private Sub SetBt6(ByVal e As Boolean)
        If btnClose.InvokeRequired Then
            Dim d As New SetBt6Back(AddressOf SetBt6)
            Me.Invoke(d, New Object() {e})
        Else
            btnClose.Enabled = e
        End If
    End Sub
    ''' <summary>
    ''' Uses the same pattern for btnReportOnPDF.
    ''' </summary>
    Private Sub SetBt5(ByVal e As Boolean)
        If btnReportOnPDF.InvokeRequired Then
            Dim d As New SetBt5Back(AddressOf SetBt5)
            Me.Invoke(d, New Object() {e})
        Else
            btnReportOnPDF.Enabled = e
        End If
    End Sub
End Class
