''' <summary>
''' A mutable data holder with no behavior: every member is an auto-implemented property, mostly
''' Integer, Decimal, String and DateTime values, plus three lists of child types.
''' </summary>
Public Class ProdutoPedidoGwMobile
    Property id As Integer
    Property idloja As Integer
    Property fantasia As String
    Property razao As String
    Property setor_lancamento As String
    Property numero_pedido As String
    ''' <summary>
    ''' When it is never assigned, this keeps the DateTime default, DateTime.MinValue, rather than
    ''' Nothing; previsao_entrega behaves the same way.
    ''' </summary>
    Property datahora_pedido As DateTime
    Property codigo_produto As Decimal
    Property descricao_produto As String
    Property observacao_pedido As String
    Property unidade_venda As String

    ''' <summary>
    ''' Nothing in the class derives subtotal, total or total_com_servico from the other amounts, so
    ''' whoever fills the object must set each amount and keep them consistent.
    ''' </summary>
    Property valor_unitario As Decimal
    Property quantidade As Decimal
    Property subtotal As Decimal
    Property desconto As Decimal
    Property acrescimo As Decimal
    Property total As Decimal
    Property desconto_automatico As Decimal
    Property acrescimo_automatico As Decimal
    Property servico As Decimal
    Property total_com_servico As Decimal

    Property obrigatorio_id As Decimal
    Property adicionais_id As Decimal
    Property quantidade_texto As String
    Property montagem_id As Integer
    Property tipo_produto As String
    Property principal_id As Integer

    Property codigo_cliente As Integer
    Property nome_cliente As String
    Property sobrenome_cliente As String
    Property nome_completo_cliente As String
    Property endereco As String
    Property endereco_numero As String
    Property bairro As String
    Property cidade As String
    Property obs_endereco As String
    Property ddd As String
    Property telefone As String
    Property cpf_cnpj As String

    Property produto_fracionado As Integer
    ''' <summary>
    ''' Coordinates and distance are kept as text, and no parsing or validation happens here.
    ''' </summary>
    Property cliente_latitude As String
    Property cliente_longitude As String
    Property cliente_distancia As String

    Property tempo_entrega As Integer
    Property previsao_entrega As DateTime

    Property cep As String
    Property uf As String

    Property integracao_idloja As Integer
    Property integracao_fantasia As String
    Property integracao_razao As String
    Property integracao_guid As String

    ''' <summary>
    ''' The New initializer gives each instance its own empty list, so items can be added
    ''' immediately; assigning through the setter can still replace it with Nothing.
    ''' </summary>
    Property montagem() As New List(Of ProdutosPedidoGwMobileMontagem)
    Property obrigatorio() As New List(Of ProdutosPedidoGwMobileObrigatorios)
    Property adicional() As New List(Of ProdutosPedidoGwMobileAdicionais)

End Class
