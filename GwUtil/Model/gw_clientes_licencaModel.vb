' GwUtil model: the payload that the provider's API and the callers exchange (property names are the JSON keys and database columns).
Namespace Model

    Public Class gw_clientes_licencaModel
        Public Property cod_user As String
        Public Property pc As String
        Public Property identificacao1 As String
        Public Property nome_maquina As String
        Public Property versao As String
        Public Property ip_cliente As String
        Public Property licenca As List(Of gw_clientes_licenca)
        Public Property filiais As List(Of gw_empresasatende)
        Public Property franquias As List(Of FranquiaModel)
        Public Property retorno As RetornoModel
    End Class

End Namespace
