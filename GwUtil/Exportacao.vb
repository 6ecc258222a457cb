' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Global.GwUtil

    Public Class Exportacao
        Public Property cardapio As String
    End Class

End Namespace
