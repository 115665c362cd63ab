''' <summary>
''' Drives modal screens: the handler runs on the UI thread once a form of the given type is shown
''' (the one shown last), and the form is closed afterwards unless the handler closed it.
''' </summary>
Public Module Ekran

    Public Sub Acilinca(Of T As Form)(ByVal handler As Action(Of T), Optional ByVal sure As Integer = 15000)
        Acilinca(Function(f) TypeOf f Is T, Sub(f) handler(DirectCast(f, T)), True, sure)
    End Sub

    ''' <summary>The same for a window whose type is named so (also the framework's dialogs); it is closed afterwards unless kapat is False.</summary>
    Public Sub PencereAcilinca(ByVal tipAdi As String, ByVal handler As Action(Of Form), Optional ByVal kapat As Boolean = True)
        Acilinca(Function(f) f.GetType().Name = tipAdi, handler, kapat, 15000)
    End Sub

    ''' <summary>The same for the last shown window the chooser picks; gives up after sure ms.</summary>
    Public Sub Acilinca(ByVal secici As Func(Of Form, Boolean), ByVal handler As Action(Of Form), ByVal kapat As Boolean, ByVal sure As Integer)
        Dim zamanlayici As New Timer With {.Interval = 100}
        Dim bitis = Environment.TickCount + sure
        AddHandler zamanlayici.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso secici(x))
                If f Is Nothing AndAlso Environment.TickCount < bitis Then Return
                zamanlayici.Stop()
                zamanlayici.Dispose()
                If f Is Nothing Then Return
                Try
                    handler(f)
                Finally
                    If kapat AndAlso Not f.IsDisposed Then f.Close()
                End Try
            End Sub
        zamanlayici.Start()
    End Sub

    ''' <summary>Pumps messages until the condition holds or ms have passed; whether it holds.</summary>
    Public Function Olana(ByVal kosul As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim bitis = Environment.TickCount + ms
        While Not kosul()
            If Environment.TickCount > bitis Then Return False
            Bekle(50)
        End While
        Return True
    End Function

    ''' <summary>The text of a message box window.</summary>
    Public Function MesajMetni(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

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
