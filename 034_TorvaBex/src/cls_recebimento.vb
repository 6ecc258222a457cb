''' <summary>
''' Three data holders for payment receipts. cls_recebimento keeps one receipt's amounts by tender
''' kind, along with change, repique, withdrawal and payment totals, in private fields behind plain
''' properties. No property validates or computes anything, so totals such as TotalRecebimento and
''' TotalSemDinheiro hold only what callers assign. ZeraValores clears the per-receipt amounts and
''' the transaction id so that one instance can be reused, and it keeps the identity and customer
''' fields. cls_recebimento_pagamento_delivery is a public-field record for a delivery order's
''' payment, and each instance creates its own cls_recebimento_pagamento_delivery_cartao for card
''' data, so DadosCartaoCredito starts non-null.
''' </summary>
Public Class cls_recebimento

    ''' <summary>
    ''' _valor, _descricao, _tipo and _idCadastro are left untouched by ZeraValores, so they keep
    ''' their values across a reset.
    ''' </summary>
    Private _valor As Double
    Private _descricao As String
    Private _tipo As String
    Private _idCadastro As Integer
    Private _totalRecebimento As Double
    Private _troco As Double
    Private _pendura As Double
    Private _cortesia As Double
    Private _cupomDesconto As Double
    Private _dinheiro As Double
    Private _cheque As Double
    Private _credito As Double
    Private _debito As Double
    Private _ticket As Double
    ''' <summary>
    ''' Nothing in the class sets this from the tender fields, and ZeraValores does not clear it.
    ''' After a reset it can still hold the previous receipt's total unless the caller assigns it.
    ''' </summary>
    Private _totalSemDinheiro As Double
    Private _repique As Double
    Private _codigoCliente As Integer
    Private _nomeCompleto As String
    Private _pagamento As Double
    Private _retirada As Double
    Private _repiqueManual As Double
    Private _pagamentoEmDinheiro As Double
    Private _pagamentoEmCheque As Double
    ''' <summary>
    ''' This flag, and every field declared after it except _transacaoId (including _pix), survives
    ''' ZeraValores. A reused instance carries these values into the next receipt unless they are
    ''' reassigned.
    ''' </summary>
    Private _pagoOnline As Boolean
    Private _textoPagamento As String
    Private _transacaoId As String
    Private _idPagamentoParcial As Long
    Private _tefQtdParcelas As Integer
    Private _tefTipoParcelamento As String
    Private _pix As Double
    ''' <summary>
    ''' The order number is kept as a Double. Whole numbers up to 2^53 round-trip exactly, and
    ''' Integer values widen into it implicitly.
    ''' </summary>
    Private _numeroPedidoFast As Double

    Public Property NumeroPedidoFast As Double
        Get
            Return _numeroPedidoFast
        End Get
        Set(value As Double)
            _numeroPedidoFast = value
        End Set
    End Property
    Public Property Pix As Double
        Get
            Return _pix
        End Get
        Set(value As Double)
            _pix = value
        End Set
    End Property

    Public Property TefTipoParcelamento As String
        Get
            Return _tefTipoParcelamento
        End Get
        Set(value As String)
            _tefTipoParcelamento = value
        End Set
    End Property

    Public Property TefQtdParcelas As Integer
        Get
            Return _tefQtdParcelas
        End Get
        Set(value As Integer)
            _tefQtdParcelas = value
        End Set
    End Property
    Public Property IdPagamentoParcial As Long
        Get
            Return _idPagamentoParcial
        End Get
        Set(value As Long)
            _idPagamentoParcial = value
        End Set
    End Property


    Public Property TransacaoId As String
        Get
            Return _transacaoId
        End Get
        Set(value As String)
            _transacaoId = value
        End Set
    End Property


    Public Property TextoPagamento As String
        Get
            Return _textoPagamento
        End Get
        Set(value As String)
            _textoPagamento = value
        End Set
    End Property


    Public Property pagoOnline As Boolean
        Get
            Return _pagoOnline
        End Get
        Set(value As Boolean)
            _pagoOnline = value
        End Set
    End Property

    Public Property PagamentoEmCheque As Double
        Get
            Return _pagamentoEmCheque
        End Get
        Set(value As Double)
            _pagamentoEmCheque = value
        End Set
    End Property

    Public Property PagamentoEmDinheiro As Double
        Get
            Return _pagamentoEmDinheiro
        End Get
        Set(value As Double)
            _pagamentoEmDinheiro = value
        End Set
    End Property

    Public Property RepiqueManual As Double
        Get
            Return _repiqueManual
        End Get
        Set(value As Double)
            _repiqueManual = value
        End Set
    End Property

    Public Property Retirada As Double
        Get
            Return _retirada
        End Get
        Set(value As Double)
            _retirada = value
        End Set
    End Property

    Public Property Pagamento As Double
        Get
            Return _pagamento
        End Get
        Set(value As Double)
            _pagamento = value
        End Set
    End Property

    Public Property nomeCompleto As String
        Get
            Return _nomeCompleto
        End Get
        Set(value As String)
            _nomeCompleto = value
        End Set
    End Property

    ''' <summary>
    ''' Variável que receberá o código do cliente para soma da margem utilizada.
    ''' </summary>
    Public Property CodigoCliente As Integer
        Get
            Return _codigoCliente
        End Get
        Set(value As Integer)
            _codigoCliente = value
        End Set
    End Property

    Public Property Repique As Double
        Get
            Return _repique
        End Get
        Set(value As Double)
            _repique = value
        End Set
    End Property

    Public Property TotalSemDinheiro As Double
        Get
            Return _totalSemDinheiro
        End Get
        Set(value As Double)
            _totalSemDinheiro = value
        End Set
    End Property

    Public Property Ticket As Double
        Get
            Return _ticket
        End Get
        Set(value As Double)
            _ticket = value
        End Set
    End Property

    Public Property Debito As Double
        Get
            Return _debito
        End Get
        Set(value As Double)
            _debito = value
        End Set
    End Property

    Public Property Credito As Double
        Get
            Return _credito
        End Get
        Set(value As Double)
            _credito = value
        End Set
    End Property

    Public Property Cheque As Double
        Get
            Return _cheque
        End Get
        Set(value As Double)
            _cheque = value
        End Set
    End Property

    Public Property Dinheiro As Double
        Get
            Return _dinheiro
        End Get
        Set(value As Double)
            _dinheiro = value
        End Set
    End Property

    Public Property CupomDesconto As Double
        Get
            Return _cupomDesconto
        End Get
        Set(value As Double)
            _cupomDesconto = value
        End Set
    End Property

    Public Property Cortesia As Double
        Get
            Return _cortesia
        End Get
        Set(value As Double)
            _cortesia = value
        End Set
    End Property

    Public Property Pendura As Double
        Get
            Return _pendura
        End Get
        Set(value As Double)
            _pendura = value
        End Set
    End Property

    Public Property Troco As Double
        Get
            Return _troco
        End Get
        Set(value As Double)
            _troco = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. No property sums Dinheiro, Cheque, Credito, Debito, Ticket or Pix into it,
    ''' so it can disagree with them.
    ''' </summary>
    Public Property TotalRecebimento As Double
        Get
            Return _totalRecebimento
        End Get
        Set(value As Double)
            _totalRecebimento = value
        End Set
    End Property

    Public Property IdCadastro As Integer
        Get
            Return _idCadastro
        End Get
        Set(value As Integer)
            _idCadastro = value
        End Set
    End Property

    Public Property Tipo As String
        Get
            Return _tipo
        End Get
        Set(value As String)
            _tipo = value
        End Set
    End Property

    Public Property Descricao As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property

    Public Property Valor As Double
        Get
            Return _valor
        End Get
        Set(value As Double)
            _valor = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the per-receipt money fields and the transaction id so the same instance can record
    ''' another receipt. The identity, customer, Pix, online flag, TEF and order-number fields keep
    ''' their values, so a caller starting a fresh receipt must overwrite those itself.
    ''' </summary>
    Public Sub ZeraValores()

        ' Only field assignments run inside the Try. The Catch keeps the original message but
        ' replaces the exception type and stack trace.
        Try
            _cheque = 0
            _cortesia = 0
            _credito = 0
            _cupomDesconto = 0
            _debito = 0
            _dinheiro = 0
            _pendura = 0
            _ticket = 0
            _totalRecebimento = 0
            _troco = 0
            _repique = 0
            _pagamento = 0
            _retirada = 0
            _repiqueManual = 0
            _pagamentoEmDinheiro = 0
            _pagamentoEmCheque = 0
            ' Cleared to an empty string rather than Nothing, so code reading TransacaoId after a
            ' reset can call string members without a null check.
            _transacaoId = ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub
End Class
''' <summary>
''' Payment record for a delivery order, held in public fields with no checks. Money here is
''' Decimal, unlike the Double amounts of cls_recebimento, so moving values between the two converts
''' types.
''' </summary>
Public Class cls_recebimento_pagamento_delivery
    Public numero_pedido As Integer
    Public cod_pag As Integer
    Public troco As Decimal
    ''' <summary>
    ''' Left at DateTime.MinValue until assigned.
    ''' </summary>
    Public previsao_entrega As DateTime
    Public codigo_operador As Integer
    Public nome_operador As String
    Public tempo_entrega As Integer
    Public tipo_pag As String
    Public total_pedido As Decimal
    Public total_desconto As Decimal
    Public total_geral As Decimal
    Public taxa_entrega As Decimal
    Public codigo_cliente As Integer
    ''' <summary>
    ''' pedido_web, formaweb, obsweb, numero_portal_web and app_web carry web-order data as plain
    ''' strings and a flag. Nothing here ties them together or validates them.
    ''' </summary>
    Public pedido_web As Boolean
    Public formaweb As String
    Public obsweb As String
    Public retira_balcao As Boolean
    Public numero_portal_web As String
    Public numero_controle As Integer
    Public app_web As String
    Public cpfCnpj As String

    ''' <summary>
    ''' Created with each delivery record, so callers can fill card fields directly. Because the
    ''' field is public, a caller may still replace it with Nothing.
    ''' </summary>
    Public DadosCartaoCredito As New cls_recebimento_pagamento_delivery_cartao
End Class

''' <summary>
''' Card payment result fields, all public. Card number and validity are plain strings, the value is
''' Decimal, and the timestamp stays at DateTime.MinValue until set.
''' </summary>
Public Class cls_recebimento_pagamento_delivery_cartao

    Public cartao_pagamento_online As Boolean
    Public cartao_nome As String
    Public cartao_validade As String
    Public cartao_datahora As DateTime
    Public cartao_valor As Decimal
    Public cartao_ProofOfSale As String
    Public cartao_Tid As String
    Public cartao_AuthorizationCode As String
    Public cartao_PaymentId As String
    Public cartao_ECI As String
    Public cartao_Status As String
    Public cartao_ReturnCode As String
    Public cartao_ReturnMessage As String
    Public cartao_operadora As String
    Public cartao_numero As String

End Class
