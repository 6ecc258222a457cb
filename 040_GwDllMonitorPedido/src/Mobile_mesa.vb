''' <summary>
''' Plain data classes for one order: EvraFenPedido holds totals, a client record, a list of payment
''' records and a list of product lines, and each product line extends gw_produtos_Model with three
''' lists of sub-items. There is no logic, so callers fill and read the public fields directly;
''' produtos and cliente start as empty instances, while pagamento starts as Nothing.
''' </summary>
Public Class EvraFenProdutosModel
    Inherits gw_produtos_Model

    ''' <summary>
    ''' Typed as the base class, so items stored here have no sub-item lists of their own unless a
    ''' derived instance is added.
    ''' </summary>
    Public montagem As New List(Of gw_produtos_Model)
    Public adicionais As New List(Of gw_produtos_Model)
    Public obrigatorios As New List(Of gw_produtos_Model)

End Class

Public Class EvraFenPagamentoModel

    Public idloja As Long
    Public valor As Decimal
    Public datahora As DateTime
    Public descricao As String
    Public tipo As String
    Public numero_pedido As Long
    Public modulo As String
    Public codigo_cliente As Long
    Public telefone As String
    Public tef_CodigoRedeAutorizada As String
    Public tef_NSU As String
    Public nome_cliente As String
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public valor_bruto As Decimal
    Public cpf As String
    Public mesa As Long
    Public pago_online As Integer
    Public integracao_guid As String

End Class

Public Class EvraFenClienteModel

    Public cep As String
    Public cpf As String
    Public distancia As String
    Public email As String
    Public endereco As String
    Public endereco_bairro As String
    Public endereco_cidade As String
    Public endereco_complemento As String
    Public endereco_estado As String
    Public endereco_numero As String
    Public id As Long
    Public latitude As String
    Public longitude As String
    Public nome As String
    Public nome_completo As String
    Public sobrenome As String
    Public telefone As String
    Public telefone_ddd As String

End Class

Public Class EvraFenPedido

    Public sequencia As Long
    Public localPedido As String
    Public subtotal As Decimal
    Public taxa_entrega As Decimal
    Public desconto As Decimal
    Public total As Decimal
    Public tipo_app As String
    Public previsao_entrega As Long
    Public numero_pedido As Long
    Public datahora_pedido As DateTime
    Public agendado As Boolean
    Public produtos As New List(Of EvraFenProdutosModel)
    ''' <summary>
    ''' Not created with New, so it must be assigned a list before anything is added to it.
    ''' </summary>
    Public pagamento As List(Of EvraFenPagamentoModel)
    Public cliente As New EvraFenClienteModel()

End Class
