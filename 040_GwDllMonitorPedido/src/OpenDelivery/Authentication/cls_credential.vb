' Holds an OAuth 2.0 token response with its expiry, and the client credentials posted to get it.
' The grant type defaults to client_credentials.
Namespace OpenDelivery.Authentication
Public Class cls_access_token
    Public Property access_token As String
    Public Property token_type As String
    Public Property expires_in As Double
    Public Property expiries_date As Date
End Class

Public Class cls_credentials
    Public Property client_id As String
    Public Property client_secret As String
    Public Property grant_type As String = "client_credentials"
End Class
End Namespace
