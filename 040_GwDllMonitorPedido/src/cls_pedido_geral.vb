' Defines the general order model together with its merchant, delivery, product, customer, address
' and payment parts, plus an exception type. Members created with New start empty and non-null,
' while merchant, CancelamentoIfood and every string start as Nothing. Each product entry nests
' three lists of extras. Their classes have identical fields but no shared base type, so values
' move between them field by field.
Imports GwEnum
Imports GwDllMonitorPedido.Ifood.Renegociacao

''' <summary>
''' Several identifier fields sit side by side (senhaPedido, numeroGuid, numeroLocalizador,
''' numeroPedidoPlayer, referencia, numeroReferencia), and nothing here ties one to another, so each
''' is set independently.
''' </summary>
Public Class cls_pedido_geral

    Public senhaPedido As Long
    Public numeroGuid As String
    Public numeroLocalizador As String
    Public sequencia As Long
    Public localPedido As String
    Public tipoApp As Enuns.TipoApp
    Public numeroPedidoPlayer As String
    Public idReferenciaInterno As String
    Public referencia As String
    Public numeroReferencia As String
    Public dataPedido As Date
    Public tipoPedido As TipoPedidoEnum
    ''' <summary>
    ''' subtotal, taxaEntrega and totalPedido are stored, not derived: a subtotal of 50.00 and a fee
    ''' of 7.00 with a totalPedido of 55.00 would be accepted as is.
    ''' </summary>
    Public subtotal As Decimal
    Public taxaEntrega As Decimal
    Public totalPedido As Decimal
    Public agendamento As Boolean
    ''' <summary>
    ''' dataEntregaPedido and dataInicioPreparo hold DateTime.MinValue until assigned, whatever
    ''' agendado says.
    ''' </summary>
    Public dataEntregaPedido As Date
    Public dataInicioPreparo As DateTime
    Public identificacaoPedido As String
    Public playerApp As PlayerAppEnum
    ''' <summary>
    ''' These collections and nested objects are created per instance, so callers can add to them
    ''' right away without a null check.
    ''' </summary>
    Public FormaPagamento As New List(Of cls_forma_pagamento)
    Public DadosCliente As New cls_dados_cliente
    Public Produtos As New List(Of cls_produtos)
    Public statusPedido As StatusPollingEnum
    Public ocorrencia As String
    Public numeroPedido As Integer
    Public numeroControle As Integer
    Public numeroIdMaster As Integer
    Public numeroIdMontagem As Integer
    Public numeroIdAdicional As Integer
    Public numeroIdObrigatorio As Integer
    Public modoEntrega As New cls_metodoEntrega
    Public beneficio As New List(Of cls_beneficios)
    ''' <summary>
    ''' beneficio and beneficio_novo are separate lists of different types and are not kept in sync.
    ''' </summary>
    Public beneficio_novo As New List(Of cls_beneficios_api_nova)
    Public retiradaBalcao As Boolean

    Public jsonOriginal As String

    ''' <summary>
    ''' modoEntrega also has a codigoColeta property; the two are independent values.
    ''' </summary>
    Public Property codigo_coleta As String

    Public Property merchant As GeralMerchant

    ''' <summary>
    ''' Unlike the lists above, CancelamentoIfood has no initializer, so it is Nothing until
    ''' assigned and must be checked before iterating.
    ''' </summary>
    Public Property CancelamentoIfood As List(Of Ifood.Renegociacao.RenegociacaoViewModel)


    ''' <summary>
    ''' appId, DescontoParcial, DescontoTotal and NomeLoja have the same names and types as fields
    ''' on cls_produto_ifood; the discounts are Double while the order totals are Decimal.
    ''' </summary>
    Public Property appId As Integer

    Public Property DescontoParcial As Double

    Public Property DescontoTotal As Double
    Public Property NomeLoja As String


End Class
#Region " API IFOOD GERAL"

''' <summary>
''' Holds merchant identifiers and a name as public fields; cls_pedido_geral does not create one, so
''' its merchant property starts as Nothing.
''' </summary>
Public Class GeralMerchant
    Public id As String
    Public shortId As String
    Public name As String

End Class

''' <summary>
''' Typed counterpart of cls_deliveryMethod: id, mode and deliveredBy are enums here rather than
''' strings, so filling this from that class means mapping each text value to an enum member;
''' dataEntrega has no counterpart there.
''' </summary>
Public Class cls_metodoEntrega
    Public Property id As deliveryMethodIdEnum
    Public Property value As Decimal
    Public Property minTime As Long
    Public Property maxTime As Long
    Public Property mode As deliveryMethodModeEnum
    Public Property deliveredBy As deliveredByEnum
    Public Property dataEntrega As DateTime
    Public Property table As String
    Public Property codigoColeta As String

End Class
''' <summary>
''' No code here derives subtotal or total from valor_unitario and quantidade, so a line of 2 x
''' 10.00 keeps whatever total is assigned.
''' </summary>
Public Class cls_produtos
    Public mesa As Long
    Public id As Long
    Public codigo_produto As Long
    Public descricao_produto As String
    Public observacao_pedido As String
    Public valor_unitario As Decimal
    ''' <summary>
    ''' quantidade is Decimal, so fractional quantities such as 0.5 can be stored.
    ''' </summary>
    Public quantidade As Decimal
    Public subtotal As Decimal
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public total As Decimal
    Public servico As Decimal
    Public total_com_servico As Decimal
    Public tipo_produto As TipoProdutoEnum
    ''' <summary>
    ''' The three extras lists are created per instance and start empty.
    ''' </summary>
    Public Montagem As New List(Of cls_produtos_montagem)
    Public Obrigatorio As New List(Of cls_produtos_obrigatorios)
    Public Adicionais As New List(Of cls_produtos_adicionais)
    Public agendado As Boolean
    ''' <summary>
    ''' previsao_entrega holds DateTime.MinValue until set, independent of agendado.
    ''' </summary>
    Public previsao_entrega As DateTime

End Class
''' <summary>
''' cls_produtos_montagem, cls_produtos_adicionais and cls_produtos_obrigatorios repeat the leading
''' fields of cls_produtos but share no base class, so code handling all three needs one overload or
''' copy per type.
''' </summary>
Public Class cls_produtos_montagem
    Public mesa As Long
    Public id As Long
    Public codigo_produto As Long
    Public descricao_produto As String
    Public observacao_pedido As String
    Public valor_unitario As Decimal
    Public quantidade As Decimal
    Public subtotal As Decimal
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public total As Decimal
    Public servico As Decimal
    Public total_com_servico As Decimal
End Class
Public Class cls_produtos_adicionais
    Public mesa As Long
    Public id As Long
    Public codigo_produto As Long
    Public descricao_produto As String
    Public observacao_pedido As String
    Public valor_unitario As Decimal
    Public quantidade As Decimal
    Public subtotal As Decimal
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public total As Decimal
    Public servico As Decimal
    Public total_com_servico As Decimal
End Class
Public Class cls_produtos_obrigatorios
    Public mesa As Long
    Public id As Long
    Public codigo_produto As Long
    Public descricao_produto As String
    Public observacao_pedido As String
    Public valor_unitario As Decimal
    Public quantidade As Decimal
    Public subtotal As Decimal
    Public desconto As Decimal
    Public acrescimo As Decimal
    Public total As Decimal
    Public servico As Decimal
    Public total_com_servico As Decimal
End Class
''' <summary>
''' DadosEndereco is created per instance; taxaEntrega here is a separate value from
''' cls_pedido_geral.taxaEntrega and is not synchronized with it.
''' </summary>
Public Class cls_dados_cliente
    Public codigoClienteApp As String
    Public codigo_cliente As String
    Public nome_cliente As String
    Public sobrenome_cliente As String
    Public nome_completo_cliente As String
    Public telefone As String
    Public ddd As String
    Public cpf_cnpj As String
    Public email As String
    Public DadosEndereco As New cls_dados_endereco
    Public taxaEntrega As Decimal

End Class
Public Class cls_dados_endereco
    Public endereco As String
    Public endereco_numero As String
    Public bairro As String
    Public cidade As String
    Public obs_endereco As String
    Public complemento_endereco As String
    ''' <summary>
    ''' Coordinates and distance are kept as strings, so any location or distance calculation must
    ''' parse them first.
    ''' </summary>
    Public cliente_latitude As String
    Public cliente_longitude As String
    Public cliente_distancia As String
    Public cep As String
    Public uf As String


End Class
Public Class cls_forma_pagamento
    Public valor As Decimal
    Public descricao As String
    Public tipo As String
    Public codigo_forma As Integer
    Public integracao_codigo_pagamento As String
    Public pagamentoOnline As Boolean
    Public bandeiraCartao As String
    ''' <summary>
    ''' troco and valor are Decimal while acrescimo is Double, so adding acrescimo to valor yields a
    ''' Double.
    ''' </summary>
    Public troco As Decimal
    Public transacaoCartao As String
    Public acrescimo As Double

End Class
''' <summary>
''' Adds no members beyond its two constructors, so callers can tell it apart only by type, as in
''' Catch ex As ExceptionIfood.
''' </summary>
Public Class ExceptionIfood
    Inherits Exception
    ''' <summary>
    ''' The parameterless constructor leaves the message to Exception's default text.
    ''' </summary>
    Sub New()
    End Sub
    Sub New(Mensagem As String)
        MyBase.New(Mensagem)
    End Sub
End Class

#End Region
