' An exception that carries an HTTP response body and status code. Both properties can be read by
' anyone but are set only through the two-argument constructor, so the other constructors leave
' Content as Nothing and StatusCode at its default.
Imports System
Imports GwEnum
Public Class WebApiException
    Inherits Exception

    Private _content As String

    Public Property Content As String
        Get
            Return _content
        End Get
        Private Set(value As String)
            _content = value
        End Set
    End Property

    Private _statusCode As HttpStatusCode

    Public Property StatusCode As HttpStatusCode
        Get
            Return _statusCode
        End Get
        Private Set(value As HttpStatusCode)
            _statusCode = value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(msg As String)
        MyBase.New(msg)
    End Sub

    ''' <summary>
    ''' The base Exception keeps its default message here, so the response body appears in Content
    ''' only and not in Message.
    ''' </summary>
    Public Sub New(content As String, status As HttpStatusCode)
        _content = content
        _statusCode = status
    End Sub
End Class
