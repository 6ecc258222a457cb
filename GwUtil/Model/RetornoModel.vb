' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class RetornoModel
        Public Property status As Integer
        Public Property msg As String
    End Class

End Namespace
