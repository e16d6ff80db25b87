''' <summary>
''' ApplicationException subclass whose two constructors pass a message, and optionally an inner
''' exception, straight to the base class.
''' </summary>
Public Class CIOChannelException
    Inherits ApplicationException
    Public Sub New(Message As String)
        MyBase.New(Message)
    End Sub
    Public Sub New(Message As String, InnerException As Exception)
        MyBase.New(Message, InnerException)
    End Sub
End Class
