''' <summary>
''' Holds the data of one order entry as plain settable properties, plus three helpers that turn its
''' enum fields into fixed text. Almost every property only reads or writes its own private field,
''' so nothing is computed, validated or kept in step with anything else: totals, service amounts,
''' quantities and their text forms all hold whatever the caller last assigned. ObtemModuloTexto,
''' ObtemTipoProdutoTexto and ObtemNomeSetorLancamentoPedido each read one enum field and throw for
''' any member they do not list. Inicializar only creates the utilitarios helper, once. Item lines
''' are kept in four lists of cls_lancamento_itens (MontagemProduto, ObrigatorioProduto,
''' AdicionaisProduto, ListagemLancamento), and each list starts as Nothing.
''' </summary>
Public Class cls_dados_lancamento

#Region " Declaracao de objetos "

    ''' <summary>
    ''' Stays Nothing until Inicializar runs, and Inicializar is the only place in this class that
    ''' assigns it.
    ''' </summary>
    Private utilitarios As CytaRio.Funcoes

#End Region

#Region " Propriedades "

    ''' <summary>
    ''' The code and the name are stored separately, and setting CodigoAtendente does not look up or
    ''' change NomeAtendente. An unset code reads as 0 and an unset name as Nothing.
    ''' </summary>
    Private _codigoAtendente As Integer
    Public Property CodigoAtendente() As Integer
        Get
            Return _codigoAtendente
        End Get
        Set(ByVal value As Integer)
            _codigoAtendente = value
        End Set
    End Property

    Private _nomeAtendente As String
    Public Property NomeAtendente() As String
        Get
            Return _nomeAtendente
        End Get
        Set(ByVal value As String)
            _nomeAtendente = value
        End Set
    End Property

    ''' <summary>
    ''' ObtemNomeSetorLancamentoPedido reads this field. Any value that method does not list,
    ''' including an enum value never declared, makes it throw.
    ''' </summary>
    Private _setorLancamentoPedido As SetorLancamento
    Public Property SetorLancamentoPedido() As SetorLancamento
        Get
            Return _setorLancamentoPedido
        End Get
        Set(ByVal value As SetorLancamento)
            _setorLancamentoPedido = value
        End Set
    End Property

    ''' <summary>
    ''' The order number is held as a Double. Whole numbers up to 2^53 are stored exactly, so a
    ''' value such as 123456 round-trips, but it has to be converted explicitly wherever an integer
    ''' type is needed.
    ''' </summary>
    Private _numeroPedido As Double
    Public Property NumeroPedido() As Double
        Get
            Return _numeroPedido
        End Get
        Set(ByVal value As Double)
            _numeroPedido = value
        End Set
    End Property

    Private _numeroTerminalLancamento As Integer
    Public Property NumeroTerminalLancamento() As Integer
        Get
            Return _numeroTerminalLancamento
        End Get
        Set(ByVal value As Integer)
            _numeroTerminalLancamento = value
        End Set
    End Property

    Private _numeroMesa As Integer
    Public Property NumeroMesa() As Integer
        Get
            Return _numeroMesa
        End Get
        Set(ByVal value As Integer)
            _numeroMesa = value
        End Set
    End Property

    Private _senhaPedido As Integer
    Public Property SenhaPedido() As Integer
        Get
            Return _senhaPedido
        End Get
        Set(ByVal value As Integer)
            _senhaPedido = value
        End Set
    End Property

    ''' <summary>
    ''' DateTime is a structure, so an unset order time reads as DateTime.MinValue rather than
    ''' Nothing. Code that treats the field as optional has to test for that value.
    ''' </summary>
    Private _dataHoraPedido As DateTime
    Public Property DataHoraPedido() As DateTime
        Get
            Return _dataHoraPedido
        End Get
        Set(ByVal value As DateTime)
            _dataHoraPedido = value
        End Set
    End Property

    ''' <summary>
    ''' The product code is a Double here and also in cls_lancamento_itens, so both can be copied
    ''' across without conversion.
    ''' </summary>
    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property

    Private _observacaoPedido As String
    Public Property ObservacaoPedido() As String
        Get
            Return _observacaoPedido
        End Get
        Set(ByVal value As String)
            _observacaoPedido = value
        End Set
    End Property

    ''' <summary>
    ''' The fiscal emitter number and its time are set independently. An unset number is Nothing,
    ''' while an unset time is DateTime.MinValue.
    ''' </summary>
    Private _emissorFiscalNumero As String
    Public Property EmissorFiscalNumero() As String
        Get
            Return _emissorFiscalNumero
        End Get
        Set(ByVal value As String)
            _emissorFiscalNumero = value
        End Set
    End Property

    Private _emissorFiscalDataHora As DateTime
    Public Property EmissorFiscalDataHora() As DateTime
        Get
            Return _emissorFiscalDataHora
        End Get
        Set(ByVal value As DateTime)
            _emissorFiscalDataHora = value
        End Set
    End Property

    ''' <summary>
    ''' Quantidade and QuantidadeTexto are separate fields. Setting one leaves the other as it was,
    ''' so whatever fills them must keep them consistent.
    ''' </summary>
    Private _quantidade As Double
    Public Property Quantidade() As Double
        Get
            Return _quantidade
        End Get
        Set(ByVal value As Double)
            _quantidade = value
        End Set
    End Property

    ''' <summary>
    ''' SubTotal, Desconto, Acrescimo and Total are independent. With SubTotal 50, Desconto 5 and
    ''' Acrescimo 2, Total still reads 0 until someone assigns it, because nothing here computes 50
    ''' - 5 + 2.
    ''' </summary>
    Private _subTotal As Double
    Public Property SubTotal() As Double
        Get
            Return _subTotal
        End Get
        Set(ByVal value As Double)
            _subTotal = value
        End Set
    End Property

    Private _desconto As Double
    Public Property Desconto() As Double
        Get
            Return _desconto
        End Get
        Set(ByVal value As Double)
            _desconto = value
        End Set
    End Property

    Private _acrescimo As Double
    Public Property Acrescimo() As Double
        Get
            Return _acrescimo
        End Get
        Set(ByVal value As Double)
            _acrescimo = value
        End Set
    End Property

    Private _total As Double
    Public Property Total() As Double
        Get
            Return _total
        End Get
        Set(ByVal value As Double)
            _total = value
        End Set
    End Property

    ''' <summary>
    ''' These automatic amounts are kept apart from Desconto and Acrescimo. No member adds them into
    ''' the totals.
    ''' </summary>
    Private _descontoAutiomatico As Double
    Public Property DescontoAutiomatico() As Double
        Get
            Return _descontoAutiomatico
        End Get
        Set(ByVal value As Double)
            _descontoAutiomatico = value
        End Set
    End Property

    Private _acrescimoAutomatico As Double
    Public Property AcrescimoAutomatico() As Double
        Get
            Return _acrescimoAutomatico
        End Get
        Set(ByVal value As Double)
            _acrescimoAutomatico = value
        End Set
    End Property

    ''' <summary>
    ''' Servico and TotalComServico are stored separately, so TotalComServico is not Total plus
    ''' Servico unless the caller sets it that way.
    ''' </summary>
    Private _servico As Double
    Public Property Servico() As Double
        Get
            Return _servico
        End Get
        Set(ByVal value As Double)
            _servico = value
        End Set
    End Property

    Private _idProdutoLancamento As Double
    Public Property IdProdutoLancamento() As Double
        Get
            Return _idProdutoLancamento
        End Get
        Set(ByVal value As Double)
            _idProdutoLancamento = value
        End Set
    End Property

    ''' <summary>
    ''' ObtemModuloTexto reads this field. A module that is not listed there makes that method
    ''' throw.
    ''' </summary>
    Private _modulo As ModuloSistema
    Public Property Modulo() As ModuloSistema
        Get
            Return _modulo
        End Get
        Set(ByVal value As ModuloSistema)
            _modulo = value
        End Set
    End Property


    Private _totalComServico As Double
    Public Property TotalComServico() As Double
        Get
            Return _totalComServico
        End Get
        Set(ByVal value As Double)
            _totalComServico = value
        End Set
    End Property

    ''' <summary>
    ''' The manager code, manager name and exclusion reason are stored as given. Nothing requires a
    ''' reason when a manager is set, or the reverse.
    ''' </summary>
    Private _codigoGerente As Integer
    Public Property CodigoGerente() As Integer
        Get
            Return _codigoGerente
        End Get
        Set(ByVal value As Integer)
            _codigoGerente = value
        End Set
    End Property

    Private _nomeGerente As String
    Public Property NomeGerente() As String
        Get
            Return _nomeGerente
        End Get
        Set(ByVal value As String)
            _nomeGerente = value
        End Set
    End Property

    Private _motivoExclusao As String
    Public Property MotivoExclusao() As String
        Get
            Return _motivoExclusao
        End Get
        Set(ByVal value As String)
            _motivoExclusao = value
        End Set
    End Property

    ''' <summary>
    ''' All the item lists start as Nothing, so a caller must assign a list before calling Add. The
    ''' getter returns the stored list itself, so items added through it change this object.
    ''' </summary>
    Private _montagemProduto As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
    Public Property MontagemProduto() As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
        Get
            Return _montagemProduto
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens))
            _montagemProduto = value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as MontagemProduto: Nothing until assigned, and the getter hands out the stored
    ''' instance.
    ''' </summary>
    Private _obrigatorioProduto As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
    Public Property ObrigatorioProduto() As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
        Get
            Return _obrigatorioProduto
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens))
            _obrigatorioProduto = value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as the other item lists. Replacing the list through the setter drops the old
    ''' reference held here.
    ''' </summary>
    Private _adicionaisProduto As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
    Public Property AdicionaisProduto() As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
        Get
            Return _adicionaisProduto
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens))
            _adicionaisProduto = value
        End Set
    End Property

    Private _listagemLancamento As System.Collections.Generic.List(Of TorvaBex.cls_lancamento_itens)
    ''' <summary>
    ''' Uses the short type names, which resolve to the same List(Of TorvaBex.cls_lancamento_itens)
    ''' type as the fields around it.
    ''' </summary>
    Public Property ListagemLancamento As List(Of cls_lancamento_itens)
        Get
            Return _listagemLancamento
        End Get
        Set(value As List(Of cls_lancamento_itens))
            _listagemLancamento = value
        End Set
    End Property

    ''' <summary>
    ''' These ids are Doubles like the other identifiers. No member of this class ties them to the
    ''' item lists or to NumeroPedido.
    ''' </summary>
    Private _numeroIdPrincipal As Double
    Public Property NumeroIdPrincipal() As Double
        Get
            Return _numeroIdPrincipal
        End Get
        Set(ByVal value As Double)
            _numeroIdPrincipal = value
        End Set
    End Property

    Private _numeroIdMontagem As Double
    Public Property NumeroIdMontagem() As Double
        Get
            Return _numeroIdMontagem
        End Get
        Set(ByVal value As Double)
            _numeroIdMontagem = value
        End Set
    End Property

    Private _numeroIdObrigatorio As Double
    Public Property NumeroIdObrigatorio() As Double
        Get
            Return _numeroIdObrigatorio
        End Get
        Set(ByVal value As Double)
            _numeroIdObrigatorio = value
        End Set
    End Property

    Private _numeroIdAdicional As Double
    Public Property NumeroIdAdicional() As Double
        Get
            Return _numeroIdAdicional
        End Get
        Set(ByVal value As Double)
            _numeroIdAdicional = value
        End Set
    End Property

    ''' <summary>
    ''' Text form of the quantity, kept independently of Quantidade.
    ''' </summary>
    Private _quantidadeTexto As String
    Public Property QuantidadeTexto() As String
        Get
            Return _quantidadeTexto
        End Get
        Set(ByVal value As String)
            _quantidadeTexto = value
        End Set
    End Property

    ''' <summary>
    ''' ObtemTipoProdutoTexto reads this field. An unset field holds the enum's zero value, and it
    ''' returns text only if that value is one of the listed members.
    ''' </summary>
    Private _tipoProduto As TipoProdutoVenda

    Public Property TipoProduto() As TipoProdutoVenda
        Get
            Return _tipoProduto
        End Get
        Set(ByVal value As TipoProdutoVenda)
            _tipoProduto = value
        End Set
    End Property

    Private _tituloEspecial As String
    Public Property TituloEspecial As String
        Get
            Return _tituloEspecial
        End Get
        Set(value As String)
            _tituloEspecial = value
        End Set
    End Property

    ''' <summary>
    ''' The customer fields are all independent. An unset code is 0 and unset texts are Nothing; in
    ''' Visual Basic, concatenating Nothing with &amp; yields an empty string.
    ''' </summary>
    Private _codigoCliente As Integer

    Public Property CodigoCliente() As Integer
        Get
            Return _codigoCliente
        End Get
        Set(ByVal value As Integer)
            _codigoCliente = value
        End Set
    End Property

    Private _cpfCnpj As String

    Public Property CpfCnpj() As String
        Get
            Return _cpfCnpj
        End Get
        Set(ByVal value As String)
            _cpfCnpj = value
        End Set
    End Property

    Private _nomeCompletoCliente As String

    Public Property NomeCompletoCliente() As String
        Get
            Return _nomeCompletoCliente
        End Get
        Set(ByVal value As String)
            _nomeCompletoCliente = value
        End Set
    End Property

    Private _enderecoCliente As String

    Public Property EnderecoCliente() As String
        Get
            Return _enderecoCliente
        End Get
        Set(ByVal value As String)
            _enderecoCliente = value
        End Set
    End Property


    ''' <summary>
    ''' ServicoLiquido and ServicoDiferenca are Doubles, while ServicoEsperado is a Decimal.
    ''' Comparing or subtracting them needs a conversion, and nothing here computes the difference.
    ''' </summary>
    Private _servicoLiquido As Double

    Public Property ServicoLiquido() As Double
        Get
            Return _servicoLiquido
        End Get
        Set(ByVal value As Double)
            _servicoLiquido = value
        End Set
    End Property

    Private _servicoDiferenca As Double

    Public Property ServicoDiferenca() As Double
        Get
            Return _servicoDiferenca
        End Get
        Set(ByVal value As Double)
            _servicoDiferenca = value
        End Set
    End Property

    Private _numeroPessoas As Integer

    Public Property NumeroPessoas() As Integer
        Get
            Return _numeroPessoas
        End Get
        Set(ByVal value As Integer)
            _numeroPessoas = value
        End Set
    End Property

    ''' <summary>
    ''' The card number, delivery table and table position are plain Integers that default to 0. No
    ''' member checks them against NumeroMesa.
    ''' </summary>
    Private _mesaCartao As Integer

    Public Property MesaCartao() As Integer
        Get
            Return _mesaCartao
        End Get
        Set(ByVal value As Integer)
            _mesaCartao = value
        End Set
    End Property

    Private _entregarMesa As Integer

    Public Property EntregarMesa() As Integer
        Get
            Return _entregarMesa
        End Get
        Set(ByVal value As Integer)
            _entregarMesa = value
        End Set
    End Property

    Private _posicaoMesa As Integer

    Public Property PosicaoMesa() As Integer
        Get
            Return _posicaoMesa
        End Get
        Set(ByVal value As Integer)
            _posicaoMesa = value
        End Set
    End Property

    ''' <summary>
    ''' PrecoVenda is a Decimal here but a Double in cls_lancamento_itens. Copying between the two
    ''' goes through a conversion, and converting to Double can round values that Decimal holds
    ''' exactly.
    ''' </summary>
    Private _precoVenda As Decimal

    Public Property PrecoVenda() As Decimal
        Get
            Return _precoVenda
        End Get
        Set(ByVal value As Decimal)
            _precoVenda = value
        End Set
    End Property


    ''' <summary>
    ''' A delivery control number stored independently of NumeroPedido and NumeroSequenciaPedido.
    ''' </summary>
    Private _numeroControleDelivery As Integer

    Public Property NumeroControleDelivery() As Integer
        Get
            Return _numeroControleDelivery
        End Get
        Set(ByVal value As Integer)
            _numeroControleDelivery = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal, unlike the other service amounts, which are Doubles.
    ''' </summary>
    Private _servicoEsperado As Decimal

    Public Property ServicoEsperado() As Decimal
        Get
            Return _servicoEsperado
        End Get
        Set(ByVal value As Decimal)
            _servicoEsperado = value
        End Set
    End Property

    Private _numeroSequenciaPedido As Integer
    Public Property NumeroSequenciaPedido() As Integer
        Get
            Return _numeroSequenciaPedido
        End Get
        Set(ByVal value As Integer)
            _numeroSequenciaPedido = value
        End Set
    End Property

    ''' <summary>
    ''' The courier code and courier name are set separately. Setting the code does not fill in
    ''' NomeEntregador.
    ''' </summary>
    Private _codigoEntregador As Integer
    Public Property CodigoEntregador() As Integer
        Get
            Return _codigoEntregador
        End Get
        Set(ByVal value As Integer)
            _codigoEntregador = value
        End Set
    End Property

    Private _idPedidoIdentificacao As String
    Public Property IdPedidoIdentificacao() As String
        Get
            Return _idPedidoIdentificacao
        End Get
        Set(ByVal value As String)
            _idPedidoIdentificacao = value
        End Set
    End Property

    Private _nomeEntregador As String
    Public Property NomeEntregador() As String
        Get
            Return _nomeEntregador
        End Get
        Set(ByVal value As String)
            _nomeEntregador = value
        End Set
    End Property


    Private _numeroPedidoPlayer As String

    ''' <summary>
    ''' The app order fields are strings set by the caller. AppIdLoja is the only Integer among them
    ''' and defaults to 0.
    ''' </summary>
    Private _appNumeroPedido As String
    Public Property AppNumeroPedido() As String
        Get
            Return _appNumeroPedido
        End Get
        Set(ByVal value As String)
            _appNumeroPedido = value
        End Set
    End Property

    Private _appFantasia As String
    Public Property AppFantasia() As String
        Get
            Return _appFantasia
        End Get
        Set(ByVal value As String)
            _appFantasia = value
        End Set
    End Property

    Private _appRazao As String
    Public Property AppRazao() As String
        Get
            Return _appRazao
        End Get
        Set(ByVal value As String)
            _appRazao = value
        End Set
    End Property

    Private _appIdLoja As Integer
    Public Property AppIdLoja As Integer
        Get
            Return _appIdLoja
        End Get
        Set(ByVal value As Integer)
            _appIdLoja = value
        End Set
    End Property


    ''' <summary>
    ''' Booleans default to False, so an object that was never marked reads as not validated.
    ''' </summary>
    Private _jaValidado As Boolean
    Public Property JaValidado() As Boolean
        Get
            Return _jaValidado
        End Get
        Set(ByVal value As Boolean)
            _jaValidado = value
        End Set
    End Property


    Private _tipoApp As String
    Public Property TipoApp() As String
        Get
            Return _tipoApp
        End Get
        Set(ByVal value As String)
            _tipoApp = value
        End Set
    End Property

    Private _localPedido As String
    Public Property LocalPedido() As String
        Get
            Return _localPedido
        End Get
        Set(ByVal value As String)
            _localPedido = value
        End Set
    End Property

    ''' <summary>
    ''' Int64 gives this id a 64-bit range, unlike the Integer codes elsewhere in the class.
    ''' </summary>
    Private _integracaoId As Int64
    Public Property IntegracaoId() As Int64
        Get
            Return _integracaoId
        End Get
        Set(ByVal value As Int64)
            _integracaoId = value
        End Set
    End Property

    Private _integracaoGuid As String
    Public Property IntegracaoGuid() As String
        Get
            Return _integracaoGuid
        End Get
        Set(ByVal value As String)
            _integracaoGuid = value
        End Set
    End Property

    Private _integracaoNumeroPedido As String
    Public Property IntegracaoNumeroPedido() As String
        Get
            Return _integracaoNumeroPedido
        End Get
        Set(ByVal value As String)
            _integracaoNumeroPedido = value
        End Set
    End Property

    Private _anotacao As String
    Public Property Anotacao() As String
        Get
            Return _anotacao
        End Get
        Set(ByVal value As String)
            _anotacao = value
        End Set
    End Property

    ''' <summary>
    ''' PedidoAgendado and InicioPreparoPedido are independent. An unscheduled order can still carry
    ''' a time, and an unset time reads as Date.MinValue.
    ''' </summary>
    Private _pedidoAgendado As Boolean
    Public Property PedidoAgendado() As Boolean
        Get
            Return _pedidoAgendado
        End Get
        Set(ByVal value As Boolean)
            _pedidoAgendado = value
        End Set
    End Property

    Private _inicioPreparoPedido As Date
    Public Property InicioPreparoPedido() As Date
        Get
            Return _inicioPreparoPedido
        End Get
        Set(ByVal value As Date)
            _inicioPreparoPedido = value
        End Set
    End Property

    Private _retiraPedidoBalcao As Boolean
    Public Property RetiraPedidoBalcao() As Boolean
        Get
            Return _retiraPedidoBalcao
        End Get
        Set(ByVal value As Boolean)
            _retiraPedidoBalcao = value
        End Set
    End Property

    Private _caminhoImagemProvedor As String
    Public Property CaminhoImagemProvedor() As String
        Get
            Return _caminhoImagemProvedor
        End Get
        Set(ByVal value As String)
            _caminhoImagemProvedor = value
        End Set
    End Property

    Private _happyTitulo As String
    Public Property HappyTitulo() As String
        Get
            Return _happyTitulo
        End Get
        Set(ByVal value As String)
            _happyTitulo = value
        End Set
    End Property

    Private _guidTablet As String
    Public Property GuidTablet() As String
        Get
            Return _guidTablet
        End Get
        Set(ByVal value As String)
            _guidTablet = value
        End Set
    End Property

    Private _nomeZonaMapaDelivery As String
    Public Property NomeZonaMapaDelivery() As String
        Get
            Return _nomeZonaMapaDelivery
        End Get
        Set(ByVal value As String)
            _nomeZonaMapaDelivery = value
        End Set
    End Property

    Private _token_cliente As String
    Public Property tokenCliente() As String
        Get
            Return _token_cliente
        End Get
        Set(ByVal value As String)
            _token_cliente = value
        End Set
    End Property

    Private _integracao_codigo_coleta As String
    Public Property IntegracaoCodigoColeta() As String
        Get
            Return _integracao_codigo_coleta
        End Get
        Set(ByVal value As String)
            _integracao_codigo_coleta = value
        End Set
    End Property

    Private _numeroVoucher As String
    Public Property NumeroVoucher() As String
        Get
            Return _numeroVoucher
        End Get
        Set(ByVal value As String)
            _numeroVoucher = value
        End Set
    End Property

    Private _estacionamento_ticket_placa As String
    Public Property EstacionamentoTicketPlaca() As String
        Get
            Return _estacionamento_ticket_placa
        End Get
        Set(ByVal value As String)
            _estacionamento_ticket_placa = value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from NumeroPedido, and the two are never compared or synchronised here.
    ''' </summary>
    Private _numeroPedidoFast As Double
    Public Property NumeroPedidoFast() As Double
        Get
            Return _numeroPedidoFast
        End Get
        Set(ByVal value As Double)
            _numeroPedidoFast = value
        End Set
    End Property

#End Region

#Region "Funções"

    ''' <summary>
    ''' Método responsável por inicializar o objeto
    ''' </summary>
    Public Sub Inicializar()
        ' Safe to call more than once: a second call finds utilitarios already set and keeps the
        ' existing instance.
        Try

            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
            End If

        Catch ex As Exception
            ' Passes the same exception object back to the caller, so construction failures
            ' surface from Inicializar.
            Throw ex
        End Try
    End Sub
#End Region

#Region " Métodos Uteis para rotinas "

    ''' <summary>
    ''' FUNÇÃO RESPONSÁVEL POR RETORNA NOME DO MÓDULO LANÇAMENTO
    ''' </summary>
    Public Function ObtemModuloTexto() As String
        ' Each listed module returns its member name in upper case; for example,
        ' ModuloSistema.MESA returns "MESA".
        Try
            Select Case _modulo
                Case ModuloSistema.BALCAO
                    Return "BALCAO"
                Case ModuloSistema.BILHETERIA
                    Return "BILHETERIA"
                Case ModuloSistema.CARTAO
                    Return "CARTAO"
                Case ModuloSistema.DELIVERY
                    Return "DELIVERY"
                Case ModuloSistema.MESA
                    Return "MESA"
                Case ModuloSistema.ORCAMENTO
                    Return "ORCAMENTO"
                ' Any module not listed above lands here.
                Case Else
                    Throw New Exception("Módulo não homologado!")
            End Select
        Catch ex As Exception
            ' The caller receives a plain System.Exception with the same message. The original
            ' exception type and its inner exception are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNÇÃO RESPONSÁVEL POR RETORNAR TIPO DO PRODUTO
    ''' </summary>
    Public Function ObtemTipoProdutoTexto() As String
        Try
            ' Each listed type returns its member name; for example, TipoProdutoVenda.PIZZA
            ' returns "PIZZA".
            Select Case _tipoProduto
                Case TipoProdutoVenda.COMBO
                    Return "COMBO"
                Case TipoProdutoVenda.HAMBURGUER
                    Return "HAMBURGUER"
                Case TipoProdutoVenda.INTEIRO
                    Return "INTEIRO"
                Case TipoProdutoVenda.PIZZA
                    Return "PIZZA"
                Case TipoProdutoVenda.RODIZIO
                    Return "RODIZIO"
                ' Any type not listed above, including the zero value of an unset field if it is
                ' not listed, ends here.
                Case Else
                    Throw New Exception("Tipo do produto não homologado!")
            End Select
        Catch ex As Exception
            ' Rewrapped as a plain Exception that carries only the message text.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' FUNÇÃO RESPONSÁVEL POR RETORNAR NOME DO SETOR DE LANÇAMENTO DO PEDIDO
    ''' </summary>
    Public Function ObtemNomeSetorLancamentoPedido() As String
        Try
            ' Most cases return the member name unchanged, but two exceptions below matter to any
            ' code that compares against the returned text.
            Select Case _setorLancamentoPedido
                ' This text has a space where the member name has an underscore, unlike the other
                ' cases, so a match on the text must use the spaced form.
                Case SetorLancamento.ANOTA_AI
                    Return "ANOTA AI"
                Case SetorLancamento.BALANCA
                    Return "BALANCA"
                Case SetorLancamento.APP_TERCEIROS
                    Return "APP_TERCEIROS"
                Case SetorLancamento.EVRAFEN
                    Return "EVRAFEN"
                Case SetorLancamento.CAIXA
                    Return "CAIXA"
                Case SetorLancamento.TABLET
                    Return "TABLET"
                Case SetorLancamento.TERMINAL
                    Return "TERMINAL"
                Case SetorLancamento.GW_MOBILE
                    Return "GW_MOBILE"
                Case SetorLancamento.IFOOD
                    Return "IFOOD"
                Case SetorLancamento.DELIVERY_DIRETO
                    Return "DELIVERY_DIRETO"
                Case SetorLancamento.DELIVERY
                    Return "DELIVERY"
                ' These two keep mixed case, unlike the upper-case texts above, so case-sensitive
                ' comparisons must match exactly.
                Case SetorLancamento.Venda_Direta
                    Return "Venda_Direta"
                Case SetorLancamento.SemSetor
                    Return "SemSetor"
                Case SetorLancamento.NAO_IDENTIFICADO
                    Return "NAO_IDENTIFICADO"
                ' Any setor value not listed above makes the call fail.
                Case Else
                    Throw New Exception("Setor de lançamento não homologado!")
            End Select
        Catch ex As Exception
            ' Only the message reaches the caller; for example, "Setor de lançamento não
            ' homologado!" arrives as a plain Exception.
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region


    ''' <summary>The delivery app that delivers the order (its PlayerAppEnum name), set by 040 from the order.</summary>
    Public Property EntregarApp As String
End Class

''' <summary>
''' One item line that can be placed in the order's four lists. Like the order class, it is a set of
''' independent fields with no computation.
''' </summary>
Public Class cls_lancamento_itens

    Private _titulo As String
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False until the caller sets it.
    ''' </summary>
    Private _check As Boolean
    Public Property Check() As Boolean
        Get
            Return _check
        End Get
        Set(ByVal value As Boolean)
            _check = value
        End Set
    End Property

    ''' <summary>
    ''' Quantidade and QtdTexto are independent, so changing the number does not update the text.
    ''' </summary>
    Private _quantidade As Double
    Public Property Quantidade() As Double
        Get
            Return _quantidade
        End Get
        Set(ByVal value As Double)
            _quantidade = value
        End Set
    End Property

    Private _descricao As String
    Public Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property

    Private _unidade As String
    Public Property Unidade() As String
        Get
            Return _unidade
        End Get
        Set(ByVal value As String)
            _unidade = value
        End Set
    End Property

    ''' <summary>
    ''' A Double here, while the order's PrecoVenda is a Decimal.
    ''' </summary>
    Private _precoVenda As Double
    Public Property PrecoVenda() As Double
        Get
            Return _precoVenda
        End Get
        Set(ByVal value As Double)
            _precoVenda = value
        End Set
    End Property

    ''' <summary>
    ''' SubTotal, Acrescimo, Desconto and Total are not derived from each other or from Quantidade
    ''' times PrecoVenda; each holds only what was assigned.
    ''' </summary>
    Private _subTotal As Double

    Public Property SubTotal() As Double
        Get
            Return _subTotal
        End Get
        Set(ByVal value As Double)
            _subTotal = value
        End Set
    End Property

    Private _acrescimo As Double

    Public Property Acrescimo() As Double
        Get
            Return _acrescimo
        End Get
        Set(ByVal value As Double)
            _acrescimo = value
        End Set
    End Property

    Private _desconto As Double

    Public Property Desconto() As Double
        Get
            Return _desconto
        End Get
        Set(ByVal value As Double)
            _desconto = value
        End Set
    End Property

    Private _total As Double
    Public Property Total() As Double
        Get
            Return _total
        End Get
        Set(ByVal value As Double)
            _total = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the setor as text, not as the SetorLancamento enum. Inside this class the name
    ''' SetorLancamento refers to this property, so the enum has to be written with its full
    ''' qualification here.
    ''' </summary>
    Private _setorLancamento As String
    Public Property SetorLancamento() As String
        Get
            Return _setorLancamento
        End Get
        Set(ByVal value As String)
            _setorLancamento = value
        End Set
    End Property

    Private _qtdTexto As String
    Public Property QtdTexto() As String
        Get
            Return _qtdTexto
        End Get
        Set(ByVal value As String)
            _qtdTexto = value
        End Set
    End Property

    Private _observacao As String
    Public Property Observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property

    ''' <summary>
    ''' Free text stored as given, with no link checked against the order's lists.
    ''' </summary>
    Private _grupoMontagem As String
    Public Property GrupoMontagem() As String
        Get
            Return _grupoMontagem
        End Get
        Set(ByVal value As String)
            _grupoMontagem = value
        End Set
    End Property
End Class
