''' <summary>
''' What a user sees and does on GprsModem that the controls' own methods do not give a test:
''' the message boxes shown (on any thread), key presses and mouse clicks.
''' </summary>
Friend NotInheritable Class Mesajlar
    Implements IDisposable

    Public ReadOnly Metinler As New List(Of String)
    Private ReadOnly gorulen As New HashSet(Of Form)
    Private ReadOnly zamanlayici As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler zamanlayici.Tick, AddressOf Bak
        zamanlayici.Start()
    End Sub

    ' Each message box is read once and its OK pressed on its own thread.
    Private Sub Bak(ByVal sender As Object, ByVal e As EventArgs)
        For Each k In Application.OpenForms.Cast(Of Form)().ToArray()
            If k.GetType().Name <> "MessageBoxForm" OrElse Not gorulen.Add(k) Then Continue For
            SyncLock Metinler
                Metinler.Add(MesajMetni(k))
            End SyncLock
            Dim tamam = DirectCast(k.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(k), Button())(0)
            k.BeginInvoke(New MethodInvoker(AddressOf tamam.PerformClick))
        Next
    End Sub

    ''' <summary>Pumps messages until a box with this text was shown and closed, or the time is up.</summary>
    Public Function Bekle(ByVal metin As String, Optional ByVal ms As Integer = 8000) As Boolean
        Return Olana(Function()
                         SyncLock Metinler
                             Return Metinler.Contains(metin) AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(k) k.GetType().Name = "MessageBoxForm")
                         End SyncLock
                     End Function, ms)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        zamanlayici.Stop()
        zamanlayici.Dispose()
    End Sub
End Class

Friend Module Kullanici
    ''' <summary>Types one character as a key press: the box gets it unless its handler refuses it.</summary>
    Public Sub Tus(ByVal kutu As TextBox, ByVal c As Char)
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kutu, {e})
        If Not e.Handled Then kutu.AppendText(c)
    End Sub

    Public Sub Yaz(ByVal kutu As TextBox, ByVal metin As String)
        For Each c In metin
            Tus(kutu, c)
        Next
    End Sub

    ''' <summary>A click on a control that has no PerformClick (a check box).</summary>
    Public Sub Tikla(ByVal kontrol As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrol, {EventArgs.Empty})
    End Sub

    Public Sub FareTikla(ByVal kontrol As Control)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrol, {New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)})
    End Sub
End Module
