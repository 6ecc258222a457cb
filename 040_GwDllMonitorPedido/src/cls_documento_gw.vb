''' <summary>
''' Plain data holders with no behavior, grouped into two shapes. In the first, identificacao
''' bundles one cls_api_mobile, one cls_api_empresa and a list of cls_api_lojas, and these classes
''' carry every value, identifiers included, as String. In the second, cls_gw_mobile_pedido holds a
''' list of IdentificacaoPedido orders, each nesting a ClienteAppGw plus product and payment lists,
''' with typed numbers, amounts and dates. Members declared with New are created with each instance,
''' so callers can fill them without first checking for Nothing.
''' </summary>
Public Class cls_api_mobile
    Public Property idloja As String
    Public Property solicitacao As String
    Public Property idloja_empresa As String
    Public Property lojas As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property pedidos As String
End Class

Public Class identificacao
    ''' <summary>
    ''' These are public fields rather than properties, each instance starting with its own fresh
    ''' objects and an empty list.
    ''' </summary>
    Public dr As New cls_api_mobile
    Public empresa As New cls_api_empresa
    Public lojas As New List(Of cls_api_lojas)
End Class

Public Class cls_api_empresa
    Public Property idloja As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property cnpj As String
    Public Property fantasia As String
    Public Property razao As String
    Public Property contato As String
    Public Property telefone As String
    Public Property email As String
End Class

Public Class cls_api_lojas
    Public Property idloja As String
    Public Property idloja_empresa As String
    Public Property codigo_operador As String
    Public Property nome_operador As String
    Public Property fantasia As String
    Public Property razao As String
    Public Property chave As String
End Class

Public Class ApiRetorno
    Public Property retorno As String
    Public Property chave As String
End Class

Public Class cls_gw_mobile_pedido
    ''' <summary>
    ''' The list is created per instance, so an unfilled response has an empty list rather than
    ''' Nothing.
    ''' </summary>
    Public Property identificacao As New List(Of IdentificacaoPedido)
    Public Property retorno As String
End Class
Public Class IdentificacaoPedido
    Public Property numero_pedido As Integer
    ''' <summary>
    ''' Unlike the String idloja in the cls_api classes, this is Integer, so copying between the
    ''' shapes needs a conversion.
    ''' </summary>
    Public Property idloja As Integer
    ''' <summary>
    ''' Date is a value type, so an unset forecast holds Date's default value rather than Nothing.
    ''' </summary>
    Public Property previsao_entrega As Date
    Public Property subtotal As Decimal
    Public Property desconto As Decimal
    Public Property acrescimo As Decimal
    Public Property total As Decimal
    Public Property desconto_automatico As Decimal
    Public Property acrescimo_automatico As Decimal
    Public Property servico As Decimal
    Public Property total_com_servico As Decimal
    Public Property integracao_guid As String
    Public Property integracao_idloja As Integer
    Public Property integracao_fantasia As String
    Public Property integracao_razao As String
    Public Property cliente As New ClienteAppGw
    Public Property produtos As New List(Of ProdutoPedidoGwMobile)
    Public Property pagamento As New List(Of PagamentoGwMobile)
End Class

Public Class ClienteAppGw
    Public Property codigo_cliente As Integer
    Public Property nome_cliente As String
    Public Property sobrenome_cliente As String
    Public Property nome_completo_cliente As String
    Public Property endereco As String
    Public Property endereco_numero As String
    Public Property bairro As String
    Public Property cidade As String
    Public Property obs_endereco As String
    ''' <summary>
    ''' The area code and number are Strings, which keeps any leading zeros that a numeric type
    ''' would drop.
    ''' </summary>
    Public Property ddd As String
    Public Property telefone As String
    Public Property cpf_cnpj As String
    Public Property cep As String
    Public Property uf As String
    Public Property email As String

End Class
