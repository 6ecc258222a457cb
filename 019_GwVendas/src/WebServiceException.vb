''' <summary>
''' Exception carrying a separate message and type name, both set after construction.
''' </summary>
Public Class WebServiceException
    Inherits Exception

    Public Property ExceptionMessage As String
    Public Property ExceptionType As String

    Public Sub New()
        MyBase.New()
    End Sub

End Class
