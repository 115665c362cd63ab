''' <summary>Thrown when the required timeout period is exceeded.</summary>
Public NotInheritable Class IOTimeoutException
    Inherits CIOChannelException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

    ''' <summary>
    ''' Keeps the underlying failure as InnerException while still reporting a timeout.
    ''' </summary>
    Public Sub New(ByVal Message As String, ByVal InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub
End Class
