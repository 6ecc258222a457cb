' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class VendasModel
        Public Property gw_vendas As List(Of GwOffice.Models.gw_vendas)
        Public Property retorno As RetornoModel
    End Class

End Namespace
