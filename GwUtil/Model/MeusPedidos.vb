' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class MeusPedidos
    End Class

End Namespace
