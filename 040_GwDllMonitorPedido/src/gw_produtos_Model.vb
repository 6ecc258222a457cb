''' <summary>
''' A flat row for one ordered product that repeats its order, table, delivery and customer data, so
''' every item of an order carries those fields again. It has only public fields and no logic, and
''' EvraFenProdutosModel extends it with lists of sub-items.
''' </summary>
Public Class gw_produtos_Model

    Public id As Long
    Public idloja As Long
    Public fantasia As String
    Public razao As String
    Public setor_lancamento As String
    ''' <summary>
    ''' This is a String here, while EvraFenPedido and EvraFenPagamentoModel hold
    ''' numero_pedido as a Long.
    ''' </summary>
    Public numero_pedido As String
    Public numero_mesa As Long
    Public datahora_pedido As DateTime
    Public codigo_produto As Long
    Public descricao_produto As String
    Public observacao_pedido As String
    Public valor_unitario As Decimal
    ''' <summary>
    ''' Decimal, so fractional quantities such as 0.5 fit; quantidade_texto is kept separately and
    ''' nothing here ties the two together.
    ''' </summary>
    Public quantidade As Decimal
    Public subtotal As Decimal
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public total As Decimal
    Public desconto_automatico As Decimal
    Public acrescimo_automatico As Decimal
    Public servico As Decimal
    ''' <summary>
    ''' Kept as its own field; no code here keeps it in step with total and servico.
    ''' </summary>
    Public total_com_servico As Decimal
    ''' <summary>
    ''' Unset Long ids stay 0, so an unassigned id cannot be told apart from an id of 0.
    ''' </summary>
    Public obrigatorio_id As Long
    Public adicionais_id As Long
    Public quantidade_texto As String
    Public montagem_id As Long
    Public tipo_produto As String
    Public principal_id As Long
    Public codigo_cliente As Long
    Public nome_cliente As String
    Public sobrenome_cliente As String
    Public nome_completo_cliente As String
    Public endereco As String
    Public endereco_numero As String
    Public bairro As String
    Public cidade As String
    Public obs_endereco As String
    Public ddd As String
    Public telefone As String
    Public cpf_cnpj As String
    Public mesa As Long
    Public posicao As Long
    Public complemento_endereco As String
    Public cliente_latitude As String
    Public cliente_longitude As String
    Public cliente_distancia As String
    Public tempo_entrega As Long
    ''' <summary>
    ''' This is a DateTime here, while EvraFenPedido holds previsao_entrega as a Long.
    ''' </summary>
    Public previsao_entrega As DateTime
    Public retirada_balcao As Long
    Public cep As String
    Public uf As String
    Public tipo_app As String
    ''' <summary>
    ''' Unassigned DateTime fields here stay at DateTime.MinValue.
    ''' </summary>
    Public datahora_pag_app As DateTime
    Public data_pag_app As DateTime
    Public integracao_guid As String
    Public agendado As Boolean

End Class
