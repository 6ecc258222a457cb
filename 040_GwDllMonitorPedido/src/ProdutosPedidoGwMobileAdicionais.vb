''' <summary>
''' Carries a product record together with store, order, customer, address and delivery fields as
''' one flat set of plain settable properties with no logic, so each value stays at its type default
''' (0, Nothing or DateTime.MinValue) until a caller sets it. Nothing here computes or checks the
''' money fields, so subtotal, desconto, acrescimo, total, servico and total_com_servico can
''' disagree unless whoever fills them keeps them consistent. Identifier types differ: numero_pedido
''' is a String, codigo_produto, obrigatorio_id and adicionais_id are Decimal, while montagem_id and
''' principal_id are Integer, so comparing across them needs explicit conversion.
''' </summary>
Public Class ProdutosPedidoGwMobileAdicionais
    Public Property id As Integer
    Public Property idloja As Integer
    Public Property fantasia As String
    Public Property razao As String
    Public Property setor_lancamento As String
    Public Property numero_pedido As String
    Public Property datahora_pedido As DateTime
    Public Property codigo_produto As Decimal
    Public Property descricao_produto As String

    Public Property observacao_pedido As String
    Public Property unidade_venda As String
    Public Property valor_unitario As Decimal
    Public Property quantidade As Decimal
    Public Property subtotal As Decimal
    Public Property desconto As Decimal
    Public Property acrescimo As Decimal
    Public Property total As Decimal

    Public Property desconto_automatico As Decimal
    Public Property acrescimo_automatico As Decimal
    Public Property servico As Decimal
    Public Property total_com_servico As Decimal
    Public Property obrigatorio_id As Decimal
    Public Property adicionais_id As Decimal
    Public Property quantidade_texto As String
    Public Property montagem_id As Integer
    Public Property tipo_produto As String
    Public Property principal_id As Integer

    Public Property codigo_cliente As Integer
    Public Property nome_cliente As String
    Public Property sobrenome_cliente As String
    Public Property nome_completo_cliente As String
    Public Property endereco As String
    Public Property endereco_numero As String
    Public Property bairro As String
    Public Property cidade As String
    Public Property obs_endereco As String
    Public Property ddd As String
    Public Property telefone As String
    Public Property cpf_cnpj As String
    Public Property produto_fracionado As Integer
    Public Property cliente_latitude As String
    Public Property cliente_longitude As String
    Public Property cliente_distancia As String
    Public Property tempo_entrega As Integer
    Public Property previsao_entrega As DateTime

    Public Property cep As String
    Public Property uf As String
End Class
