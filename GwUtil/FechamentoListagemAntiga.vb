' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Global.GwUtil

    Public Class FechamentoListagemAntiga
        Public Property idloja As Long
        Public Property arquivo As String
        Public Property numero_caixa As Long
        Public Property numero_abertura As Long
    End Class

End Namespace
