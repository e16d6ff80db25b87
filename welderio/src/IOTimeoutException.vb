''' <summary>
''' Derives from CIOChannelException, so handlers catching that type also catch this one;
''' constructors only forward their arguments.
''' </summary>
Public Class IOTimeoutException
    Inherits CIOChannelException
    Public Sub New(Message As String)
        MyBase.New(Message)
    End Sub
    Public Sub New(Message As String, InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub
End Class
