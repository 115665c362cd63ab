''' <summary>
''' Drives modal screens: the handler runs on the UI thread once a form of the given type is shown
''' (the one shown last), and the form is closed afterwards unless the handler closed it.
''' </summary>
Public Module Ekran

    Public Sub Acilinca(Of T As Form)(ByVal handler As Action(Of T), Optional ByVal sure As Integer = 15000)
        Dim zamanlayici As New Timer With {.Interval = 100}
        Dim baslangic = Environment.TickCount
        AddHandler zamanlayici.Tick,
            Sub()
                Dim f = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(x) x.Visible)
                If f Is Nothing AndAlso Environment.TickCount - baslangic < sure Then Return
                zamanlayici.Stop()
                zamanlayici.Dispose()
                If f Is Nothing Then Return
                Try
                    handler(f)
                Finally
                    If Not f.IsDisposed Then f.Close()
                End Try
            End Sub
        zamanlayici.Start()
    End Sub

    ''' <summary>Pumps the message loop for a while, so that timers and shown events run.</summary>
    Public Sub Bekle(ByVal ms As Integer)
        Dim bitis = Environment.TickCount + ms
        While Environment.TickCount < bitis
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public ReadOnly Property ProgramKlasoru As String
        Get
            Return Path.GetDirectoryName(GetType(CYTATOR.Form1).Assembly.Location)
        End Get
    End Property
End Module
