' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class FechamentoModel
        Public Property gw_abertura_caixaModel As List(Of gw_abertura_caixaModel)
        Public Property gw_abertura_caixa As List(Of GwOffice.Models.gw_abertura_caixa)
        Public Property retorno As RetornoModel
    End Class

End Namespace
