''' <summary>
''' Carries one request to a fiscal manager: the operation wanted (solicitacao), the register, order
''' and operator, and the extra text fields some operations need, plus discount and surcharge
''' amounts. Callers choose one of three constructors. The short one sets only the operation and
''' register. The long one fills every field. The empty one keeps the defaults so fields can be
''' assigned one by one.
''' </summary>
Public Class RequisicaoServidorFiscal

    Public aplicativo As AplicativoINIEnum
    Public solicitacao As OpcaoSolicitacaoGerenciadorFiscalEnum
    ''' <summary>
    ''' Text fields start as "" rather than Nothing, so a request built with the short or empty
    ''' constructor carries "" in every text field it did not set.
    ''' </summary>
    Public numeroCaixa As String = "" 'Numero da caixa que está logada
    Public numeroPedido As String = "" 'Numero do pedido/comanda
    Public codigoOperador As String = "" 'Codigo do Operador
    Public nomeOperador As String = "" 'Nome do Operador
    Public setorVenda As String = ""
    Public valorServico As String = ""
    Public novoCodigo As String = ""
    Public sessao As String = ""
    Public serie As String = ""
    Public inicio As String = ""
    Public final As String = ""
    Public motivo As String = ""
    Public mesaCartao As String = ""
    Public codigoAtivacao As String = ""
    Public emissor As TipoEmissorSistema
    Public limparResposta As Boolean
    ''' <summary>
    ''' desconto and acrescimo are Decimal amounts, while valorServico is kept as text exactly as
    ''' passed.
    ''' </summary>
    Public desconto As Decimal
    Public acrescimo As Decimal

    ''' <summary>
    ''' The register arrives as an Integer and is stored as its text, e.g. 3 becomes "3";
    ''' aplicativo, emissor and limparResposta keep their type defaults.
    ''' </summary>
    Public Sub New(_solicitacao As OpcaoSolicitacaoGerenciadorFiscalEnum, _numeroCaixa As Integer)
        solicitacao = _solicitacao
        numeroCaixa = _numeroCaixa
    End Sub

    ''' <summary>
    ''' Each argument is copied as given, with no checks, into the field of the same name; desconto
    ''' and acrescimo may be omitted and then stay 0.
    ''' </summary>
    Public Sub New(_aplicativo As AplicativoINIEnum,
                   _solicitacao As OpcaoSolicitacaoGerenciadorFiscalEnum,
                   _numeroCaixa As String,
                   _numeroPedido As String,
                   _codigoOperador As String,
                   _nomeOperador As String,
                   _setorVenda As String,
                   _valorServico As String,
                   _novoCodigo As String,
                   _sessao As String,
                   _serie As String,
                   _inicio As String,
                   _final As String,
                   _motivo As String,
                   _mesaCartao As String,
                   _codigoAtivacao As String,
                   _emissor As TipoEmissorSistema,
                   _limparResposta As Boolean,
                   Optional _desconto As Decimal = 0,
                   Optional _acrescimo As Decimal = 0)
        aplicativo = _aplicativo
        solicitacao = _solicitacao
        numeroCaixa = _numeroCaixa
        numeroPedido = _numeroPedido
        codigoOperador = _codigoOperador
        nomeOperador = _nomeOperador
        setorVenda = _setorVenda
        valorServico = _valorServico
        novoCodigo = _novoCodigo
        sessao = _sessao
        serie = _serie
        inicio = _inicio
        final = _final
        motivo = _motivo
        mesaCartao = _mesaCartao
        codigoAtivacao = _codigoAtivacao
        emissor = _emissor
        limparResposta = _limparResposta
        desconto = _desconto
        acrescimo = _acrescimo
    End Sub

    ''' <summary>
    ''' Leaves every field at its default: text fields "", decimals 0, limparResposta False and
    ''' enums at their zero value.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
