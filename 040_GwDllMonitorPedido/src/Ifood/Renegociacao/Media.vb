' A piece of evidence media, given by URL and content type.
Namespace Ifood.Renegociacao
    Public Class Media
        Public Property url As String
        Public Property contentType As String
    End Class
End Namespace
