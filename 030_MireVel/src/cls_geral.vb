''' <summary>
''' Plain settings holder. Every property stores and returns its field exactly as given. There is no
''' validation, no default beyond the language's own, and no change notification. A new instance
''' starts with Strings as Nothing, numbers at 0, Booleans False, Dates at Date.MinValue and enums
''' at their zero member. So it reflects none of the stored configuration until a caller fills it.
''' </summary>
Public Class cls_geral
    ''' <summary>
    ''' Map settings are split over three fields of different types. This one is a
    ''' GwEnum.Enuns.MapaEmpresa, _mapaProvedor is a GwEnum.Enuns.Mapa and _mapaChave is a String.
    ''' Each has its own property, and setting one changes neither of the others, so a caller that
    ''' changes the provider must update the key as well.
    ''' </summary>
    Private _mapaOpcao As GwEnum.Enuns.MapaEmpresa
    ''' <summary>
    ''' The parking group has two Boolean switches and four Strings, and nothing here links them.
    ''' The Strings can be filled while EstacionamentoHabilitado is False, and the switch can be
    ''' True while every String is still Nothing, so a caller must check both before using them.
    ''' </summary>
    Private _estacionamentoHabilitado As Boolean
    Private _estacionamentoEmpresa As String
    Private _estacionamentoChaveKey As String
    Private _estacionamentoApplicationId As String
    Private _estacionamentoHabilitarComprovante As Boolean
    ''' <summary>
    ''' Typed as String although the other parking switches are Boolean, so its meaning lies in the
    ''' text callers write and compare. A fresh instance holds Nothing here, not False.
    ''' </summary>
    Private _estacionamentoSolicitarVeiculo As String

    ''' <summary>
    ''' BI output uses three separate path Strings: _biDiretorio, _biDiretorioCompras and
    ''' _biDiretorioContas. None is built from another, so the purchases or accounts path stays
    ''' Nothing even after the main directory is set. _biHabitadoExportacao is only the switch
    ''' beside them.
    ''' </summary>
    Private _biDiretorio As String
    Private _biHabitadoExportacao As Boolean
    ''' <summary>
    ''' Money and rate settings mix Double and Decimal in this class. ServicoValor, LimiteCartao and
    ''' PercentualServicoBalcao are Double. LimitePendura, ValorMinimoBalcaoAuto and
    ''' PorcentagemBalcaoPdv are Decimal. Arithmetic combining the two types needs a conversion, and
    ''' Double sums can drift, as in 0.1 + 0.2 giving 0.30000000000000004.
    ''' </summary>
    Private _valorMaximoTrocoRepique As Double
    ''' <summary>
    ''' The service charge switch and its amount are separate fields. Turning Servico off leaves
    ''' ServicoValor as it was, so switching it back on brings back the old amount. Code that
    ''' charges service has to read both fields.
    ''' </summary>
    Private _servico As Boolean
    Private _servicoValor As Double
    Private _servicoNaoExibirMsgServico As Boolean
    Private _servicoSempreExibirNoRecebimento As Boolean
    Private _servicoExibirLinhaManual As Boolean
    Private _servicoPorSetor As Boolean
    ''' <summary>
    ''' Each print switch in this run is its own Boolean and starts False. On a fresh instance none
    ''' of these prints is on until the loading code assigns it.
    ''' </summary>
    Private _trabalharImpressoraProducao As Boolean
    Private _imprimirReciboPagamento As Boolean
    Private _imprimirCancelamentoProducao As Boolean
    ''' <summary>
    ''' Held as String, unlike the Boolean print switches around it. Callers read its text rather
    ''' than a True/False value.
    ''' </summary>
    Private _imprimirComprovanteCancelamentoTransferencia As String ' IMPRIMIR_COMPROVANTE_CANCELAMENTO_TRANSFERENCIA
    ''' <summary>
    ''' Several switches from here down are phrased in the negative, so True suppresses the action
    ''' and the default False leaves it in place. Reading one with the opposite sense flips the
    ''' behavior for every caller.
    ''' </summary>
    Private _naoImprimirFitaFechamento As Boolean
    Private _naoPedirSenhaParaDesconto As Boolean
    Private _naoImprimirRepique As Boolean
    ''' <summary>
    ''' Only a switch. No code in this class compares a balance with LimitePendura or with anything
    ''' else, so any such check lives in the caller.
    ''' </summary>
    Private _aceitarPenduraComSaldoNegativo As Boolean
    Private _naoImprimirLeituraXAbertura As Boolean
    Private _permitirDivisaoCupomFiscal As Boolean
    Private _emitirCupomFiscalSemImprimirDocumento As Boolean
    Private _naoFecharCaixaComMovimentoPendente As Boolean
    Private _realizarBaixaEstoqueOrcamento As Boolean
    'IMPRESSOES_FITA DE FECHAMENTO
    Private _fechamentoImprimirProdutosVendidos As Boolean
    Private _fechamentoImprimirProdutosCancelados As Boolean
    Private _fechamentoImprimirProdutosTransferidos As Boolean
    Private _fechamentoImprimirCuponsCancelados As Boolean
    Private _fechamentoImprimirCuponsRecebidos As Boolean
    Private _fechamentoImprimirAlteracaoQtd As Boolean

    ''' <summary>
    ''' Stored as a Double, while the tab limit _limitePendura is a Decimal. Comparing the two needs
    ''' a conversion such as CDec(LimiteCartao). A Double cannot hold 0.1 exactly, so testing it for
    ''' equality with a Decimal amount can miss by a tiny margin.
    ''' </summary>
    Private _limiteCartao As Double
    Private _pedirAtendenteModuloCartao As Boolean
    Private _agrupaPedidoPelaMesa As Boolean
    Private _pedirBelnonexFechamentoConta As Boolean

    'FREE PASS
    Private _imprimirFreePass As Boolean
    Private _palavraChaveFreePass As String
    Private _tituloFast As String
    'PORTARIA
    Private _habilitarCadastroPortaria As Boolean
    Private _portariaSemGerarCartao As Boolean
    Private _portariaAbrirTelaCadastro As Boolean
    Private _portariaGerarCartaoJaValidado As Boolean
    Private _portariaDocumentoPadrao As String
    'BALCAO
    Private _balcaoimprimirProducao As Boolean
    Private _balcaoSenhaPedido As Boolean
    Private _balcaoPedirNumeroPessoas As Boolean
    Private _balcaoPedirSenhaCancelamentoVenda As Boolean
    Private _balcaoIdentificarClienteVenda As Boolean
    Private _balcaoImprimirTick1a1 As Boolean
    Private _balcaoPalavraChaveTicket1a1 As String
    Private _balcaoTicketComCodigoBarras As Boolean

    'DELIVERY
    Private _financeiroBaseCalculo As ModoFinanceiro
    ''' <summary>
    ''' The delivery fee option and the fee amount are separate. DeliveryValorTaxa is a Double that
    ''' this class does not round, scale or check against the option chosen here.
    ''' </summary>
    Private _deliveryOpcaoTaxaConfig As DeliveryOpcaoTaxaConfig
    Private _deliveryValorTaxa As Double
    ''' <summary>
    ''' Delivery time and warning limit are plain Doubles with no unit set by this class, and both
    ''' start at 0. Nothing checks the warning limit against the delivery time, so either order is
    ''' stored.
    ''' </summary>
    Private _deliveryTempoEntrega As Double
    Private _deliveryTempoLimiteAviso As Double
    Private _deliveryPizzaPeloMaiorPreco As Boolean
    Private _deliveryNaoExibirObsNoLancamento As Boolean
    Private _deliveryImprimirComprovanteMotoboy As Boolean
    Private _deliveryImprimirExpedicaoFinalLancamento As Boolean
    Private _deliveryNaoimprimirExpedicaoNaExpedicao As Boolean
    Private _deliveryImprimirExpedicaoNaBaixa As Boolean
    ''' <summary>
    ''' These two are switches only; the delivery price table name is the String
    ''' _deliveryTabelaPreco further down. This class does not require a table name when
    ''' _deliveryTrabalharComTabelaPreco is True.
    ''' </summary>
    Private _deliveryTrabalharComTabelaPreco As Boolean
    Private _deliveryManterTabelaSelecionada As Boolean
    Private _naoPermitirCadastros As Boolean
    Private _baixarVendaPortal As Boolean
    Private _habilitarExportacaoProdutosDelivery As Boolean
    Private _habilitarBaixaFechamentos As Boolean
    Private _habilitarEnvioFechamentoCentral As Boolean
    ''' <summary>
    ''' Three separate fiscal message lines, each Nothing until assigned. When they are joined for
    ''' printing, VB's &amp; operator treats Nothing as an empty string, so "A" &amp; Nothing gives
    ''' "A" and an unset line adds no text.
    ''' </summary>
    Private _mensagemFiscal1 As String
    Private _mensagemFiscal2 As String
    Private _mensagemFiscal3 As String
    ''' <summary>
    ''' The NFC-e test environment switch is separate from _nfeHomologacao below. Setting one leaves
    ''' the other unchanged, so the two document types can point at different environments.
    ''' </summary>
    Private _nfceHomologacao As Boolean
    ''' <summary>
    ''' The certificate is described by six Strings plus two enum settings, and none is derived from
    ''' another here. Fields a caller does not use simply stay Nothing, and this class does not
    ''' check the set for completeness.
    ''' </summary>
    Private _certificadoCodigo As String
    Private _certificadoProvedor As String
    Private _certificadoConteiner As String
    Private _certificadoSenha As String
    Private _certificadoCaminho As String
    Private _certificadoSerial As String
    ''' <summary>
    ''' CertificadoTipo and CertificadoModelo are separate settings of different enum types. Setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Private _certificadoTipo As MireVel.TipoCertificadoEnum
    ''' <summary>
    ''' The NFC-e token id and client key are two Strings kept side by side. This class does not
    ''' require both to be filled together.
    ''' </summary>
    Private _nfceCodigoToken As String
    Private _nfceChaveCliente As String
    ''' <summary>
    ''' Starts at 0. Nothing here keeps it at 1 or more, so callers that loop on this count must
    ''' handle 0.
    ''' </summary>
    Private _impressaoTentativaImpressora As Integer
    'ENVIO FECHAMENTO CENTRAL
    Private _fechamentoProdutosVendidosGrupoSubGrupoListagem As Boolean
    Private _fechamentoProdutosVendidosSubGrupoListagem As Boolean
    Private _fechamentoProdutosVendidosGrupoSubgrupoAgrupado As Boolean
    Private _fechamentoProdutosVendidosSubGrupoAgrupado As Boolean
    Private _fechamentoProdutosVendidosAbc As Boolean
    Private _fechamentoProdutosVendidosPorHoraListagem As Boolean
    Private _fechamentoProdutosVendidosPorHoraAgrupado As Boolean
    Private _fechamentoProdutosVendidosModuloListagem As Boolean
    Private _fechamentoProdutosVendidosModuloAgrupado As Boolean
    Private _fechamentoProdutosVendidosPeriodoListagem As Boolean
    Private _fechamentoProdutosVendidosPeriodoAgrupado As Boolean
    Private _fechamentoProdutosVendidosAtendenteListagem As Boolean
    Private _fechamentoProdutosVendidosAtendenteAgrupado As Boolean
    Private _fechamentoProdutosVendidosInsumosListagem As Boolean
    Private _fechamentoProdutosVendidosInsumosAgrupado As Boolean
    Private _fechamentoProdutosVendidosInsumosFornecedorListagem As Boolean
    Private _fechamentoProdutosVendidosInsumosFornecedorAgrupado As Boolean
    ''' <summary>
    ''' From here the report switches have a single field each, with no listing or grouped variant.
    ''' Each is set on its own like the pairs above.
    ''' </summary>
    Private _fechamentoPosicaoEstoque As Boolean
    Private _fechamentoProdutosVendidosCMV As Boolean
    Private _fechamentoProdutosVendidosProdutosFracionados As Boolean
    Private _fechamentoProdutosExcluidos As Boolean
    Private _fechamentoCuponsExcluidos As Boolean
    Private _fechamentoAcertoSaldoPendura As Boolean
    Private _fechamentoPagamentos As Boolean
    Private _fechamentoRetiradas As Boolean
    Private _fechamentoEsperaBalcao As Boolean
    Private _fechamentoTrocoExtra As Boolean
    Private _fechamentoDesistenciaBalcao As Boolean
    Private _fechamentoMovimentoPendente As Boolean
    Private _fechamentoDescontosRealizados As Boolean
    ''' <summary>
    ''' Stands apart from _habilitarEnvioFechamentoCentral; this class does not require either
    ''' switch for the other.
    ''' </summary>
    Private _smsEnvioFechamento As Boolean
    ''' <summary>
    ''' The label model is an enum that starts at its zero member. The check digit kept below is a
    ''' separate Integer, and neither field is validated against the other.
    ''' </summary>
    Private _balancaModeloEtiqueta As BalancaModeloEtiquetaEnum
    ''' <summary>
    ''' Stored as any Integer and starts at 0. No range is enforced here.
    ''' </summary>
    Private _balancaDigitoVerificador As Integer
    ''' <summary>
    ''' Counter identification is held in three places: this Boolean, _balcaoIdentificarClienteVenda
    ''' above and the enum _balcaoIdentificacaoOpcao further down. They are set independently and
    ''' this class does not reconcile them, so each caller reads the one it relies on.
    ''' </summary>
    Private _balcaoIdentificarVenda As Boolean
    ''' <summary>
    ''' Kept exactly as given. No text inside it is expanded or checked here.
    ''' </summary>
    Private _balcaoMsgPadraoSmsPedido As String
    Private _recalcularServicoDesconto As Boolean
    'IFOOD (CONFIG)
    Private _ifoodUserName As String
    Private _ifoodPassword As String
    ''' <summary>
    ''' The field and its property IfoodImportacaoAtomatica both use the spelling Atomatica, so a
    ''' search for Automatica finds neither.
    ''' </summary>
    Private _ifoodImportacaoAtomatica As Boolean
    Private _ifoodMerchantId As String
    'MENSAGENS PADRAO
    Private _mensagemPreConta1 As String
    Private _mensagemPreConta2 As String
    Private _mensagemPreConta3 As String
    Private _mensagemPreContaImprimir As Boolean
    Private _mesaPosicaoMesa As Boolean
    ' CATRACA
    Private _catraca As Boolean
    Private _catracaModelo As ModeloCatracaEnum
    Private _catracaServidor As String
    ' CLUBE
    Private _clubeIntegracao As Boolean
    Private _clubeEmpresa As ClubeEmpresasEnum
    Private _clubeServidor As String

    Private _portariaNaoObrigarTelefone As Boolean
    Private _portariaObrigarEntrada As Boolean
    ''' <summary>
    ''' DataTable settings have no initializer and stay Nothing until assigned. Check for Nothing
    ''' before reading Rows.
    ''' </summary>
    Private _deliveryPontosAreaAtendimento As DataTable

    Private _dtAppTerceiros As DataTable
    ''' <summary>
    ''' The app print and automatic settlement switches are plain Booleans. None of them depends on
    ''' _dtAppTerceiros having been assigned.
    ''' </summary>
    Private _appImprimirPedido As Boolean
    Private _appImprimirExpedicao As Boolean
    Private _appImprimirComprovanteCartao As Boolean
    Private _appBaixaAutomatica As Boolean
    Private _appImprimirDanfe As Boolean
    Private _appEnviarEmail As Boolean
    ''' <summary>
    ''' A String only. This class neither loads nor checks anything it may name.
    ''' </summary>
    Private _logoEmpresa As String
    ''' <summary>
    ''' Not the same setting as _imprimirComprovanteCancelamentoTransferencia above. That one is a
    ''' String, and this one is a Boolean with its own property, ImprimirComprovanteDeTransferencia.
    ''' </summary>
    Private _imprimirComprovanteDeTransferencia As Boolean


    ''' <summary>
    ''' Virtual manager alert switches are kept as Integer 1 or 0, not Boolean. Writing them only
    ''' through the Boolean properties further down keeps each field at 0 or 1. The default 0 reads
    ''' as False.
    ''' </summary>
    Private _gerenteVirtualAtivar As Integer
    Private _gerenteVirtualReabertura As Integer
    Private _gerenteVirtualExclusao As Integer
    Private _gerenteVirtualTrasnferencia As Integer
    Private _gerenteVirtualCancelamentoCupom As Integer
    Private _gerenteVirtualEsperaBalcao As Integer
    Private _gerenteVirtualAgrupamento As Integer
    Private _gerenteVirtualCancelamentoLancamento As Integer
    Private _gerenteVirtualCancelamentoAgrupamento As Integer
    Private _gerenteVirtualDesconto As Integer
    Private _gerenteVirtualSemServico As Integer
    Private _gerenteVirtualDesagrupamento As Integer
    Private _gerenteVirtualFinalizaDelivery As Integer
    Private _gerenteVirtualExpedicao As Integer
    Private _gerenteVirtualCancelamentoExpedicao As Integer
    Private _gerenteVirtualOcorrencia As Integer
    ''' <summary>
    ''' Created with the object, so GerenteVirtual returns an instance without prior assignment. It
    ''' becomes Nothing only if a caller assigns Nothing.
    ''' </summary>
    Private _gerenteVirtual As New cls_gerente_virtual
    ''' <summary>
    ''' Held apart from the _gerenteVirtual object. Replacing that object leaves this table in
    ''' place, and replacing this table leaves the object unchanged.
    ''' </summary>
    Private _gerenteVirtualListagemTelefone As DataTable
    ' Cadastro de produtos
    Private _pedirSenhaAtendente As Boolean

    ''' <summary>
    ''' Only stored here. AceitarPenduraComSaldoNegativo and PenduraNaoDebito are separate switches,
    ''' and no code in this class compares a balance with this limit.
    ''' </summary>
    Private _limitePendura As Decimal
    ''' <summary>
    ''' Created with the object, so ListagemFintechs starts as an empty list rather than Nothing.
    ''' </summary>
    Private _listagemFintechs As New List(Of cls_model_fintechs)
    ''' <summary>
    ''' The getter hands out the same list instance, so Add or Remove by a caller changes this
    ''' configuration directly. The setter replaces the list, and callers still holding the old
    ''' reference keep working on the old list.
    ''' </summary>
    Public Property ListagemFintechs() As List(Of cls_model_fintechs)
        Get
            Return _listagemFintechs
        End Get
        Set(value As List(Of cls_model_fintechs))
            ' The setter also accepts Nothing. After that the getter returns Nothing, and a
            ' caller's Add on the result throws NullReferenceException.
            _listagemFintechs = value
        End Set
    End Property

    'DELIVERY
    Private _cardapioDigitalSubgrupo As String
    ''' <summary>
    ''' Declared next to its property, unlike most fields here. Like the other enum fields it starts
    ''' at the zero member of GwEnum.Enuns.ModeloImpressaoPedido until assigned.
    ''' </summary>
    Private _layoutImpressaoPedido As GwEnum.Enuns.ModeloImpressaoPedido
    Public Property LayoutImpressaoPedido() As GwEnum.Enuns.ModeloImpressaoPedido
        Get
            Return _layoutImpressaoPedido
        End Get
        Set(value As GwEnum.Enuns.ModeloImpressaoPedido)
            _layoutImpressaoPedido = value
        End Set
    End Property
    Private _deliveryDiretoTokenId As String
    Private _mapaChave As String
    Private _mapaProvedor As GwEnum.Enuns.Mapa
    ''' <summary>
    ''' Delivery order and dispatch layouts are Strings, separate from the enum
    ''' _layoutImpressaoPedido above. This class does not choose between them or derive one from
    ''' another.
    ''' </summary>
    Private _deliveryLayoutPedido As String
    Private _deliveryLayoutExpedicao As String
    Private _cartaoEntregaMesa As Boolean
    ''' <summary>
    ''' Service charge and delivery fee each have their own switch for issuing as a surcharge.
    ''' Setting one leaves the other unchanged.
    ''' </summary>
    Private _servicoEmitirAcrescimo As Boolean
    Private _taxaEntregaEmitirAcrescimo As Boolean
    Private _restringirMesaSemServico As Boolean
    Private _fechamentoSomenteBordero As Boolean
    ''' <summary>
    ''' No initializer, so MicroTerminais is Nothing until assigned. A For Each over it before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private _microTerminais As List(Of GwUtil.Tabelas.gw_terminal_config)
    Private _nfeReducaoIcmsPisCofins As Boolean
    Private _balcaoIdentificacaoOpcao As GwEnum.Enuns.BalcaoIdentificacaoOpcao
    ''' <summary>
    ''' The pre-bill rule for zero-priced products is separate from _expedicaoSemProdutoZero further
    ''' down. Each print path reads its own switch.
    ''' </summary>
    Private _preContaSemProdutoZero As Boolean
    Private _repetirCabecalhoMesaCartao As Boolean

    Private _reciboResumoVenda As Boolean
    Private _nfeHomologacao As Boolean
    ''' <summary>
    ''' Numbering values for NF-e, and below for NFS-e, are only held here. Nothing in this class
    ''' advances, checks or persists them.
    ''' </summary>
    Private _nfeSerie As Long
    Private _nfeNumero As Long
    Private _naoPreencherValorEnterBaixa As Boolean
    Private _exportarVersaoAnterior As Boolean
    ' Ifood Variaveis Banco de Dados
    Private _ifoodAuthorizationCode As String
    Private _ifoodUserCode As String
    Private _ifoodAuthorizationCodeVerifier As String
    Private _ifoodToken As String
    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue, which compares earlier than any real date. An
    ''' expiry that was never set therefore always reads as already past.
    ''' </summary>
    Private _ifoodDataExpiraToken As Date

    ''' <summary>
    ''' The refresh token and its expiry follow the same pattern as the access token: two fields
    ''' written one at a time, with nothing keeping them in step.
    ''' </summary>
    Private _ifood_refreshToken As String
    Private _ifood_data_expiracao_refresh_token As Date

    ''' <summary>
    ''' Two switches stored apart. This class does not require _nfeMonitoraCnpj to be True when
    ''' _nfeMonitoraCnpjCiencia is True.
    ''' </summary>
    Private _nfeMonitoraCnpj As Boolean
    Private _nfeMonitoraCnpjCiencia As Boolean
    Private _certificadoModelo As GwEnum.Enuns.CertificadoModelo

    ''' <summary>
    ''' Table self-service and release after validation are independent switches. Either can be True
    ''' while the other is False.
    ''' </summary>
    Private _autoAtendimentoMesa As Boolean
    Private _liberarMesaMedianteValidacao As Boolean
    Private _ifoodLojaTeste As Boolean
    Private _ifoodClientID As String
    Private _ifoodClientSecret As String

    Private _financeiroContasAddComissao As Boolean

    Private _deliveryNaoDespacharNoMktplace As Boolean

    ''' <summary>
    ''' Backup times also start at Date.MinValue until assigned.
    ''' </summary>
    Private _backupHoraInicio As Date
    Private _backupUltimo As Date
    ''' <summary>
    ''' Backup targets come in three sets: a provider with user, password and token, an FTP server
    ''' with URL, user, password and _backupFtpPorta, and error reporting by phone or email. Each
    ''' set has its own Boolean switch, and no code in this class checks that a set's Strings are
    ''' filled when its switch is True.
    ''' </summary>
    Private _backupCopia As String
    Private _backupProvedorAtivo As Boolean
    Private _backupProvedor As String
    Private _backupProvedorUser As String
    Private _backupProvedorPassWord As String
    Private _backupProvedorToken As String
    Private _backupFtpAtivo As Boolean
    Private _backupFtpUrl As String
    Private _backupFtpUser As String
    Private _backupFtpPassWord As String
    Private _backupErroAtivo As Boolean
    ''' <summary>
    ''' The error contact keeps area code and number as two Strings, as _dddWhatsGerencia and
    ''' _telefoneGerencia do. Joining them into one number is left to the caller.
    ''' </summary>
    Private _backupErroDdd As String
    Private _backupErroTelefone As String
    Private _backupErroEmail As String
    Private _backupLogAtivo As Boolean
    ''' <summary>
    ''' Starts at 0. The usual FTP port 21 is not applied here, so a caller must supply the port.
    ''' </summary>
    Private _backupFtpPorta As Integer
    Private _backupNaoRealizarContent As Boolean
    Private _backupDiretorioPadrao As String
    ''' <summary>
    ''' Area code and phone are separate Strings and are kept while _whatsappGerencia is False.
    ''' </summary>
    Private _whatsappGerencia As Boolean
    Private _dddWhatsGerencia As String
    Private _telefoneGerencia As String

    ''' <summary>
    ''' The external menu switch and its link are separate, and the link keeps its text while the
    ''' switch is False. The property for the link is spelled LinkCardapioEsterno.
    ''' </summary>
    Private _cardapioExterno As Boolean
    Private _linkCardapioExterno As String
    Private _monitorNaoNotificarOcorrencia As Boolean

    Private _controleStatusMesaDesabilitado As Boolean
    Private _estoquePadrao As String
    ''' <summary>
    ''' ERP settings are a switch, an enum for the software and three Strings for user, password and
    ''' entity, with _erpDataBase declared further down. This class only stores them.
    ''' </summary>
    Private _erpIntegracao As Boolean
    Private _erpSoftware As GwEnum.Enuns.ErpSoftware
    Private _erpUsuario As String
    Private _erpSenha As String
    Private _erpEntidade As String
    ''' <summary>
    ''' FinanceiroTravaModelo starts at the enum's zero member until assigned.
    ''' </summary>
    Private _financeiroTravaModelo As GwEnum.Enuns.FinanceiroTravaLancamento
    ''' <summary>
    ''' Lower and upper limits come in Menor/Maior pairs for competence, due date and cash. The
    ''' setters accept any Integer. Nothing here keeps Menor at or below Maior, and both start at 0.
    ''' </summary>
    Private _financeiroTravaCompetenciaMenor As Integer
    Private _financeiroTravaCompetenciaMaior As Integer
    Private _financeiroTravaVencimentoMenor As Integer
    Private _financeiroTravaVencimentoMaior As Integer
    Private _financeiroTravaCaixaMenor As Integer
    Private _financeiroTravaCaixaMaior As Integer
    Private _aumentaFonteObsPedido As Boolean

    Private _portariaPreCadastro As Boolean
    Private _portariaVincularMesa As Boolean
    Private _portariaVincularDependente As Boolean
    ''' <summary>
    ''' A general switch separate from _backupProvedorAtivo, _backupFtpAtivo, _backupErroAtivo and
    ''' _backupLogAtivo. Those are not turned off here when this one is False, so callers test this
    ''' switch first.
    ''' </summary>
    Private _backup As Boolean
    ''' <summary>
    ''' Three numbered FTP switches for closing. Each is independent and starts False.
    ''' </summary>
    Private _fechamentoFtp1 As Boolean
    Private _fechamentoFtp2 As Boolean
    Private _fechamentoFtp3 As Boolean
    Private _deliveryNaoControlaAreaAtendimento As Boolean

    ''' <summary>
    ''' One receipt switch for each of Mesa, Cartao, Balcao and Delivery, with no shared switch over
    ''' them, so each module is set on its own.
    ''' </summary>
    Private _reciboMesa As Boolean
    Private _reciboCartao As Boolean
    Private _reciboBalcao As Boolean
    Private _reciboDelivery As Boolean

    Private _penduraNaoDebito As Boolean
    ''' <summary>
    ''' One price table name for each module, each a String that starts as Nothing. This class
    ''' supplies no fallback table for an unset module.
    ''' </summary>
    Private _deliveryTabelaPreco As String
    Private _balcaoTabelaPreco As String
    Private _mesaTabelaPreco As String
    Private _cartaoTabelaPreco As String
    Private _portariaRecebimentoObrigatorio As Boolean
    Private _portariaObrigatorioDocumento As Boolean
    Private _deliveryNaoExibirObsExpedicao As Boolean
    Private _habilitarServicoBalcao As Boolean
    ''' <summary>
    ''' The counter service settings come in two independent sets. HabilitarServicoBalcao goes with
    ''' the Double PercentualServicoBalcao. ServicoBalcaoPdv goes with the Decimal
    ''' PorcentagemBalcaoPdv. Changing one set does not touch the other.
    ''' </summary>
    Private _percentualServicoBalcao As Double
    Private _economiaMemoria As Boolean
    Private _expedicaoSemProdutoZero As Boolean
    Private _financeiroPermitirPlanoConta As Boolean
    Private _observacaoSeparada As Boolean
    Private _fechamentoProdutosPerdas As Boolean
    ''' <summary>
    ''' Layout choices are held as free Strings, not checked against any list of layouts.
    ''' </summary>
    Private _layoutListagemProdutoLancamento As String
    Private _autoAceitarPagamento As Boolean
    Private _deliveryLayoutListaPedidos As String
    Private _financeiroPermitirExcluirPagamento As Boolean

    Private _valorMinimoBalcaoAuto As Decimal
    ''' <summary>
    ''' A single String despite the plural name. How several stores are written inside it is decided
    ''' by the code that fills and reads it.
    ''' </summary>
    Private _biLojas As String
    Private _servicoBalcaoPdv As Boolean
    Private _porcentagemBalcaoPdv As Decimal
    Private _reciboExibirModulo As Boolean
    Private _reciboExibirCodigoBarras As Boolean
    Private _biDiretorioCompras As String
    Private _biDiretorioContas As String
    Private _biArquivoAcumulado As Boolean
    Private _ifoodObs As String
    Private _autoAtendimentoNotificaTabletsBaixaNaMesa As Boolean
    Private _cartaoVisualizarQtdPessoas As Boolean
    Private _ignorarSetorLancamento As Boolean
    Private _descricaoModulo As String
    Private _atualziarVendasGwLive As Boolean

    Private _senha_produto_nao_finalizado_mesa_cartao As Boolean
    Private _destacarPedidoAutoAtendimentoProducao As Boolean
    Private _reimprimirPedidoProducao As Boolean
    Private _naoPermitirDataEmissaoFutura As Boolean
    ''' <summary>
    ''' Three stock request switches, each independent and starting False.
    ''' </summary>
    Private _estoqueSelecaoDestinoSolicitacao As Boolean
    Private _estoqueOcultaQtdUnCompra As Boolean
    Private _estoqueSolicitacaoNaoPermitirMesmaLoja As Boolean

    ''' <summary>
    ''' Declared with the stock fields, but its property is ErpDataBase. Until assigned it holds the
    ''' zero member of GwEnum.Enuns.DataMovimento.
    ''' </summary>
    Private _erpDataBase As GwEnum.Enuns.DataMovimento

    ''' <summary>
    ''' The NFS-e tax regime enum starts at its zero member. This class stores it apart from the
    ''' NF-e settings.
    ''' </summary>
    Private _nfseRegimeTributario As GwEnum.Enuns.RegimeTributario
    ''' <summary>
    ''' NFS-e series, number and batch are stored as Long and start at 0. Nothing here increments
    ''' them.
    ''' </summary>
    Private _nfseSerie As Long
    Private _nfseNumero As Long
    Private _nfseLote As Long
    Private _nfeAssincrono As Boolean
    Private _financeiroRelatorioSimulado As Boolean

    ''' <summary>
    ''' Two NFC-e offline switches, for status and for the receipt, set independently of each other
    ''' and of _nfceHomologacao.
    ''' </summary>
    Private _nfceStatusOffLine As Boolean
    Private _nfceCupomOffLine As Boolean

    Private _financeiro_permitir_alterar_contas_vinculadas As Boolean
    Private _imprimir_transferencia_producao As Boolean

    ''' <summary>
    ''' A String rather than an enum, so the accepted values are whatever callers compare it with.
    ''' </summary>
    Private _padraoEmissaoNfce As String
    Private _focarTelaVenda As Boolean
    Private _nfseAtivo As Boolean
    ''' <summary>
    ''' A Long that starts at 0, kept beside _nfseAtivo. This class does not require a code when
    ''' _nfseAtivo is True.
    ''' </summary>
    Private _nfseCodigoServico As Long

    ''' <summary>
    ''' Written with As after the name and no parentheses, like several properties near the top.
    ''' This form behaves the same as the ones declared with ().
    ''' </summary>
    Public Property MapaOpcao As GwEnum.Enuns.MapaEmpresa
        Get
            Return _mapaOpcao
        End Get
        Set(value As GwEnum.Enuns.MapaEmpresa)
            _mapaOpcao = value
        End Set
    End Property

    Public Property NfseCodigoServico As Long
        Get
            Return _nfseCodigoServico
        End Get
        Set(value As Long)
            _nfseCodigoServico = value
        End Set
    End Property

    Public Property NfseAtivo As Boolean
        Get
            Return _nfseAtivo
        End Get
        Set(value As Boolean)
            _nfseAtivo = value
        End Set
    End Property

    Public Property FocarTelaVenda As Boolean
        Get
            Return _focarTelaVenda
        End Get
        Set(value As Boolean)
            _focarTelaVenda = value
        End Set
    End Property

    Public Property PadraoEmissaoNfce As String
        Get
            Return _padraoEmissaoNfce
        End Get
        Set(value As String)
            _padraoEmissaoNfce = value
        End Set
    End Property

    Public Property Imprimir_transferencia_producao As Boolean
        Get
            Return _imprimir_transferencia_producao
        End Get
        Set(value As Boolean)
            _imprimir_transferencia_producao = value
        End Set
    End Property

    Public Property Financeiro_permitir_alterar_contas_vinculadas As Boolean
        Get
            Return _financeiro_permitir_alterar_contas_vinculadas
        End Get
        Set(value As Boolean)
            _financeiro_permitir_alterar_contas_vinculadas = value
        End Set
    End Property

    Public Property NfceCupomOffLine As Boolean
        Get
            Return _nfceCupomOffLine
        End Get
        Set(value As Boolean)
            _nfceCupomOffLine = value
        End Set
    End Property


    Public Property NfceStatusOffLine As Boolean
        Get
            Return _nfceStatusOffLine
        End Get
        Set(value As Boolean)
            _nfceStatusOffLine = value
        End Set
    End Property

    Public Property EstacionamentoSolicitarVeiculo As String
        Get
            Return _estacionamentoSolicitarVeiculo
        End Get
        Set(value As String)
            _estacionamentoSolicitarVeiculo = value
        End Set
    End Property

    Public Property EstacionamentoHabilitarComprovante As Boolean
        Get
            Return _estacionamentoHabilitarComprovante
        End Get
        Set(value As Boolean)
            _estacionamentoHabilitarComprovante = value
        End Set
    End Property

    Public Property EstacionamentoApplicationId As String
        Get
            Return _estacionamentoApplicationId
        End Get
        Set(value As String)
            _estacionamentoApplicationId = value
        End Set
    End Property

    Public Property EstacionamentoChaveKey As String
        Get
            Return _estacionamentoChaveKey
        End Get
        Set(value As String)
            _estacionamentoChaveKey = value
        End Set
    End Property

    Public Property EstacionamentoEmpresa As String
        Get
            Return _estacionamentoEmpresa
        End Get
        Set(value As String)
            _estacionamentoEmpresa = value
        End Set
    End Property

    Public Property EstacionamentoHabilitado As Boolean
        Get
            Return _estacionamentoHabilitado
        End Get
        Set(value As Boolean)
            _estacionamentoHabilitado = value
        End Set
    End Property

    Public Property FinanceiroRelatorioSimulado As Boolean
        Get
            Return _financeiroRelatorioSimulado
        End Get
        Set(value As Boolean)
            _financeiroRelatorioSimulado = value
        End Set
    End Property

    Public Property NfeAssincrono As Boolean
        Get
            Return _nfeAssincrono
        End Get
        Set(value As Boolean)
            _nfeAssincrono = value
        End Set
    End Property

    ''' <summary>
    ''' VB identifiers are case-insensitive, so NFseLote and NfseLote are one name. Callers may
    ''' write either casing, and no second member differing only by case can be added.
    ''' </summary>
    Public Property NFseLote As Long
        Get
            Return _nfseLote
        End Get
        Set(value As Long)
            _nfseLote = value
        End Set
    End Property

    Public Property NfseNumero As Long
        Get
            Return _nfseNumero
        End Get
        Set(value As Long)
            _nfseNumero = value
        End Set
    End Property

    Public Property NfseSerie As Long
        Get
            Return _nfseSerie
        End Get
        Set(value As Long)
            _nfseSerie = value
        End Set
    End Property

    Public Property NfseRegimeTributario As GwEnum.Enuns.RegimeTributario
        Get
            Return _nfseRegimeTributario
        End Get
        Set(value As GwEnum.Enuns.RegimeTributario)
            _nfseRegimeTributario = value
        End Set
    End Property

    Public Property ErpDataBase As GwEnum.Enuns.DataMovimento
        Get
            Return _erpDataBase
        End Get
        Set(value As GwEnum.Enuns.DataMovimento)
            _erpDataBase = value
        End Set
    End Property

    Public Property EstoqueSolicitacaoNaoPermitirMesmaLoja() As Boolean
        Get
            Return _estoqueSolicitacaoNaoPermitirMesmaLoja
        End Get
        Set(ByVal value As Boolean)
            _estoqueSolicitacaoNaoPermitirMesmaLoja = value
        End Set
    End Property

    Public Property EstoqueOcultaQtdUnCompra() As Boolean
        Get
            Return _estoqueOcultaQtdUnCompra
        End Get
        Set(ByVal value As Boolean)
            _estoqueOcultaQtdUnCompra = value
        End Set
    End Property

    Public Property EstoqueSelecaoDestinoSolicitacao() As Boolean
        Get
            Return _estoqueSelecaoDestinoSolicitacao
        End Get
        Set(ByVal value As Boolean)
            _estoqueSelecaoDestinoSolicitacao = value
        End Set
    End Property

    Public Property NaoPermitirDataEmissaoFutura() As Boolean
        Get
            Return _naoPermitirDataEmissaoFutura
        End Get
        Set(ByVal value As Boolean)
            _naoPermitirDataEmissaoFutura = value
        End Set
    End Property

    Public Property ReimprimirPedidoProducao() As Boolean
        Get
            Return _reimprimirPedidoProducao
        End Get
        Set(ByVal value As Boolean)
            _reimprimirPedidoProducao = value
        End Set
    End Property

    Public Property DestacarPedidoAutoAtendimentoProducao() As Boolean
        Get
            Return _destacarPedidoAutoAtendimentoProducao
        End Get
        Set(ByVal value As Boolean)
            _destacarPedidoAutoAtendimentoProducao = value
        End Set
    End Property

    Public Property Senha_produto_nao_finalizado_mesa_cartao() As Boolean
        Get
            Return _senha_produto_nao_finalizado_mesa_cartao
        End Get
        Set(ByVal value As Boolean)
            _senha_produto_nao_finalizado_mesa_cartao = value
        End Set
    End Property
    Public Property DescricaoModulo() As String
        Get
            Return _descricaoModulo
        End Get
        Set(ByVal value As String)
            _descricaoModulo = value
        End Set
    End Property
    Public Property IgnorarSetorLancamento() As Boolean
        Get
            Return _ignorarSetorLancamento
        End Get
        Set(ByVal value As Boolean)
            _ignorarSetorLancamento = value
        End Set
    End Property
    Public Property CartaoVisualizarQtdPessoas() As Boolean
        Get
            Return _cartaoVisualizarQtdPessoas
        End Get
        Set(ByVal value As Boolean)
            _cartaoVisualizarQtdPessoas = value
        End Set
    End Property
    Public Property IfoodObs() As String
        Get
            Return _ifoodObs
        End Get
        Set(ByVal value As String)
            _ifoodObs = value
        End Set
    End Property
    Public Property AutoAtendimentoNotificaTabletsBaixaNaMesa() As Boolean
        Get
            Return _autoAtendimentoNotificaTabletsBaixaNaMesa
        End Get
        Set(ByVal value As Boolean)
            _autoAtendimentoNotificaTabletsBaixaNaMesa = value
        End Set
    End Property
    Public Property BiArquivoAcumulado() As Boolean
        Get
            Return _biArquivoAcumulado
        End Get
        Set(ByVal value As Boolean)
            _biArquivoAcumulado = value
        End Set
    End Property
    Public Property BiDiretorioContas() As String
        Get
            Return _biDiretorioContas
        End Get
        Set(ByVal value As String)
            _biDiretorioContas = value
        End Set
    End Property
    Public Property BiDiretorioCompras() As String
        Get
            Return _biDiretorioCompras
        End Get
        Set(ByVal value As String)
            _biDiretorioCompras = value
        End Set
    End Property
    Public Property ReciboExibirCodigoBarras() As Boolean
        Get
            Return _reciboExibirCodigoBarras
        End Get
        Set(ByVal value As Boolean)
            _reciboExibirCodigoBarras = value
        End Set
    End Property
    Public Property ReciboExibirModulo() As Boolean
        Get
            Return _reciboExibirModulo
        End Get
        Set(ByVal value As Boolean)
            _reciboExibirModulo = value
        End Set
    End Property

    Public Property PorcentagemBalcaoPdv() As Decimal
        Get
            Return _porcentagemBalcaoPdv
        End Get
        Set(ByVal value As Decimal)
            _porcentagemBalcaoPdv = value
        End Set
    End Property
    Public Property ServicoBalcaoPdv() As Boolean
        Get
            Return _servicoBalcaoPdv
        End Get
        Set(ByVal value As Boolean)
            _servicoBalcaoPdv = value
        End Set
    End Property
    Public Property BiLojas() As String
        Get
            Return _biLojas
        End Get
        Set(ByVal value As String)
            _biLojas = value
        End Set
    End Property
    Public Property ValorMinimoBalcaoAuto() As Decimal
        Get
            Return _valorMinimoBalcaoAuto
        End Get
        Set(ByVal value As Decimal)
            _valorMinimoBalcaoAuto = value
        End Set
    End Property
    Public Property FinanceiroPermitirExcluirPagamento() As Boolean
        Get
            Return _financeiroPermitirExcluirPagamento
        End Get
        Set(ByVal value As Boolean)
            _financeiroPermitirExcluirPagamento = value
        End Set
    End Property
    Public Property BiHabitadoExportacao() As Boolean
        Get
            Return _biHabitadoExportacao
        End Get
        Set(ByVal value As Boolean)
            _biHabitadoExportacao = value
        End Set
    End Property
    Public Property BiDiretorio() As String
        Get
            Return _biDiretorio
        End Get
        Set(ByVal value As String)
            _biDiretorio = value
        End Set
    End Property
    Public Property DeliveryLayoutListaPedidos() As String
        Get
            Return _deliveryLayoutListaPedidos
        End Get
        Set(ByVal value As String)
            _deliveryLayoutListaPedidos = value
        End Set
    End Property
    Public Property AutoAceitarPagamento() As Boolean
        Get
            Return _autoAceitarPagamento
        End Get
        Set(ByVal value As Boolean)
            _autoAceitarPagamento = value
        End Set
    End Property
    Public Property LayoutListagemProdutoLancamento() As String
        Get
            Return _layoutListagemProdutoLancamento
        End Get
        Set(ByVal value As String)
            _layoutListagemProdutoLancamento = value
        End Set
    End Property
    Public Property FechamentoProdutosPerdas() As Boolean
        Get
            Return _fechamentoProdutosPerdas
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosPerdas = value
        End Set
    End Property
    Public Property ObservacaoSeparada() As Boolean
        Get
            Return _observacaoSeparada
        End Get
        Set(ByVal value As Boolean)
            _observacaoSeparada = value
        End Set
    End Property
    Public Property FinanceiroPermitirPlanoConta() As Boolean
        Get
            Return _financeiroPermitirPlanoConta
        End Get
        Set(ByVal value As Boolean)
            _financeiroPermitirPlanoConta = value
        End Set
    End Property
    Public Property ExpedicaoSemProdutoZero() As Boolean
        Get
            Return _expedicaoSemProdutoZero
        End Get
        Set(ByVal value As Boolean)
            _expedicaoSemProdutoZero = value
        End Set
    End Property
    Public Property EconomiaMemoria() As Boolean
        Get
            Return _economiaMemoria
        End Get
        Set(ByVal value As Boolean)
            _economiaMemoria = value
        End Set
    End Property
    Public Property PercentualServicoBalcao() As Double
        Get
            Return _percentualServicoBalcao
        End Get
        Set(ByVal value As Double)
            _percentualServicoBalcao = value
        End Set
    End Property
    Public Property HabilitarServicoBalcao() As Boolean
        Get
            Return _habilitarServicoBalcao
        End Get
        Set(ByVal value As Boolean)
            _habilitarServicoBalcao = value
        End Set
    End Property
    Public Property DeliveryNaoExibirObsExpedicao() As Boolean
        Get
            Return _deliveryNaoExibirObsExpedicao
        End Get
        Set(ByVal value As Boolean)
            _deliveryNaoExibirObsExpedicao = value
        End Set
    End Property
    Public Property PortariaObrigatorioDocumento() As Boolean
        Get
            Return _portariaObrigatorioDocumento
        End Get
        Set(ByVal value As Boolean)
            _portariaObrigatorioDocumento = value
        End Set
    End Property
    Public Property PortariaRecebimentoObrigatorio() As Boolean
        Get
            Return _portariaRecebimentoObrigatorio
        End Get
        Set(ByVal value As Boolean)
            _portariaRecebimentoObrigatorio = value
        End Set
    End Property
    Public Property CartaoTabelaPreco() As String
        Get
            Return _cartaoTabelaPreco
        End Get
        Set(ByVal value As String)
            _cartaoTabelaPreco = value
        End Set
    End Property
    Public Property MesaTabelaPreco() As String
        Get
            Return _mesaTabelaPreco
        End Get
        Set(ByVal value As String)
            _mesaTabelaPreco = value
        End Set
    End Property
    Public Property BalcaoTabelaPreco() As String
        Get
            Return _balcaoTabelaPreco
        End Get
        Set(ByVal value As String)
            _balcaoTabelaPreco = value
        End Set
    End Property
    Public Property DeliveryTabelaPreco() As String
        Get
            Return _deliveryTabelaPreco
        End Get
        Set(ByVal value As String)
            _deliveryTabelaPreco = value
        End Set
    End Property
    Public Property PenduraNaoDebito() As Boolean
        Get
            Return _penduraNaoDebito
        End Get
        Set(ByVal value As Boolean)
            _penduraNaoDebito = value
        End Set
    End Property
    Public Property ReciboDelivery() As Boolean
        Get
            Return _reciboDelivery
        End Get
        Set(ByVal value As Boolean)
            _reciboDelivery = value
        End Set
    End Property
    Public Property ReciboBalcao() As Boolean
        Get
            Return _reciboBalcao
        End Get
        Set(ByVal value As Boolean)
            _reciboBalcao = value
        End Set
    End Property
    Public Property ReciboCartao() As Boolean
        Get
            Return _reciboCartao
        End Get
        Set(ByVal value As Boolean)
            _reciboCartao = value
        End Set
    End Property
    Public Property ReciboMesa() As Boolean
        Get
            Return _reciboMesa
        End Get
        Set(ByVal value As Boolean)
            _reciboMesa = value
        End Set
    End Property
    Public Property DeliveryNaoControlaAreaAtendimento() As Boolean
        Get
            Return _deliveryNaoControlaAreaAtendimento
        End Get
        Set(ByVal value As Boolean)
            _deliveryNaoControlaAreaAtendimento = value
        End Set
    End Property
    Public Property FechamentoFtp3() As Boolean
        Get
            Return _fechamentoFtp3
        End Get
        Set(ByVal value As Boolean)
            _fechamentoFtp3 = value
        End Set
    End Property
    Public Property FechamentoFtp2() As Boolean
        Get
            Return _fechamentoFtp2
        End Get
        Set(ByVal value As Boolean)
            _fechamentoFtp2 = value
        End Set
    End Property
    Public Property FechamentoFtp1() As Boolean
        Get
            Return _fechamentoFtp1
        End Get
        Set(ByVal value As Boolean)
            _fechamentoFtp1 = value
        End Set
    End Property
    Public Property Backup() As Boolean
        Get
            Return _backup
        End Get
        Set(ByVal value As Boolean)
            _backup = value
        End Set
    End Property
    Public Property PortariaVincularDependente() As Boolean
        Get
            Return _portariaVincularDependente
        End Get
        Set(ByVal value As Boolean)
            _portariaVincularDependente = value
        End Set
    End Property
    Public Property PortariaVincularMesa() As Boolean
        Get
            Return _portariaVincularMesa
        End Get
        Set(ByVal value As Boolean)
            _portariaVincularMesa = value
        End Set
    End Property
    Public Property PortariaPreCadastro() As Boolean
        Get
            Return _portariaPreCadastro
        End Get
        Set(ByVal value As Boolean)
            _portariaPreCadastro = value
        End Set
    End Property
    Public Property AumentaFonteObsPedido() As Boolean
        Get
            Return _aumentaFonteObsPedido
        End Get
        Set(ByVal value As Boolean)
            _aumentaFonteObsPedido = value
        End Set
    End Property
    ''' <summary>
    ''' For example, Menor 10 with Maior 5 is stored unchanged. A range test written as Menor &lt;=
    ''' x And x &lt;= Maior then matches no x, so callers that build the test depend on the values
    ''' they loaded.
    ''' </summary>
    Public Property FinanceiroTravaCaixaMaior() As Integer
        Get
            Return _financeiroTravaCaixaMaior
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaCaixaMaior = value
        End Set
    End Property
    Public Property FinanceiroTravaCaixaMenor() As Integer
        Get
            Return _financeiroTravaCaixaMenor
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaCaixaMenor = value
        End Set
    End Property
    Public Property FinanceiroTravaVencimentoMaior() As Integer
        Get
            Return _financeiroTravaVencimentoMaior
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaVencimentoMaior = value
        End Set
    End Property
    Public Property FinanceiroTravaVencimentoMenor() As Integer
        Get
            Return _financeiroTravaVencimentoMenor
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaVencimentoMenor = value
        End Set
    End Property
    Public Property FinanceiroTravaCompetenciaMaior() As Integer
        Get
            Return _financeiroTravaCompetenciaMaior
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaCompetenciaMaior = value
        End Set
    End Property
    Public Property FinanceiroTravaCompetenciaMenor() As Integer
        Get
            Return _financeiroTravaCompetenciaMenor
        End Get
        Set(ByVal value As Integer)
            _financeiroTravaCompetenciaMenor = value
        End Set
    End Property
    Public Property FinanceiroTravaModelo() As GwEnum.Enuns.FinanceiroTravaLancamento
        Get
            Return _financeiroTravaModelo
        End Get
        Set(ByVal value As GwEnum.Enuns.FinanceiroTravaLancamento)
            _financeiroTravaModelo = value
        End Set
    End Property
    Public Property ErpEntidade() As String
        Get
            Return _erpEntidade
        End Get
        Set(ByVal value As String)
            _erpEntidade = value
        End Set
    End Property
    Public Property ErpSenha() As String
        Get
            Return _erpSenha
        End Get
        Set(ByVal value As String)
            _erpSenha = value
        End Set
    End Property
    Public Property ErpUsuario() As String
        Get
            Return _erpUsuario
        End Get
        Set(ByVal value As String)
            _erpUsuario = value
        End Set
    End Property
    Public Property ErpSoftware() As GwEnum.Enuns.ErpSoftware
        Get
            Return _erpSoftware
        End Get
        Set(ByVal value As GwEnum.Enuns.ErpSoftware)
            _erpSoftware = value
        End Set
    End Property
    Public Property ErpIntegracao() As Boolean
        Get
            Return _erpIntegracao
        End Get
        Set(ByVal value As Boolean)
            _erpIntegracao = value
        End Set
    End Property
    Public Property EstoquePadrao() As String
        Get
            Return _estoquePadrao
        End Get
        Set(ByVal value As String)
            _estoquePadrao = value
        End Set
    End Property
    Public Property ControleStatusMesaDesabilitado() As Boolean
        Get
            Return _controleStatusMesaDesabilitado
        End Get
        Set(ByVal value As Boolean)
            _controleStatusMesaDesabilitado = value
        End Set
    End Property
    Public Property MonitorNaoNotificarOcorrencia() As Boolean
        Get
            Return _monitorNaoNotificarOcorrencia
        End Get
        Set(ByVal value As Boolean)
            _monitorNaoNotificarOcorrencia = value
        End Set
    End Property
    ''' <summary>
    ''' Backs _linkCardapioExterno although the property is spelled LinkCardapioEsterno. Callers
    ''' must use this spelling.
    ''' </summary>
    Public Property LinkCardapioEsterno() As String
        Get
            Return _linkCardapioExterno
        End Get
        Set(ByVal value As String)
            _linkCardapioExterno = value
        End Set
    End Property
    Public Property CardapioExterno() As Boolean
        Get
            Return _cardapioExterno
        End Get
        Set(ByVal value As Boolean)
            _cardapioExterno = value
        End Set
    End Property
    Public Property TelefoneGerencia() As String
        Get
            Return _telefoneGerencia
        End Get
        Set(ByVal value As String)
            _telefoneGerencia = value
        End Set
    End Property
    Public Property DddWhatsGerencia() As String
        Get
            Return _dddWhatsGerencia
        End Get
        Set(ByVal value As String)
            _dddWhatsGerencia = value
        End Set
    End Property
    Public Property WhatsappGerencia() As Boolean
        Get
            Return _whatsappGerencia
        End Get
        Set(ByVal value As Boolean)
            _whatsappGerencia = value
        End Set
    End Property
    Public Property BackupDiretorioPadrao() As String
        Get
            Return _backupDiretorioPadrao
        End Get
        Set(ByVal value As String)
            _backupDiretorioPadrao = value
        End Set
    End Property
    Public Property BackupNaoRealizarContent() As Boolean
        Get
            Return _backupNaoRealizarContent
        End Get
        Set(ByVal value As Boolean)
            _backupNaoRealizarContent = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any Integer, including negatives and values above 65535, which no TCP
    ''' port can take.
    ''' </summary>
    Public Property BackupFtpPorta() As Integer
        Get
            Return _backupFtpPorta
        End Get
        Set(ByVal value As Integer)
            _backupFtpPorta = value
        End Set
    End Property
    Public Property BackupLogAtivo() As Boolean
        Get
            Return _backupLogAtivo
        End Get
        Set(ByVal value As Boolean)
            _backupLogAtivo = value
        End Set
    End Property
    Public Property BackupErroEmail() As String
        Get
            Return _backupErroEmail
        End Get
        Set(ByVal value As String)
            _backupErroEmail = value
        End Set
    End Property
    Public Property BackupErroTelefone() As String
        Get
            Return _backupErroTelefone
        End Get
        Set(ByVal value As String)
            _backupErroTelefone = value
        End Set
    End Property
    Public Property BackupErroDdd() As String
        Get
            Return _backupErroDdd
        End Get
        Set(ByVal value As String)
            _backupErroDdd = value
        End Set
    End Property
    Public Property BackupErroAtivo() As Boolean
        Get
            Return _backupErroAtivo
        End Get
        Set(ByVal value As Boolean)
            _backupErroAtivo = value
        End Set
    End Property
    Public Property BackupFtpPassWord() As String
        Get
            Return _backupFtpPassWord
        End Get
        Set(ByVal value As String)
            _backupFtpPassWord = value
        End Set
    End Property
    Public Property BackupFtpUser() As String
        Get
            Return _backupFtpUser
        End Get
        Set(ByVal value As String)
            _backupFtpUser = value
        End Set
    End Property
    Public Property BackupFtpUrl() As String
        Get
            Return _backupFtpUrl
        End Get
        Set(ByVal value As String)
            _backupFtpUrl = value
        End Set
    End Property
    Public Property BackupFtpAtivo() As Boolean
        Get
            Return _backupFtpAtivo
        End Get
        Set(ByVal value As Boolean)
            _backupFtpAtivo = value
        End Set
    End Property
    Public Property BackupProvedorToken() As String
        Get
            Return _backupProvedorToken
        End Get
        Set(ByVal value As String)
            _backupProvedorToken = value
        End Set
    End Property
    Public Property BackupProvedorPassWord() As String
        Get
            Return _backupProvedorPassWord
        End Get
        Set(ByVal value As String)
            _backupProvedorPassWord = value
        End Set
    End Property
    Public Property BackupProvedorUser() As String
        Get
            Return _backupProvedorUser
        End Get
        Set(ByVal value As String)
            _backupProvedorUser = value
        End Set
    End Property
    Public Property BackupProvedor() As String
        Get
            Return _backupProvedor
        End Get
        Set(ByVal value As String)
            _backupProvedor = value
        End Set
    End Property
    Public Property BackupProvedorAtivo() As Boolean
        Get
            Return _backupProvedorAtivo
        End Get
        Set(ByVal value As Boolean)
            _backupProvedorAtivo = value
        End Set
    End Property
    Public Property BackupCopia() As String
        Get
            Return _backupCopia
        End Get
        Set(ByVal value As String)
            _backupCopia = value
        End Set
    End Property
    ''' <summary>
    ''' This class does not update BackupUltimo when a backup runs, so it changes only when a caller
    ''' assigns it.
    ''' </summary>
    Public Property BackupUltimo() As Date
        Get
            Return _backupUltimo
        End Get
        Set(ByVal value As Date)
            _backupUltimo = value
        End Set
    End Property
    Public Property BackupHoraInicio() As Date
        Get
            Return _backupHoraInicio
        End Get
        Set(ByVal value As Date)
            _backupHoraInicio = value
        End Set
    End Property

    Public Property DeliveryNaoDespacharNoMktplace() As Boolean
        Get
            Return _deliveryNaoDespacharNoMktplace
        End Get
        Set(ByVal value As Boolean)
            _deliveryNaoDespacharNoMktplace = value
        End Set
    End Property

    Public Property FinanceiroContasAddComissao() As Boolean
        Get
            Return _financeiroContasAddComissao
        End Get
        Set(ByVal value As Boolean)
            _financeiroContasAddComissao = value
        End Set
    End Property

    Public Property IfoodClientSecret() As String
        Get
            Return _ifoodClientSecret
        End Get
        Set(ByVal value As String)
            _ifoodClientSecret = value
        End Set
    End Property

    Public Property IfoodClientID() As String
        Get
            Return _ifoodClientID
        End Get
        Set(ByVal value As String)
            _ifoodClientID = value
        End Set
    End Property

    Public Property IfoodLojaTeste() As Boolean
        Get
            Return _ifoodLojaTeste
        End Get
        Set(ByVal value As Boolean)
            _ifoodLojaTeste = value
        End Set
    End Property
    Public Property LiberarMesaMedianteValidacao() As Boolean
        Get
            Return _liberarMesaMedianteValidacao
        End Get
        Set(ByVal value As Boolean)
            _liberarMesaMedianteValidacao = value
        End Set
    End Property
    ''' <summary>
    ''' Self-service at tables and release after validation are separate properties; setting one
    ''' does not set the other.
    ''' </summary>
    Public Property AutoAtendimentoMesa() As Boolean
        Get
            Return _autoAtendimentoMesa
        End Get
        Set(ByVal value As Boolean)
            _autoAtendimentoMesa = value
        End Set
    End Property
    Public Property CertificadoModelo() As GwEnum.Enuns.CertificadoModelo
        Get
            Return _certificadoModelo
        End Get
        Set(ByVal value As GwEnum.Enuns.CertificadoModelo)
            _certificadoModelo = value
        End Set
    End Property
    Public Property NfeMonitoraCnpjCiencia() As Boolean
        Get
            Return _nfeMonitoraCnpjCiencia
        End Get
        Set(ByVal value As Boolean)
            _nfeMonitoraCnpjCiencia = value
        End Set
    End Property
    Public Property NfeMonitoraCnpj() As Boolean
        Get
            Return _nfeMonitoraCnpj
        End Get
        Set(ByVal value As Boolean)
            _nfeMonitoraCnpj = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _ifood_data_expiracao_refresh_token. The property and field follow
    ''' different naming styles, so a search by one name misses the other.
    ''' </summary>
    Public Property IfoodDataExpiracaoRefreshToken() As Date
        Get
            Return _ifood_data_expiracao_refresh_token
        End Get
        Set(ByVal value As Date)
            _ifood_data_expiracao_refresh_token = value
        End Set
    End Property
    ''' <summary>
    ''' Lower case with an underscore; since VB ignores case, Ifood_RefreshToken in a caller names
    ''' this same property.
    ''' </summary>
    Public Property ifood_refreshToken() As String
        Get
            Return _ifood_refreshToken
        End Get
        Set(ByVal value As String)
            _ifood_refreshToken = value
        End Set
    End Property
    ''' <summary>
    ''' Writing IfoodToken does not move this date, so a new token and its expiry have to be stored
    ''' together.
    ''' </summary>
    Public Property IfoodDataExpiraToken() As Date
        Get
            Return _ifoodDataExpiraToken
        End Get
        Set(ByVal value As Date)
            _ifoodDataExpiraToken = value
        End Set
    End Property
    Public Property IfoodToken() As String
        Get
            Return _ifoodToken
        End Get
        Set(ByVal value As String)
            _ifoodToken = value
        End Set
    End Property
    Public Property IfoodAuthorizationCodeVerifier() As String
        Get
            Return _ifoodAuthorizationCodeVerifier
        End Get
        Set(ByVal value As String)
            _ifoodAuthorizationCodeVerifier = value
        End Set
    End Property
    Public Property IfoodUserCode() As String
        Get
            Return _ifoodUserCode
        End Get
        Set(ByVal value As String)
            _ifoodUserCode = value
        End Set
    End Property
    Public Property IfoodAuthorizationCode() As String
        Get
            Return _ifoodAuthorizationCode
        End Get
        Set(ByVal value As String)
            _ifoodAuthorizationCode = value
        End Set
    End Property
    Public Property ExportarVersaoAnterior() As Boolean
        Get
            Return _exportarVersaoAnterior
        End Get
        Set(ByVal value As Boolean)
            _exportarVersaoAnterior = value
        End Set
    End Property
    Public Property NaoPreencherValorEnterBaixa() As Boolean
        Get
            Return _naoPreencherValorEnterBaixa
        End Get
        Set(ByVal value As Boolean)
            _naoPreencherValorEnterBaixa = value
        End Set
    End Property

    ''' <summary>
    ''' Both setters accept 0 and negative numbers alike. Callers that issue documents decide what a
    ''' series or number of 0 means.
    ''' </summary>
    Public Property NfeNumero() As Long
        Get
            Return _nfeNumero
        End Get
        Set(ByVal value As Long)
            _nfeNumero = value
        End Set
    End Property
    Public Property NfeSerie() As Long
        Get
            Return _nfeSerie
        End Get
        Set(ByVal value As Long)
            _nfeSerie = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from NfceHomologacao; each fiscal document type reads its own test environment
    ''' switch.
    ''' </summary>
    Public Property NfeHomologacao() As Boolean
        Get
            Return _nfeHomologacao
        End Get
        Set(ByVal value As Boolean)
            _nfeHomologacao = value
        End Set
    End Property
    Public Property ReciboResumoVenda() As Boolean
        Get
            Return _reciboResumoVenda
        End Get
        Set(ByVal value As Boolean)
            _reciboResumoVenda = value
        End Set
    End Property
    Public Property RepetirCabecalhoMesaCartao() As Boolean
        Get
            Return _repetirCabecalhoMesaCartao
        End Get
        Set(ByVal value As Boolean)
            _repetirCabecalhoMesaCartao = value
        End Set
    End Property
    Public Property PreContaSemProdutoZero() As Boolean
        Get
            Return _preContaSemProdutoZero
        End Get
        Set(ByVal value As Boolean)
            _preContaSemProdutoZero = value
        End Set
    End Property
    ''' <summary>
    ''' Starts with a lower-case letter, and since VB ignores case, callers can write
    ''' BalcaoIdentificacaoOpcao. It is chosen separately from the Booleans BalcaoIdentificarVenda
    ''' and BalcaoIdentificarClienteVenda.
    ''' </summary>
    Public Property balcaoIdentificacaoOpcao() As GwEnum.Enuns.BalcaoIdentificacaoOpcao
        Get
            Return _balcaoIdentificacaoOpcao
        End Get
        Set(ByVal value As GwEnum.Enuns.BalcaoIdentificacaoOpcao)
            _balcaoIdentificacaoOpcao = value
        End Set
    End Property
    Public Property NfeReducaoIcmsPisCofins() As Boolean
        Get
            Return _nfeReducaoIcmsPisCofins
        End Get
        Set(ByVal value As Boolean)
            _nfeReducaoIcmsPisCofins = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list reference, not a copy. Changes to its items are seen by every holder
    ''' of this configuration.
    ''' </summary>
    Public Property MicroTerminais() As List(Of GwUtil.Tabelas.gw_terminal_config)
        Get
            Return _microTerminais
        End Get
        Set(ByVal value As List(Of GwUtil.Tabelas.gw_terminal_config))
            ' Assigning stores the given reference without copying. Code still holding the
            ' previous list keeps working on that old list.
            _microTerminais = value
        End Set
    End Property
    Public Property FechamentoSomenteBordero() As Boolean
        Get
            Return _fechamentoSomenteBordero
        End Get
        Set(ByVal value As Boolean)
            _fechamentoSomenteBordero = value
        End Set
    End Property
    Public Property RestringirMesaSemServico() As Boolean
        Get
            Return _restringirMesaSemServico
        End Get
        Set(ByVal value As Boolean)
            _restringirMesaSemServico = value
        End Set
    End Property
    Public Property TaxaEntregaEmitirAcrescimo() As Boolean
        Get
            Return _taxaEntregaEmitirAcrescimo
        End Get
        Set(ByVal value As Boolean)
            _taxaEntregaEmitirAcrescimo = value
        End Set
    End Property
    Public Property ServicoEmitirAcrescimo() As Boolean
        Get
            Return _servicoEmitirAcrescimo
        End Get
        Set(ByVal value As Boolean)
            _servicoEmitirAcrescimo = value
        End Set
    End Property
    Public Property CartaoEntregaMesa() As Boolean
        Get
            Return _cartaoEntregaMesa
        End Get
        Set(ByVal value As Boolean)
            _cartaoEntregaMesa = value
        End Set
    End Property
    Public Property DeliveryLayoutExpedicao() As String
        Get
            Return _deliveryLayoutExpedicao
        End Get
        Set(ByVal value As String)
            _deliveryLayoutExpedicao = value
        End Set
    End Property
    Public Property DeliveryLayoutPedido() As String
        Get
            Return _deliveryLayoutPedido
        End Get
        Set(ByVal value As String)
            _deliveryLayoutPedido = value
        End Set
    End Property
    Public Property MapaProvedor() As GwEnum.Enuns.Mapa
        Get
            Return _mapaProvedor
        End Get
        Set(ByVal value As GwEnum.Enuns.Mapa)
            _mapaProvedor = value
        End Set
    End Property
    Public Property MapaChave() As String
        Get
            Return _mapaChave
        End Get
        Set(ByVal value As String)
            _mapaChave = value
        End Set
    End Property
    Public Property DeliveryDiretoTokenId() As String
        Get
            Return _deliveryDiretoTokenId
        End Get
        Set(ByVal value As String)
            _deliveryDiretoTokenId = value
        End Set
    End Property
    Public Property CardapioDigitalSubgrupo() As String
        Get
            Return _cardapioDigitalSubgrupo
        End Get
        Set(ByVal value As String)
            _cardapioDigitalSubgrupo = value
        End Set
    End Property

    Public Property LimitePendura() As Decimal
        Get
            Return _limitePendura
        End Get
        Set(ByVal value As Decimal)
            _limitePendura = value
        End Set
    End Property

    Public Property PedirSenhaAtendente() As Boolean
        Get
            Return _pedirSenhaAtendente
        End Get
        Set(ByVal value As Boolean)
            _pedirSenhaAtendente = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live DataTable, so row edits by a caller change this configuration directly.
    ''' </summary>
    Public Property GerenteVirtualListagemTelefone() As DataTable
        Get
            Return _gerenteVirtualListagemTelefone
        End Get
        Set(ByVal value As DataTable)
            ' Accepts Nothing. After that the getter returns Nothing, and reading Rows on it
            ' throws NullReferenceException.
            _gerenteVirtualListagemTelefone = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the same cls_gerente_virtual instance each time, so changes made through the
    ''' returned object stay in this configuration. The Integer alert switches below are this
    ''' class's own fields, so replacing the object leaves them as they were.
    ''' </summary>
    Public Property GerenteVirtual() As cls_gerente_virtual
        Get
            Return _gerenteVirtual
        End Get
        Set(ByVal value As cls_gerente_virtual)
            _gerenteVirtual = value
        End Set
    End Property
    ''' <summary>
    ''' The getter is True only when the field equals exactly 1. Any other stored value, such as 2
    ''' or -1, reads as False.
    ''' </summary>
    Public Property GerenteVirtualCancelamentoLancamento As Boolean
        Get
            Return _gerenteVirtualCancelamentoLancamento = 1
        End Get
        Set(ByVal value As Boolean)
            ' IIf returns Object, and the assignment converts it back to Integer. Both branches
            ' are constants, so IIf evaluating both arguments has no side effect here.
            _gerenteVirtualCancelamentoLancamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualOcorrencia As Boolean
        Get
            Return _gerenteVirtualOcorrencia = 1
        End Get
        Set(ByVal value As Boolean)
            ' IIf returns Object, so assigning it to an Integer field compiles only while Option
            ' Strict is Off. Under Option Strict On, each of these setters fails to compile.
            _gerenteVirtualOcorrencia = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoExpedicao As Boolean
        Get
            Return _gerenteVirtualCancelamentoExpedicao = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualCancelamentoExpedicao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualExpedicao As Boolean
        Get
            Return _gerenteVirtualExpedicao = 1
        End Get
        Set(ByVal value As Boolean)
            ' Same pattern as the other alert switches: setting True stores 1 and reading back
            ' gives True, while setting False stores 0.
            _gerenteVirtualExpedicao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualFinalizaDelivery As Boolean
        Get
            Return _gerenteVirtualFinalizaDelivery = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualFinalizaDelivery = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualDesagrupamento As Boolean
        Get
            Return _gerenteVirtualDesagrupamento = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualDesagrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualSemServico As Boolean
        Get
            Return _gerenteVirtualSemServico = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualSemServico = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualDesconto As Boolean
        Get
            Return _gerenteVirtualDesconto = 1
        End Get
        Set(ByVal value As Boolean)
            ' Set True, the field becomes 1; set False, it becomes 0. The Boolean a caller reads
            ' back always matches the last value written through this property.
            _gerenteVirtualDesconto = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoAgrupamento As Boolean
        Get
            Return _gerenteVirtualCancelamentoAgrupamento = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualCancelamentoAgrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualAgrupamento As Boolean
        Get
            Return _gerenteVirtualAgrupamento = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualAgrupamento = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualEsperaBalcao As Boolean
        Get
            Return _gerenteVirtualEsperaBalcao = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualEsperaBalcao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualCancelamentoCupom As Boolean
        Get
            Return _gerenteVirtualCancelamentoCupom = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualCancelamentoCupom = IIf(value, 1, 0)
        End Set
    End Property
    ''' <summary>
    ''' Backs _gerenteVirtualTrasnferencia. The property and field are spelled differently, so a
    ''' search for the field by the property's spelling misses it.
    ''' </summary>
    Public Property GerenteVirtualTransferencia As Boolean
        Get
            Return _gerenteVirtualTrasnferencia = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualTrasnferencia = IIf(value, 1, 0)
        End Set
    End Property

    Public Property GerenteVirtualExclusao As Boolean
        Get
            Return _gerenteVirtualExclusao = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualExclusao = IIf(value, 1, 0)
        End Set
    End Property
    Public Property GerenteVirtualReabertura As Boolean
        Get
            Return _gerenteVirtualReabertura = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualReabertura = IIf(value, 1, 0)
        End Set
    End Property
    ''' <summary>
    ''' Stored like the per-event switches. Nothing here makes the event switches read False while
    ''' this one is False, so callers must test it first.
    ''' </summary>
    Public Property GerenteVirtualAtivar As Boolean
        Get
            Return _gerenteVirtualAtivar = 1
        End Get
        Set(ByVal value As Boolean)
            _gerenteVirtualAtivar = IIf(value, 1, 0)
        End Set
    End Property
    Public Property ImprimirComprovanteDeTransferencia As Boolean
        Get
            Return _imprimirComprovanteDeTransferencia
        End Get
        Set(ByVal value As Boolean)
            _imprimirComprovanteDeTransferencia = value
        End Set
    End Property
    Public Property LogoEmpresa() As String
        Get
            Return _logoEmpresa
        End Get
        Set(ByVal value As String)
            _logoEmpresa = value
        End Set
    End Property
    Public Property AppEnviarEmail() As Boolean
        Get
            Return _appEnviarEmail
        End Get
        Set(ByVal value As Boolean)
            _appEnviarEmail = value
        End Set
    End Property
    Public Property AppImprimirDanfe() As Boolean
        Get
            Return _appImprimirDanfe
        End Get
        Set(ByVal value As Boolean)
            _appImprimirDanfe = value
        End Set
    End Property
    Public Property AppBaixaAutomatica() As Boolean
        Get
            Return _appBaixaAutomatica
        End Get
        Set(ByVal value As Boolean)
            _appBaixaAutomatica = value
        End Set
    End Property

    Public Property AppImprimirComprovanteCartao() As Boolean
        Get
            Return _appImprimirComprovanteCartao
        End Get
        Set(ByVal value As Boolean)
            _appImprimirComprovanteCartao = value
        End Set
    End Property
    Public Property AppImprimirExpedicao() As Boolean
        Get
            Return _appImprimirExpedicao
        End Get
        Set(ByVal value As Boolean)
            _appImprimirExpedicao = value
        End Set
    End Property

    Public Property AppImprimirPedido() As Boolean
        Get
            Return _appImprimirPedido
        End Get
        Set(ByVal value As Boolean)
            _appImprimirPedido = value
        End Set
    End Property

    ''' <summary>
    ''' Live reference to the DataTable. It is Nothing until assigned.
    ''' </summary>
    Public Property DtAppTerceiros() As DataTable
        Get
            Return _dtAppTerceiros
        End Get
        Set(ByVal value As DataTable)
            _dtAppTerceiros = value
        End Set
    End Property
    ''' <summary>
    ''' Live reference to the DataTable. It is Nothing until assigned, and row edits by callers
    ''' change this configuration.
    ''' </summary>
    Public Property DeliveryPontosAreaAtendimento() As DataTable
        Get
            Return _deliveryPontosAreaAtendimento
        End Get
        Set(ByVal value As DataTable)
            _deliveryPontosAreaAtendimento = value
        End Set
    End Property
    Public Property PortariaObrigarEntrada() As Boolean
        Get
            Return _portariaObrigarEntrada
        End Get
        Set(ByVal value As Boolean)
            _portariaObrigarEntrada = value
        End Set
    End Property
    Public Property PortariaNaoObrigarTelefone() As Boolean
        Get
            Return _portariaNaoObrigarTelefone
        End Get
        Set(ByVal value As Boolean)
            _portariaNaoObrigarTelefone = value
        End Set
    End Property
    Public Property ClubeServidor() As String
        Get
            Return _clubeServidor
        End Get
        Set(ByVal value As String)
            _clubeServidor = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the zero member of ClubeEmpresasEnum until assigned, even while clubeIntegracao is
    ''' False.
    ''' </summary>
    Public Property ClubeEmpresa() As ClubeEmpresasEnum
        Get
            Return _clubeEmpresa
        End Get
        Set(ByVal value As ClubeEmpresasEnum)
            _clubeEmpresa = value
        End Set
    End Property
    ''' <summary>
    ''' Starts with a lower-case letter; since VB ignores case, ClubeIntegracao in a caller names
    ''' this same property.
    ''' </summary>
    Public Property clubeIntegracao() As Boolean
        Get
            Return _clubeIntegracao
        End Get
        Set(ByVal value As Boolean)
            _clubeIntegracao = value
        End Set
    End Property
    Public Property CatracaServidor() As String
        Get
            Return _catracaServidor
        End Get
        Set(ByVal value As String)
            _catracaServidor = value
        End Set
    End Property
    Public Property CatracaModelo() As ModeloCatracaEnum
        Get
            Return _catracaModelo
        End Get
        Set(ByVal value As ModeloCatracaEnum)
            _catracaModelo = value
        End Set
    End Property
    Public Property Catraca() As Boolean
        Get
            Return _catraca
        End Get
        Set(ByVal value As Boolean)
            _catraca = value
        End Set
    End Property
    Public Property MesaPosicaoMesa() As Boolean
        Get
            Return _mesaPosicaoMesa
        End Get
        Set(ByVal value As Boolean)
            _mesaPosicaoMesa = value
        End Set
    End Property
    ''' <summary>
    ''' The print switch only; the three message texts keep their values when it is False.
    ''' </summary>
    Public Property MensagemPreContaImprimir() As Boolean
        Get
            Return _mensagemPreContaImprimir
        End Get
        Set(ByVal value As Boolean)
            _mensagemPreContaImprimir = value
        End Set
    End Property
    Public Property MensagemPreConta3() As String
        Get
            Return _mensagemPreConta3
        End Get
        Set(ByVal value As String)
            _mensagemPreConta3 = value
        End Set
    End Property
    Public Property MensagemPreConta2() As String
        Get
            Return _mensagemPreConta2
        End Get
        Set(ByVal value As String)
            _mensagemPreConta2 = value
        End Set
    End Property
    Public Property MensagemPreConta1() As String
        Get
            Return _mensagemPreConta1
        End Get
        Set(ByVal value As String)
            _mensagemPreConta1 = value
        End Set
    End Property
    Public Property IfoodMerchantId() As String
        Get
            Return _ifoodMerchantId
        End Get
        Set(ByVal value As String)
            _ifoodMerchantId = value
        End Set
    End Property
    Public Property IfoodImportacaoAtomatica() As Boolean
        Get
            Return _ifoodImportacaoAtomatica
        End Get
        Set(ByVal value As Boolean)
            _ifoodImportacaoAtomatica = value
        End Set
    End Property
    Public Property IfoodPassword() As String
        Get
            Return _ifoodPassword
        End Get
        Set(ByVal value As String)
            _ifoodPassword = value
        End Set
    End Property
    Public Property IfoodUserName() As String
        Get
            Return _ifoodUserName
        End Get
        Set(ByVal value As String)
            _ifoodUserName = value
        End Set
    End Property
    ''' <summary>
    ''' Only a switch. This class does not recompute any service charge when it changes.
    ''' </summary>
    Public Property RecalcularServicoDesconto() As Boolean
        Get
            Return _recalcularServicoDesconto
        End Get
        Set(ByVal value As Boolean)
            _recalcularServicoDesconto = value
        End Set
    End Property
    Public Property BalcaoMsgPadraoSmsPedido() As String
        Get
            Return _balcaoMsgPadraoSmsPedido
        End Get
        Set(ByVal value As String)
            _balcaoMsgPadraoSmsPedido = value
        End Set
    End Property
    Public Property BalcaoIdentificarVenda() As Boolean
        Get
            Return _balcaoIdentificarVenda
        End Get
        Set(ByVal value As Boolean)
            _balcaoIdentificarVenda = value
        End Set
    End Property
    Public Property BalancaDigitoVerificador() As Integer
        Get
            Return _balancaDigitoVerificador
        End Get
        Set(ByVal value As Integer)
            _balancaDigitoVerificador = value
        End Set
    End Property
    Public Property BalancaModeloEtiqueta() As BalancaModeloEtiquetaEnum
        Get
            Return _balancaModeloEtiqueta
        End Get
        Set(ByVal value As BalancaModeloEtiquetaEnum)
            _balancaModeloEtiqueta = value
        End Set
    End Property
    Public Property SmsEnvioFechamento() As Boolean
        Get
            Return _smsEnvioFechamento
        End Get
        Set(ByVal value As Boolean)
            _smsEnvioFechamento = value
        End Set
    End Property
    Public Property FechamentoDescontosRealizados() As Boolean
        Get
            Return _fechamentoDescontosRealizados
        End Get
        Set(ByVal value As Boolean)
            _fechamentoDescontosRealizados = value
        End Set
    End Property
    Public Property FechamentoMovimentoPendente() As Boolean
        Get
            Return _fechamentoMovimentoPendente
        End Get
        Set(ByVal value As Boolean)
            _fechamentoMovimentoPendente = value
        End Set
    End Property
    Public Property FechamentoDesistenciaBalcao() As Boolean
        Get
            Return _fechamentoDesistenciaBalcao
        End Get
        Set(ByVal value As Boolean)
            _fechamentoDesistenciaBalcao = value
        End Set
    End Property
    Public Property FechamentoTrocoExtra() As Boolean
        Get
            Return _fechamentoTrocoExtra
        End Get
        Set(ByVal value As Boolean)
            _fechamentoTrocoExtra = value
        End Set
    End Property
    Public Property FechamentoEsperaBalcao() As Boolean
        Get
            Return _fechamentoEsperaBalcao
        End Get
        Set(ByVal value As Boolean)
            _fechamentoEsperaBalcao = value
        End Set
    End Property
    Public Property FechamentoRetiradas() As Boolean
        Get
            Return _fechamentoRetiradas
        End Get
        Set(ByVal value As Boolean)
            _fechamentoRetiradas = value
        End Set
    End Property
    Public Property FechamentoPagamentos() As Boolean
        Get
            Return _fechamentoPagamentos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoPagamentos = value
        End Set
    End Property
    Public Property FechamentoAcertoSaldoPendura() As Boolean
        Get
            Return _fechamentoAcertoSaldoPendura
        End Get
        Set(ByVal value As Boolean)
            _fechamentoAcertoSaldoPendura = value
        End Set
    End Property
    Public Property FechamentoCuponsExcluidos() As Boolean
        Get
            Return _fechamentoCuponsExcluidos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoCuponsExcluidos = value
        End Set
    End Property
    Public Property FechamentoProdutosExcluidos() As Boolean
        Get
            Return _fechamentoProdutosExcluidos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosExcluidos = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosProdutosFracionados() As Boolean
        Get
            Return _fechamentoProdutosVendidosProdutosFracionados
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosProdutosFracionados = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosCMV() As Boolean
        Get
            Return _fechamentoProdutosVendidosCMV
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosCMV = value
        End Set
    End Property

    Public Property FechamentoPosicaoEstoque() As Boolean
        Get
            Return _fechamentoPosicaoEstoque
        End Get
        Set(ByVal value As Boolean)
            _fechamentoPosicaoEstoque = value
        End Set
    End Property


    Public Property FechamentoProdutosVendidosInsumosFornecedorAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosInsumosFornecedorAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosInsumosFornecedorAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosInsumosFornecedorListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosInsumosFornecedorListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosInsumosFornecedorListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosInsumosAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosInsumosAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosInsumosAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosInsumosListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosInsumosListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosInsumosListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosAtendenteAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosAtendenteAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosAtendenteAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosAtendenteListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosAtendenteListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosAtendenteListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosPeriodoAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosPeriodoAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosPeriodoAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosPeriodoListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosPeriodoListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosPeriodoListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosModuloAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosModuloAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosModuloAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosModuloListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosModuloListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosModuloListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosPorHoraAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosPorHoraAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosPorHoraAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosPorHoraListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosPorHoraListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosPorHoraListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosAbc() As Boolean
        Get
            Return _fechamentoProdutosVendidosAbc
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosAbc = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosSubGrupoAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosSubGrupoAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosSubGrupoAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosGrupoSubgrupoAgrupado() As Boolean
        Get
            Return _fechamentoProdutosVendidosGrupoSubgrupoAgrupado
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosGrupoSubgrupoAgrupado = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosSubGrupoListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosSubGrupoListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosSubGrupoListagem = value
        End Set
    End Property
    Public Property FechamentoProdutosVendidosGrupoSubGrupoListagem() As Boolean
        Get
            Return _fechamentoProdutosVendidosGrupoSubGrupoListagem
        End Get
        Set(ByVal value As Boolean)
            _fechamentoProdutosVendidosGrupoSubGrupoListagem = value
        End Set
    End Property
    Public Property ImpressaoTentativaImpressora() As Integer
        Get
            Return _impressaoTentativaImpressora
        End Get
        Set(ByVal value As Integer)
            _impressaoTentativaImpressora = value
        End Set
    End Property
    Public Property NfceChaveCliente() As String
        Get
            Return _nfceChaveCliente
        End Get
        Set(ByVal value As String)
            _nfceChaveCliente = value
        End Set
    End Property
    Public Property NfceCodigoToken() As String
        Get
            Return _nfceCodigoToken
        End Get
        Set(ByVal value As String)
            _nfceCodigoToken = value
        End Set
    End Property
    ''' <summary>
    ''' Qualified with the MireVel namespace, while CertificadoModelo uses a GwEnum.Enuns type, so
    ''' the two properties take values of different enums.
    ''' </summary>
    Public Property CertificadoTipo() As MireVel.TipoCertificadoEnum
        Get
            Return _certificadoTipo
        End Get
        Set(ByVal value As MireVel.TipoCertificadoEnum)
            _certificadoTipo = value
        End Set
    End Property
    Public Property CertificadoSerial() As String
        Get
            Return _certificadoSerial
        End Get
        Set(ByVal value As String)
            _certificadoSerial = value
        End Set
    End Property
    Public Property CertificadoCaminho() As String
        Get
            Return _certificadoCaminho
        End Get
        Set(ByVal value As String)
            _certificadoCaminho = value
        End Set
    End Property
    Public Property CertificadoSenha() As String
        Get
            Return _certificadoSenha
        End Get
        Set(ByVal value As String)
            _certificadoSenha = value
        End Set
    End Property
    Public Property CertificadoConteiner() As String
        Get
            Return _certificadoConteiner
        End Get
        Set(ByVal value As String)
            _certificadoConteiner = value
        End Set
    End Property
    Public Property CertificadoProvedor() As String
        Get
            Return _certificadoProvedor
        End Get
        Set(ByVal value As String)
            _certificadoProvedor = value
        End Set
    End Property
    Public Property CertificadoCodigo() As String
        Get
            Return _certificadoCodigo
        End Get
        Set(ByVal value As String)
            _certificadoCodigo = value
        End Set
    End Property
    Public Property NfceHomologacao() As Boolean
        Get
            Return _nfceHomologacao
        End Get
        Set(ByVal value As Boolean)
            _nfceHomologacao = value
        End Set
    End Property
    Public Property MensagemFiscal3() As String
        Get
            Return _mensagemFiscal3
        End Get
        Set(ByVal value As String)
            _mensagemFiscal3 = value
        End Set
    End Property
    Public Property MensagemFiscal2() As String
        Get
            Return _mensagemFiscal2
        End Get
        Set(ByVal value As String)
            _mensagemFiscal2 = value
        End Set
    End Property
    Public Property MensagemFiscal1() As String
        Get
            Return _mensagemFiscal1
        End Get
        Set(ByVal value As String)
            _mensagemFiscal1 = value
        End Set
    End Property

    ''' <summary>
    ''' Only the switch. The report choices it may use are the separate Fechamento switches above,
    ''' and nothing here turns them on with it.
    ''' </summary>
    Public Property HabilitarEnvioFechamentoCentral() As Boolean
        Get
            Return _habilitarEnvioFechamentoCentral
        End Get
        Set(ByVal value As Boolean)
            _habilitarEnvioFechamentoCentral = value
        End Set
    End Property
    Public Property HabilitarBaixaFechamentos() As Boolean
        Get
            Return _habilitarBaixaFechamentos
        End Get
        Set(ByVal value As Boolean)
            _habilitarBaixaFechamentos = value
        End Set
    End Property
    Public Property HabilitarExportacaoProdutosDelivery() As Boolean
        Get
            Return _habilitarExportacaoProdutosDelivery
        End Get
        Set(ByVal value As Boolean)
            _habilitarExportacaoProdutosDelivery = value
        End Set
    End Property
    Public Property BaixarVendaPortal() As Boolean
        Get
            Return _baixarVendaPortal
        End Get
        Set(ByVal value As Boolean)
            _baixarVendaPortal = value
        End Set
    End Property
    Public Property NaoPermitirCadastros() As Boolean
        Get
            Return _naoPermitirCadastros
        End Get
        Set(ByVal value As Boolean)
            _naoPermitirCadastros = value
        End Set
    End Property
    Public Property DeliveryManterTabelaSelecionada() As Boolean
        Get
            Return _deliveryManterTabelaSelecionada
        End Get
        Set(ByVal value As Boolean)
            _deliveryManterTabelaSelecionada = value
        End Set
    End Property
    ''' <summary>
    ''' The switch for delivery price tables. The table name itself is in DeliveryTabelaPreco, which
    ''' stays Nothing until assigned.
    ''' </summary>
    Public Property DeliveryTrabalharComTabelaPreco() As Boolean
        Get
            Return _deliveryTrabalharComTabelaPreco
        End Get
        Set(ByVal value As Boolean)
            _deliveryTrabalharComTabelaPreco = value
        End Set
    End Property
    Public Property DeliveryImprimirExpedicaoNaBaixa() As Boolean
        Get
            Return _deliveryImprimirExpedicaoNaBaixa
        End Get
        Set(ByVal value As Boolean)
            _deliveryImprimirExpedicaoNaBaixa = value
        End Set
    End Property
    Public Property DeliveryNaoimprimirExpedicaoNaExpedicao() As Boolean
        Get
            Return _deliveryNaoimprimirExpedicaoNaExpedicao
        End Get
        Set(ByVal value As Boolean)
            _deliveryNaoimprimirExpedicaoNaExpedicao = value
        End Set
    End Property
    Public Property DeliveryImprimirExpedicaoFinalLancamento() As Boolean
        Get
            Return _deliveryImprimirExpedicaoFinalLancamento
        End Get
        Set(ByVal value As Boolean)
            _deliveryImprimirExpedicaoFinalLancamento = value
        End Set
    End Property
    Public Property DeliveryImprimirComprovanteMotoboy() As Boolean
        Get
            Return _deliveryImprimirComprovanteMotoboy
        End Get
        Set(ByVal value As Boolean)
            _deliveryImprimirComprovanteMotoboy = value
        End Set
    End Property
    Public Property DeliveryNaoExibirObsNoLancamento() As Boolean
        Get
            Return _deliveryNaoExibirObsNoLancamento
        End Get
        Set(ByVal value As Boolean)
            _deliveryNaoExibirObsNoLancamento = value
        End Set
    End Property
    Public Property DeliveryPizzaPeloMaiorPreco() As Boolean
        Get
            Return _deliveryPizzaPeloMaiorPreco
        End Get
        Set(ByVal value As Boolean)
            _deliveryPizzaPeloMaiorPreco = value
        End Set
    End Property
    Public Property DeliveryTempoLimiteAviso() As Double
        Get
            Return _deliveryTempoLimiteAviso
        End Get
        Set(ByVal value As Double)
            _deliveryTempoLimiteAviso = value
        End Set
    End Property
    Public Property DeliveryTempoEntrega() As Double
        Get
            Return _deliveryTempoEntrega
        End Get
        Set(ByVal value As Double)
            _deliveryTempoEntrega = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any Double, including negatives. The fee is stored without rounding, so a
    ''' value such as 0.1 is held as the nearest binary Double.
    ''' </summary>
    Public Property DeliveryValorTaxa() As Double
        Get
            Return _deliveryValorTaxa
        End Get
        Set(ByVal value As Double)
            _deliveryValorTaxa = value
        End Set
    End Property
    Public Property DeliveryOpcaoTaxaConfig() As DeliveryOpcaoTaxaConfig
        Get
            Return _deliveryOpcaoTaxaConfig
        End Get
        Set(ByVal value As DeliveryOpcaoTaxaConfig)
            _deliveryOpcaoTaxaConfig = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the zero member of ModoFinanceiro until assigned, so a fresh instance already reads
    ''' as one of the enum's modes.
    ''' </summary>
    Public Property FinanceiroBaseCalculo() As ModoFinanceiro
        Get
            Return _financeiroBaseCalculo
        End Get
        Set(ByVal value As ModoFinanceiro)
            _financeiroBaseCalculo = value
        End Set
    End Property
    Public Property BalcaoTicketComCodigoBarras() As Boolean
        Get
            Return _balcaoTicketComCodigoBarras
        End Get
        Set(ByVal value As Boolean)
            _balcaoTicketComCodigoBarras = value
        End Set
    End Property
    Public Property BalcaoPalavraChaveTicket1a1() As String
        Get
            Return _balcaoPalavraChaveTicket1a1
        End Get
        Set(ByVal value As String)
            _balcaoPalavraChaveTicket1a1 = value
        End Set
    End Property
    Public Property BalcaoImprimirTick1a1() As Boolean
        Get
            Return _balcaoImprimirTick1a1
        End Get
        Set(ByVal value As Boolean)
            _balcaoImprimirTick1a1 = value
        End Set
    End Property
    Public Property BalcaoIdentificarClienteVenda() As Boolean
        Get
            Return _balcaoIdentificarClienteVenda
        End Get
        Set(ByVal value As Boolean)
            _balcaoIdentificarClienteVenda = value
        End Set
    End Property
    Public Property BalcaoPedirSenhaCancelamentoVenda() As Boolean
        Get
            Return _balcaoPedirSenhaCancelamentoVenda
        End Get
        Set(ByVal value As Boolean)
            _balcaoPedirSenhaCancelamentoVenda = value
        End Set
    End Property
    Public Property BalcaoPedirNumeroPessoas() As Boolean
        Get
            Return _balcaoPedirNumeroPessoas
        End Get
        Set(ByVal value As Boolean)
            _balcaoPedirNumeroPessoas = value
        End Set
    End Property
    Public Property BalcaoSenhaPedido() As Boolean
        Get
            Return _balcaoSenhaPedido
        End Get
        Set(ByVal value As Boolean)
            _balcaoSenhaPedido = value
        End Set
    End Property
    Public Property BalcaoimprimirProducao() As Boolean
        Get
            Return _balcaoimprimirProducao
        End Get
        Set(ByVal value As Boolean)
            _balcaoimprimirProducao = value
        End Set
    End Property
    Public Property PortariaDocumentoPadrao() As String
        Get
            Return _portariaDocumentoPadrao
        End Get
        Set(ByVal value As String)
            _portariaDocumentoPadrao = value
        End Set
    End Property
    Public Property PortariaGerarCartaoJaValidado() As Boolean
        Get
            Return _portariaGerarCartaoJaValidado
        End Get
        Set(ByVal value As Boolean)
            _portariaGerarCartaoJaValidado = value
        End Set
    End Property
    Public Property PortariaAbrirTelaCadastro() As Boolean
        Get
            Return _portariaAbrirTelaCadastro
        End Get
        Set(ByVal value As Boolean)
            _portariaAbrirTelaCadastro = value
        End Set
    End Property
    Public Property PortariaSemGerarCartao() As Boolean
        Get
            Return _portariaSemGerarCartao
        End Get
        Set(ByVal value As Boolean)
            _portariaSemGerarCartao = value
        End Set
    End Property
    Public Property HabilitarCadastroPortaria() As Boolean
        Get
            Return _habilitarCadastroPortaria
        End Get
        Set(ByVal value As Boolean)
            _habilitarCadastroPortaria = value
        End Set
    End Property
    Public Property TituloFast() As String
        Get
            Return _tituloFast
        End Get
        Set(ByVal value As String)
            _tituloFast = value
        End Set
    End Property
    Public Property PalavraChaveFreePass() As String
        Get
            Return _palavraChaveFreePass
        End Get
        Set(ByVal value As String)
            _palavraChaveFreePass = value
        End Set
    End Property
    Public Property ImprimirFreePass() As Boolean
        Get
            Return _imprimirFreePass
        End Get
        Set(ByVal value As Boolean)
            _imprimirFreePass = value
        End Set
    End Property
    Public Property PedirBelnonexFechamentoConta() As Boolean
        Get
            Return _pedirBelnonexFechamentoConta
        End Get
        Set(ByVal value As Boolean)
            _pedirBelnonexFechamentoConta = value
        End Set
    End Property
    Public Property AgrupaPedidoPelaMesa() As Boolean
        Get
            Return _agrupaPedidoPelaMesa
        End Get
        Set(ByVal value As Boolean)
            _agrupaPedidoPelaMesa = value
        End Set
    End Property
    Public Property PedirAtendenteModuloCartao() As Boolean
        Get
            Return _pedirAtendenteModuloCartao
        End Get
        Set(ByVal value As Boolean)
            _pedirAtendenteModuloCartao = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts 0 and negative values, and this class does not give 0 any special
    ''' meaning, so callers must agree on what it stands for.
    ''' </summary>
    Public Property LimiteCartao() As Double
        Get
            Return _limiteCartao
        End Get
        Set(ByVal value As Double)
            _limiteCartao = value
        End Set
    End Property
    Public Property FechamentoImprimirAlteracaoQtd() As Boolean
        Get
            Return _fechamentoImprimirAlteracaoQtd
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirAlteracaoQtd = value
        End Set
    End Property
    Public Property FechamentoImprimirCuponsRecebidos() As Boolean
        Get
            Return _fechamentoImprimirCuponsRecebidos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirCuponsRecebidos = value
        End Set
    End Property
    Public Property FechamentoImprimirCuponsCancelados() As Boolean
        Get
            Return _fechamentoImprimirCuponsCancelados
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirCuponsCancelados = value
        End Set
    End Property
    Public Property FechamentoImprimirProdutosTransferidos() As Boolean
        Get
            Return _fechamentoImprimirProdutosTransferidos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirProdutosTransferidos = value
        End Set
    End Property
    Public Property FechamentoImprimirProdutosCancelados() As Boolean
        Get
            Return _fechamentoImprimirProdutosCancelados
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirProdutosCancelados = value
        End Set
    End Property
    Public Property FechamentoImprimirProdutosVendidos() As Boolean
        Get
            Return _fechamentoImprimirProdutosVendidos
        End Get
        Set(ByVal value As Boolean)
            _fechamentoImprimirProdutosVendidos = value
        End Set
    End Property
    Public Property RealizarBaixaEstoqueOrcamento() As Boolean
        Get
            Return _realizarBaixaEstoqueOrcamento
        End Get
        Set(ByVal value As Boolean)
            _realizarBaixaEstoqueOrcamento = value
        End Set
    End Property
    Public Property NaoFecharCaixaComMovimentoPendente() As Boolean
        Get
            Return _naoFecharCaixaComMovimentoPendente
        End Get
        Set(ByVal value As Boolean)
            _naoFecharCaixaComMovimentoPendente = value
        End Set
    End Property
    Public Property EmitirCupomFiscalSemImprimirDocumento() As Boolean
        Get
            Return _emitirCupomFiscalSemImprimirDocumento
        End Get
        Set(ByVal value As Boolean)
            _emitirCupomFiscalSemImprimirDocumento = value
        End Set
    End Property
    Public Property PermitirDivisaoCupomFiscal() As Boolean
        Get
            Return _permitirDivisaoCupomFiscal
        End Get
        Set(ByVal value As Boolean)
            _permitirDivisaoCupomFiscal = value
        End Set
    End Property
    Public Property NaoImprimirLeituraXAbertura() As Boolean
        Get
            Return _naoImprimirLeituraXAbertura
        End Get
        Set(ByVal value As Boolean)
            _naoImprimirLeituraXAbertura = value
        End Set
    End Property
    Public Property AceitarPenduraComSaldoNegativo() As Boolean
        Get
            Return _aceitarPenduraComSaldoNegativo
        End Get
        Set(ByVal value As Boolean)
            _aceitarPenduraComSaldoNegativo = value
        End Set
    End Property
    Public Property NaoImprimirRepique() As Boolean
        Get
            Return _naoImprimirRepique
        End Get
        Set(ByVal value As Boolean)
            _naoImprimirRepique = value
        End Set
    End Property
    Public Property NaoPedirSenhaParaDesconto() As Boolean
        Get
            Return _naoPedirSenhaParaDesconto
        End Get
        Set(ByVal value As Boolean)
            _naoPedirSenhaParaDesconto = value
        End Set
    End Property
    ''' <summary>
    ''' True here suppresses the tape. The six FechamentoImprimir switches keep their own values
    ''' regardless, so they are read only after this one.
    ''' </summary>
    Public Property NaoImprimirFitaFechamento() As Boolean
        Get
            Return _naoImprimirFitaFechamento
        End Get
        Set(ByVal value As Boolean)
            _naoImprimirFitaFechamento = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored text as is. It is Nothing when never assigned, and VB's = operator treats
    ''' Nothing as equal to "".
    ''' </summary>
    Public Property ImprimirComprovanteCancelamentoTransferencia() As String
        Get
            Return _imprimirComprovanteCancelamentoTransferencia
        End Get
        Set(ByVal value As String)
            _imprimirComprovanteCancelamentoTransferencia = value
        End Set
    End Property
    Public Property ImprimirCancelamentoProducao() As Boolean
        Get
            Return _imprimirCancelamentoProducao
        End Get
        Set(ByVal value As Boolean)
            _imprimirCancelamentoProducao = value
        End Set
    End Property
    Public Property ImprimirReciboPagamento() As Boolean
        Get
            Return _imprimirReciboPagamento
        End Get
        Set(ByVal value As Boolean)
            _imprimirReciboPagamento = value
        End Set
    End Property
    Public Property TrabalharImpressoraProducao() As Boolean
        Get
            Return _trabalharImpressoraProducao
        End Get
        Set(ByVal value As Boolean)
            _trabalharImpressoraProducao = value
        End Set
    End Property
    Public Property ServicoPorSetor() As Boolean
        Get
            Return _servicoPorSetor
        End Get
        Set(ByVal value As Boolean)
            _servicoPorSetor = value
        End Set
    End Property
    Public Property ServicoExibirLinhaManual() As Boolean
        Get
            Return _servicoExibirLinhaManual
        End Get
        Set(ByVal value As Boolean)
            _servicoExibirLinhaManual = value
        End Set
    End Property
    Public Property ServicoSempreExibirNoRecebimento() As Boolean
        Get
            Return _servicoSempreExibirNoRecebimento
        End Get
        Set(ByVal value As Boolean)
            _servicoSempreExibirNoRecebimento = value
        End Set
    End Property
    Public Property ServicoNaoExibirMsgServico() As Boolean
        Get
            Return _servicoNaoExibirMsgServico
        End Get
        Set(ByVal value As Boolean)
            _servicoNaoExibirMsgServico = value
        End Set
    End Property
    ''' <summary>
    ''' Double, so a rate such as 10 applied to a bill can carry binary rounding. Round before
    ''' printing or comparing with Decimal amounts.
    ''' </summary>
    Public Property ServicoValor() As Double
        Get
            Return _servicoValor
        End Get
        Set(ByVal value As Double)
            _servicoValor = value
        End Set
    End Property
    Public Property Servico() As Boolean
        Get
            Return _servico
        End Get
        Set(ByVal value As Boolean)
            _servico = value
        End Set
    End Property
    ''' <summary>
    ''' A Double with no range check, so negative values are stored as given.
    ''' </summary>
    Public Property ValorMaximoTrocoRepique() As Double
        Get
            Return _valorMaximoTrocoRepique
        End Get
        Set(ByVal value As Double)
            _valorMaximoTrocoRepique = value
        End Set
    End Property

    ''' <summary>
    ''' Backs _atualziarVendasGwLive. The property and field are spelled differently, so a search
    ''' for the field by the property's spelling misses it.
    ''' </summary>
    Public Property AtualizarVendasGwLive() As Boolean
        Get
            Return _atualziarVendasGwLive
        End Get
        Set(ByVal value As Boolean)
            _atualziarVendasGwLive = value
        End Set
    End Property
End Class
