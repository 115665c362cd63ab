''' <summary>
''' Exception whose two constructors pass a message and an optional inner exception to
''' ApplicationException; IOTimeoutException inherits from it.
''' </summary>
Public Class CIOChannelException
    Inherits ApplicationException

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

    Public Sub New(ByVal Message As String, ByVal InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub
End Class
