' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class fornecedoreModel
        Public Property codigo As Long
        Public Property fantasia As String
        Public Property razao As String
    End Class

End Namespace
