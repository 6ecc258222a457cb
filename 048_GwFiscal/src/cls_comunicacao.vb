' Sends fiscal-document requests (SAT coupons and NFC-e/NF-e operations) from the point of sale to
' the fiscal manager server, through the cls_fiscal_sat bridge. The caller sets the operator,
' order, series and amount properties, then calls RealizaComunicacaoServidor with a request
' option. That method loads the license and server configuration, sets the bridge timeout and
' hands off to one private handler. Most handlers check the properties, confirm the manager
' answers, send a RequisicaoServidorFiscal through GerenciadorSat and read the reply text into
' Resposta. The old-version SAT path instead polls XML endpoints through ExecultaComandoServidor,
' then SalvaArquivoProvedorTemporario copies the coupon file to the file host and posts a protocol
' record.
Imports RestSharp
Imports System.Xml
Imports System.Net
Imports System.IO
Imports Newtonsoft.Json


Public Class cls_comunicacao

    ''' <summary>
    ''' Used here for server configuration loading and for the MySQL select and update of
    ''' gw_sat_cupom rows in SalvaArquivoProvedorTemporario.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' ObterDadosLicenca must succeed before Cliente(0) is read. Every request takes the store id
    ''' and cash register number from Cliente(0).DadosFiscais.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Bridge object shared by every handler. It holds the timeout in seconds (TimeOutSistema), the
    ''' store id, the manager server base path and the last reply text (Resposta), so each request
    ''' overwrites what the previous one left there.
    ''' </summary>
    Private ponteFuncoes As New GwFiscal.cls_fiscal_sat

    'paramentros
    Private _codigoOperador As Integer
    Private _nomeOperador As String
    ''' <summary>
    ''' Replaced with a new instance at the start of each RealizaComunicacaoServidor call, and again
    ''' between the two HTTP steps of the old-version emission. Handlers copy the manager's reply
    ''' text into it for the caller.
    ''' </summary>
    Private _resposta As RespostaServidor
    ''' <summary>
    ''' Written only by SalvaArquivoProvedorTemporario. It holds the file host's reply when the
    ''' upload is refused, or the portal's reply when the protocol post lacks "sucesso". It is set
    ''' to empty after a successful post.
    ''' </summary>
    Private _ocorrencia As String
    ''' <summary>
    ''' Used as the order key sent to the manager and in the gw_sat_cupom lookup. The emission and
    ''' cancellation handlers reject values of zero or below.
    ''' </summary>
    Private _numeroPedido As Integer
    Private _moduloVendaSelecao As ModuloVenda
    ''' <summary>
    ''' Series, first and last numbers are used only by the NFC-e number-voiding request, which
    ''' accepts zero and rejects only negatives.
    ''' </summary>
    Private _serie As Integer
    Private _inicio As Integer
    Private _final As Integer
    ''' <summary>
    ''' The NFC-e voiding request replaces an empty value with a fixed default and stores it back
    ''' into this field. A later call on the same instance therefore reuses that default. NFC-e
    ''' cancellation sends the value unchanged.
    ''' </summary>
    Private _motivo As String
    ''' <summary>
    ''' Sent as numero_pedido in the JSON protocol record. The database lookup for the same coupon
    ''' uses _numeroPedido instead.
    ''' </summary>
    Private _numeroPedidoPortalIntegracao As Integer
    ''' <summary>
    ''' Sent in the fifteenth constructor slot, and only on the SAT and NFC-e emission requests.
    ''' </summary>
    Private _mesaCartao As Integer
    ''' <summary>
    ''' Read by RealizaComunicacaoServidor and passed as the servico query value on the old-version
    ''' emission URL.
    ''' </summary>
    Private _valorServicoVersaoAntiga As Decimal
    ''' <summary>
    ''' Discount and surcharge go into the last two constructor arguments on the SAT and NFC-e
    ''' emission requests. Every other request sends 0 there.
    ''' </summary>
    Private _desconto As Decimal
    Private _acrescimo As Decimal


    Public Property Acrescimo As Decimal
        Get
            Return _acrescimo
        End Get
        Set(value As Decimal)
            _acrescimo = value
        End Set
    End Property
    Public Property Desconto As Decimal
        Get
            Return _desconto
        End Get
        Set(value As Decimal)
            _desconto = value
        End Set
    End Property

    Public Property ValorServicoVersaoAntiga As Decimal
        Get
            Return _valorServicoVersaoAntiga
        End Get
        Set(value As Decimal)
            _valorServicoVersaoAntiga = value
        End Set
    End Property

    Public Property MesaCartao As Integer
        Get
            Return _mesaCartao
        End Get
        Set(value As Integer)
            _mesaCartao = value
        End Set
    End Property

    Public Property NumeroPedidoPortalIntegracao As Integer
        Get
            Return _numeroPedidoPortalIntegracao
        End Get
        Set(value As Integer)
            _numeroPedidoPortalIntegracao = value
        End Set
    End Property

    Public Property Motivo As String
        Get
            Return _motivo
        End Get
        Set(value As String)
            _motivo = value
        End Set
    End Property
    Public Property Final As Integer
        Get
            Return _final
        End Get
        Set(value As Integer)
            _final = value
        End Set
    End Property
    Public Property Inicio As Integer
        Get
            Return _inicio
        End Get
        Set(value As Integer)
            _inicio = value
        End Set
    End Property
    Public Property Serie As Integer
        Get
            Return _serie
        End Get
        Set(value As Integer)
            _serie = value
        End Set
    End Property

    ''' <summary>
    ''' Sent as the enum member name (ToString) on emission and NFC-e cancellation requests, and as
    ''' setor_venda on the old-version URL.
    ''' </summary>
    Public Property ModuloVendaSelecao As ModuloVenda
        Get
            Return _moduloVendaSelecao
        End Get
        Set(ByVal value As ModuloVenda)
            _moduloVendaSelecao = value
        End Set
    End Property
    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property
    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Public Property NumeroPedido As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            _numeroPedido = value
        End Set
    End Property
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Read by the caller after a request to get the manager's text. Because it is rebuilt on every
    ''' call, it never shows a reply from an earlier request.
    ''' </summary>
    Public Property Resposta As RespostaServidor
        Get
            Return _resposta
        End Get
        Set(value As RespostaServidor)
            _resposta = value
        End Set
    End Property


    ''' <summary>
    ''' Returns the chosen handler's result. It throws when the license cannot be read, when the
    ''' option has no case below, or when the handler throws. Every exception is rewrapped as a
    ''' plain Exception that keeps only the message.
    ''' </summary>
    Public Function RealizaComunicacaoServidor(requisicao As OpcaoSolicitacaoGerenciadorFiscalEnum) As Boolean
        Try

            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If
            ' Both configuration loads run on every call, before the store id is copied onto the
            ' bridge and before any handler sends a request.
            Call utilitarios.ObterConfigServidor()
            Call ponteFuncoes.ObtemConfiguracaoServidorSat()
            ponteFuncoes.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' A fresh reply object keeps the text of a previous request from leaking into this
            ' call's messages.
            _resposta = New RespostaServidor

            LimpaRespostaGerenciador()

            ' Default of 10 seconds. The NFC-e cases keep it; the SAT cases below set their own
            ' value. ExecultaComandoServidor compares it against elapsed TotalSeconds, so the unit
            ' is seconds.
            ponteFuncoes.TimeOutSistema = 10

            Select Case requisicao
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_INUTILIZACAO
                    Return NFCeInutilizacaoDocumentoFiscal()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_CANCELAMENTO_CUPOM
                    Return NFCeCancelamentoCupomFiscal()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_EMISSAO_CUPOM
                    Return NFCeEmiteCupomFiscal()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_SERVICO_ATIVO
                    Return NfeStatusServico()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO
                    ' Liveness checks get 60 seconds, six times the default.
                    ponteFuncoes.TimeOutSistema = 60
                    Return GerenciadorAtivo() 'gerenciador esta ativo?
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_ATIVO
                    ponteFuncoes.TimeOutSistema = 60
                    Return SatAtivo() 'gerenciador esta ativo e o sat tbm esta ativo?
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_EMISSAO_CUPOM_ANTIGA
                    ponteFuncoes.TimeOutSistema = 10
                    Return EmiteCupomFiscalVersaoAntiga(_valorServicoVersaoAntiga) 'sat emite cupom fiscal versao antiga
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CUPOM_FISCAL
                    ponteFuncoes.TimeOutSistema = 60
                    Return EmiteCupomFiscal() 'sat emite o cupom fiscal
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CANCELAMENTO_CUPOM
                    ponteFuncoes.TimeOutSistema = 10
                    Return CancelamentoCupomFiscal() 'sat cancela cupom fiscal
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_STATUS_OPERACIONAL
                    ponteFuncoes.TimeOutSistema = 10
                    Return StatusSat()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_VINCULACAO
                    ' 1800 seconds is 30 minutes, the longest wait of all options.
                    ponteFuncoes.TimeOutSistema = 1800 'fixar em 30 minutos
                    Return VincularSat()
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_OBTER_CODIGO_VINCULACAO
                    ponteFuncoes.TimeOutSistema = 30 'fixar em 30seg
                    Return ObterCodigoVinculacao()
                ' Any enum value not listed above, including future members, ends here and throws.
                Case Else
                    Throw New Exception("Requisição não homologada!")
            End Select

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Voids a range of NFC-e numbers. It requires series, start and end of zero or more, an
    ''' operator code above zero and a non-empty operator name. In VB a Nothing string compares
    ''' equal to "", so an unset name is also rejected.
    ''' </summary>
    Private Function NFCeInutilizacaoDocumentoFiscal() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            'não instancia o gewebserivce

            If _serie < 0 Then
                Throw New Exception("Numero de série informado inválido")
            End If
            If _inicio < 0 Then
                Throw New Exception("Numero inicial da nota inválido!")
            End If
            If _final < 0 Then
                Throw New Exception("Numero final da nota fiscal inválido!")
            End If

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If

            'nome operador
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If


            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Gerenciador de Cupom Fiscal Sat não está respondendo " & _resposta.MensangemGerenciador)
            End If


            If _motivo = "" Then
                _motivo = "INUTILIZACAO DE DOCUMENTO FISCAL"
            End If

            ' The constructor is positional. Series, start, end and reason occupy the eleventh to
            ' fourteenth slots, and the emitter type is NFCE.
            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB,
                                                               OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_INUTILIZACAO,
                                                               licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                               _numeroPedido,
                                                               _codigoOperador,
                                                               _nomeOperador,
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               _serie,
                                                               _inicio, 'inicio
                                                               _final, 'final
                                                               _motivo, 'motivo inutilizacao
                                                               "",
                                                               "",
                                                               TipoEmissorSistema.NFCE,
                                                               True,
                                                               0,
                                                               0)


            ' The request is sent first; only on SUCESSO is the reply read with the first flag
            ' False. Success requires the reply text to equal "OK" exactly. All three failure
            ' branches copy the bridge reply so the caller can show it.
            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    If _resposta.MensangemGerenciador = "OK" Then
                        Return True
                    End If
                    Return False
                Else
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    Return False
                End If
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cancels an NFC-e by order number. An order of zero or below is rejected. _motivo is sent as
    ''' is, without the default that the voiding request applies.
    ''' </summary>
    Private Function NFCeCancelamentoCupomFiscal() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            'não instancia o gewebserivce

            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If

            'nome operador
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If


            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Gerenciador de Cupom Fiscal Sat não está respondendo " & _resposta.MensangemGerenciador)
            End If

            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB,
                                                               OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_CANCELAMENTO_CUPOM,
                                                               licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                               _numeroPedido,
                                                               _codigoOperador,
                                                               _nomeOperador,
                                                               _moduloVendaSelecao.ToString,
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               _motivo,
                                                               "",
                                                               "",
                                                               TipoEmissorSistema.NFCE,
                                                               True,
                                                               0,
                                                               0)


            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    If _resposta.MensangemGerenciador = "OK" Then
                        Return True
                    End If
                    Return False
                Else
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    Return False
                End If
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Issues an NFC-e for the order with the table/card number, discount and surcharge. Unlike the
    ''' other handlers, the application argument is the raw value 6 cast to AplicativoINIEnum rather
    ''' than a named member.
    ''' </summary>
    Private Function NFCeEmiteCupomFiscal() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            'não instancia o gewebserivce

            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            'verifica se o codigo operador
            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If

            'nome operador
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Gerenciador de Cupom Fiscal Sat não está respondendo " & _resposta.MensangemGerenciador)
            End If

            Dim requisicao As New RequisicaoServidorFiscal(CType(6, AplicativoINIEnum),
                                                               OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_EMISSAO_CUPOM,
                                                               licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                               _numeroPedido,
                                                               _codigoOperador,
                                                               _nomeOperador,
                                                               _moduloVendaSelecao.ToString,
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               _mesaCartao,
                                                               "",
                                                               TipoEmissorSistema.NFCE,
                                                               True,
                                                               _desconto,
                                                               _acrescimo)


            ' Same reply handling as voiding: only the exact text "OK" returns True, and every
            ' other outcome leaves the bridge reply in MensangemGerenciador.
            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    If _resposta.MensangemGerenciador = "OK" Then
                        Return True
                    End If
                    Return False
                Else
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    Return False
                End If
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks whether the NF-e service is in operation. It needs no order or operator checks, and it
    ''' sends the NFE emitter type where the other NFC-e requests send NFCE.
    ''' </summary>
    Private Function NfeStatusServico() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            'não instancia o gewebserivce

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Não foi possível obter o retorno do Gerenciador de Cupom Fiscal segue respota: " & _resposta.MensangemGerenciador)
            Else
                Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB,
                                                               OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_SERVICO_ATIVO,
                                                               licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                               _numeroPedido,
                                                               _codigoOperador,
                                                               _nomeOperador,
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               "",
                                                               TipoEmissorSistema.NFE,
                                                               True,
                                                               0,
                                                               0)


                ' The reply is read with the first flag True, unlike the NFC-e requests. Only the
                ' exact text "SERVICO EM OPERACAO" means True. A send that does not return SUCESSO
                ' gives False without copying any reply text.
                resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
                If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                    If ponteFuncoes.ObtemRespostaGerenciador(True, SetorRespostaSat.OUTROS) Then
                        _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                        If _resposta.MensangemGerenciador = "SERVICO EM OPERACAO" Then
                            Return True
                        End If
                        Return False
                    Else
                        _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                        Return False
                    End If
                Else
                    Return False
                End If
            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Old-version SAT emission done over plain HTTP. A first URL places the request and a second
    ''' one fetches the answer, each polled by ExecultaComandoServidor until a message arrives or
    ''' TimeOutSistema runs out. The stored file is then copied out on success.
    ''' </summary>
    Private Function EmiteCupomFiscalVersaoAntiga(Optional valorServico As Decimal = 0) As Boolean
        Try
            Dim result As DataTable = New DataTable

            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            'verifica se o codigo operador
            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If

            'nome operador
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Gerenciador de Cupom Fiscal Sat não está respondendo " & _resposta.MensangemGerenciador)
            End If
            'verificao servidor gerenciado
            If Not ExecultaComandoServidor(ponteFuncoes.CaminhoCompletoServidorSat & "/Gwfuncoes/sat/requisicao.php?numero_caixa=" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "&solicitacao=CUPOM SAT&numero_pedido=" & _numeroPedido & "&setor_venda=" & _moduloVendaSelecao.ToString & "&servico=" & valorServico, True, False) Then
                Throw New Exception("Não foi possível emitir o comando no servidor do gerenciador!")
            End If

            'limpar sefaz
            _resposta = New RespostaServidor
            ' With zerar=NAO this step polls for the result, under the same timeout, until the XML
            ' carries msg or msgsefaz.
            If Not ExecultaComandoServidor(ponteFuncoes.CaminhoCompletoServidorSat & "/Gwfuncoes/sat/resposta.php?numero_caixa=" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "&zerar=NAO", True, False) Then
                Throw New Exception("Não foi possível limpar o comando no servidor do gerenciador!")
            End If

            'tratar a resposta para saber se deu sucesso
            If _resposta.MensangemGerenciador = "EMITIDO COM SUCESSO" Then

                'verificao upload no portal gw e server grava o xml do documento fiscal
                SalvaArquivoProvedorTemporario()

                ' Returns True whatever SalvaArquivoProvedorTemporario returned. The result of the
                ' upload and the protocol post is available only through Ocorrencia.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies the fiscal document file of the current order to the external file host and records
    ''' it. It downloads the file from the manager server into TempImg, uploads it, points the
    ''' gw_sat_cupom row at the hosted address, then posts a JSON protocol record. It returns False
    ''' only when the upload reply lacks "sucesso", and throws when no row exists.
    ''' </summary>
    Public Function SalvaArquivoProvedorTemporario() As Boolean
        Try
            Dim xmlRetorno As New XmlDocument
            Dim servidorBaixarArquivo As New WebClient
            Dim Bytes() As Byte
            Dim retorno As String
            Dim resultado As DataTable = New DataTable
            ' The REST client and request target the portal's mobile API path with POST. The JSON
            ' body is attached further down.
            Dim client As RestClient = New RestClient("https://www.portal-fiscal.example")
            Dim request As RestRequest = New RestRequest("/mobile/api/", Method.POST)
            Dim responsePost As IRestResponse
            Dim identificacao As New identificacaoGwMobile()

            Dim json As String = ""

            ' The license is read again here because this method is public and may be called
            ' without going through RealizaComunicacaoServidor.
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível selecionar os dados da licença!")
            End If

            'primeiro baixar o arquivo do portal do gerenciador caso não esteja
            resultado = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sat_cupom where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' order by id desc", CytaRio.TipoConexaoBancoDados.MYSQL_GW, "", "evrafen")

            If resultado.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados do cupom fiscal!")
            End If

            ' The stored file name goes through CaminhoArquivoTemporario. A name that would
            ' resolve outside TempImg throws before anything is downloaded or deleted.
            Dim caminhoArquivoLocal As String = CaminhoArquivoTemporario(Convert.ToString(resultado.Rows(0).Item("nome_arquivo")))

            ' Setting Proxy to Nothing makes WebClient connect directly, without a system proxy.
            servidorBaixarArquivo.Proxy = Nothing
            ' Removes any copy left by an earlier run, so the upload always sends the freshly
            ' downloaded file.
            If File.Exists(caminhoArquivoLocal) Then
                File.Delete(caminhoArquivoLocal)
            End If
            ' caminho_arquivo is appended to the server base path with no separator added, so the
            ' stored value has to carry its own leading slash.
            servidorBaixarArquivo.DownloadFile(ponteFuncoes.CaminhoCompletoServidorSat & resultado.Rows(0).Item("caminho_arquivo"), caminhoArquivoLocal)

            ' WebClient.UploadFile sends the file as a multipart POST and returns the response
            ' body as bytes. The store id travels in the query string.
            Bytes = servidorBaixarArquivo.UploadFile("http://arquivos-fiscais.example/Funcoes/gw/gw.php?acao=SALVA ARQUIVO&idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja, caminhoArquivoLocal)

            ' The body is decoded as ASCII and checked for the lowercase word "sucesso",
            ' case-sensitively. Any other body is kept in _ocorrencia and the method returns False
            ' before touching the database.
            retorno = System.Text.Encoding.ASCII.GetString(Bytes)
            If Not retorno.Contains("sucesso") Then
                _ocorrencia = retorno
                Return False
            End If

            'updaper gw sat cupom
            utilitarios.RealizaConecaoMysqlDataTable("update gw_sat_cupom set caminho_xml_provedor='http://www.arquivos-fiscais.example/arquivos/" & licenca.Cliente(0).DadosFiscais.IdLoja & "/" & resultado.Rows(0).Item("nome_arquivo") & "' where id='" & resultado.Rows(0).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL_GW, "", "evrafen")
            'grava servidor evrafen

            identificacao.identificacao.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Filled after the row's caminho_xml_provedor has been updated. The record reuses the
            ' same hosted address, plus the CF-e number and equipment serial from the row read
            ' earlier. The coupon series stays empty.
            identificacao.identificacao.solicitacao = "GRAVA PROTOCOLO"
            ' The portal integration number, not the order number used in the SQL lookup.
            identificacao.identificacao.numero_pedido = _numeroPedidoPortalIntegracao
            identificacao.identificacao.emissor = "SAT"
            identificacao.identificacao.numero_cupom = resultado.Rows(0).Item("sat_numero_cfe")
            identificacao.identificacao.serie_cupom = ""
            identificacao.identificacao.numero_serie_equipamento = resultado.Rows(0).Item("sat_numero_serie")
            identificacao.identificacao.download = "http://www.arquivos-fiscais.example/arquivos/" & licenca.Cliente(0).DadosFiscais.IdLoja & "/" & resultado.Rows(0).Item("nome_arquivo")

            ' The whole wrapper object is serialized, so the nested identificacao fields end up
            ' inside an outer object in the posted JSON.
            json = JsonConvert.SerializeObject(identificacao)

            ' Parameters are cleared before the headers and the raw JSON body are added with
            ' ParameterType.RequestBody, so the body is sent as-is with an application/json
            ' content type.
            request.Parameters.Clear()
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("accept", "application/json")
            request.AddHeader("Content-Type", "application/json")
            request.AddParameter("application/json", json, ParameterType.RequestBody)

            client.Proxy = Nothing
            ' Synchronous POST. The outcome is read only through the response text.
            responsePost = client.Post(request)
            If responsePost.Content.Contains("sucesso") Then
                _ocorrencia = ""
            Else
                _ocorrencia = responsePost.Content
            End If

            ' Reached once the upload has succeeded, whether or not the portal accepted the
            ' protocol. A portal refusal shows only as non-empty _ocorrencia.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '=========operações requisições por texto no xml ou tabela de bancode dados
    Private Function ObterCodigoVinculacao() As Boolean
        ' Asks the SAT for its binding code. SatAtivo throws when the manager does not answer and
        ' returns False when the SAT part does not. Success means the reply text is exactly 344
        ' characters long, as counted by Len, which gives 0 for Nothing.
        Dim resultadoServico As RespostaServidorFiscal
        Try

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not SatAtivo() Then
                Throw New Exception("Modem sat não está respondendo " & _resposta.MensangemGerenciador)
            End If


            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB,
                                                         OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_OBTER_CODIGO_VINCULACAO,
                                                         licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                         _numeroPedido,
                                                         _codigoOperador,
                                                         _nomeOperador,
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         "",
                                                         TipoEmissorSistema.SAT,
                                                         True,
                                                         0,
                                                         0)

            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)

            ' Only an ERRO result throws here. Any other non-SUCESSO value goes on to read the
            ' reply, unlike the handlers that test for SUCESSO.
            If resultadoServico.retorno = RetornoSucessoEnumm.ERRO Then
                Throw New Exception("Não foi possível efetuar a requisição no servidor do gerenciador web!")
            End If

            ' The reply is read with the first flag True, as in the NF-e status check. A failed
            ' read throws instead of returning False.
            If ponteFuncoes.ObtemRespostaGerenciador(True, SetorRespostaSat.OUTROS) Then
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                If Len(_resposta.MensangemGerenciador) = 344 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Throw New Exception("Não foi possível obter os dados do servidor!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Binds the SAT. The 30-minute timeout set by the dispatcher applies to this request. A reply
    ''' that IsNumeric accepts, for example "0" or "123", means success; both failure branches throw
    ''' rather than return False.
    ''' </summary>
    Private Function VincularSat() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not SatAtivo() Then
                Throw New Exception("Modem sat não está respondendo " & _resposta.MensangemGerenciador)
            End If

            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB, OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_VINCULACAO,
                                                     licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                     _numeroPedido,
                                                     _codigoOperador,
                                                     _nomeOperador,
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     TipoEmissorSistema.SAT,
                                                     True,
                                                     0,
                                                     0)

            ' Unlike emission, a failed send or read here raises an exception, so False only ever
            ' means the reply text was not numeric.
            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)

            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    If IsNumeric(_resposta.MensangemGerenciador) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Throw New Exception("Não foi possível limpar o comando no servidor do gerenciador!")
                End If
            Else
                Throw New Exception("Não foi possível limpar o comando no servidor do gerenciador!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks the SAT for its operational status, with the same shape as VincularSat. A numeric reply
    ''' returns True and the text stays in MensangemGerenciador; a failed send or read throws.
    ''' </summary>
    Private Function StatusSat() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not SatAtivo() Then
                Throw New Exception("Modem sat não está respondendo " & _resposta.MensangemGerenciador)
            End If

            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB, OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_STATUS_OPERACIONAL,
                                                     licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                     _numeroPedido,
                                                     _codigoOperador,
                                                     _nomeOperador,
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     TipoEmissorSistema.SAT,
                                                     True,
                                                     0,
                                                     0)

            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)

            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    If IsNumeric(_resposta.MensangemGerenciador) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Throw New Exception("Não foi possível limpar o comando no servidor do gerenciador!")
                End If
            Else
                Throw New Exception("Não foi possível limpar o comando no servidor do gerenciador!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cancels a SAT coupon by order number. Only the order number is checked; operator code and
    ''' name are sent as they are. The SatAtivo check throws if the manager does not answer.
    ''' </summary>
    Private Function CancelamentoCupomFiscal() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            'não instancia o gewebserivce


            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not SatAtivo() Then
                Throw New Exception("Modem sat não está respondendo " & _resposta.MensangemGerenciador)
            End If

            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB, OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CANCELAMENTO_CUPOM,
                                                     licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                     _numeroPedido,
                                                     _codigoOperador,
                                                     _nomeOperador,
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     TipoEmissorSistema.SAT,
                                                     True,
                                                     0,
                                                     0)

            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                ' On the success text "CANCELAMENTO CONCLUIDO COM SUCESSO" the method returns
                ' before copying the reply, so MensangemGerenciador keeps the fresh object's
                ' value. Every other outcome stores the bridge reply.
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    If ponteFuncoes.Resposta = "CANCELAMENTO CONCLUIDO COM SUCESSO" Then
                        Return True
                    End If
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    Return False
                Else
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    Return False
                End If
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Issues a SAT coupon through the bridge with sale module, table/card, discount and surcharge.
    ''' It checks only that the manager answers (GerenciadorAtivo), not the SAT itself. The
    ''' dispatcher gives it 60 seconds.
    ''' </summary>
    Private Function EmiteCupomFiscal() As Boolean
        Dim resultadoServico As RespostaServidorFiscal
        Try
            Dim result As DataTable = New DataTable

            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            'verifica se o codigo operador
            If _codigoOperador <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If

            'nome operador
            If _nomeOperador = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If


            'se não tiver ativo dar mensagem e eviar para configura servidor
            If Not GerenciadorAtivo() Then
                Throw New Exception("Gerenciador de Cupom Fiscal Sat não está respondendo " & _resposta.MensangemGerenciador)
            End If


            Dim requisicao As New RequisicaoServidorFiscal(AplicativoINIEnum.GERENCIADOR_WEB,
                                                     OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CUPOM_FISCAL,
                                                     licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                     _numeroPedido,
                                                     _codigoOperador,
                                                     _nomeOperador,
                                                     _moduloVendaSelecao.ToString,
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     "",
                                                     _mesaCartao,
                                                     "",
                                                     TipoEmissorSistema.SAT,
                                                     True,
                                                     _desconto,
                                                     _acrescimo)

            ' Only the exact text "EMITIDO COM SUCESSO" returns True. The two branches that only
            ' store the reply reach End Function without a Return, so VB returns the default
            ' False.
            resultadoServico = ponteFuncoes.GerenciadorSat(requisicao)
            If resultadoServico.retorno = RetornoSucessoEnumm.SUCESSO Then
                If ponteFuncoes.ObtemRespostaGerenciador(False, SetorRespostaSat.OUTROS) Then
                    If ponteFuncoes.Resposta = "EMITIDO COM SUCESSO" Then
                        Return True
                    Else
                        _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                    End If
                Else
                    _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                End If
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Two-stage check. If the manager does not answer, it throws with the bridge reply appended.
    ''' If the manager answers but reading the GERENCIADOR_ATIVO sector fails, it stores the reply
    ''' and returns False. Callers therefore get an exception for a dead manager and False for a
    ''' silent SAT.
    ''' </summary>
    Private Function SatAtivo() As Boolean
        Try
            If Not ponteFuncoes.VerificaGerenciadorSatAtivo Then
                Throw New Exception("Não foi possível obter o retorno do Gerenciador de Cupom Fiscal segue resposta: " & ponteFuncoes.Resposta)
            End If

            If ponteFuncoes.ObtemRespostaGerenciador(True, SetorRespostaSat.GERENCIADOR_ATIVO) Then
                Return True
            Else
                _resposta.MensangemGerenciador = ponteFuncoes.Resposta
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Passes on the bridge check directly and writes nothing to _resposta. Any exception, such as
    ''' a timeout, is rewrapped with a prefix saying the manager did not respond in time.
    ''' </summary>
    Private Function GerenciadorAtivo() As Boolean 'verificao via webservice c# arquivo servidor
        Try
            Return ponteFuncoes.VerificaGerenciadorSatAtivo
        Catch ex As Exception
            Throw New Exception("Gerenciador não esta respondendo limit time-out: " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps a file name to a full path inside the TempImg folder under the application's startup
    ''' folder, after resolving ".." segments. For example, "cupom.xml" becomes
    ''' ...\TempImg\cupom.xml and is accepted. "..\x.xml" resolves beside TempImg and is rejected,
    ''' as is a rooted name outside the folder, since Path.Combine returns a rooted second argument
    ''' unchanged.
    ''' </summary>
    Private Function CaminhoArquivoTemporario(nomeArquivo As String) As String
        Dim pastaBase As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "TempImg"))
        Dim caminho As String = Path.GetFullPath(Path.Combine(pastaBase, nomeArquivo))
        ' The base is given exactly one trailing separator before the prefix test. A sibling such
        ' as ...\TempImgOld\a.xml therefore does not match "...\TempImg\". The comparison ignores
        ' case.
        If Not caminho.StartsWith(pastaBase.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
            Throw New Exception("Nome do arquivo do cupom fiscal inválido!")
        End If
        Return caminho
    End Function
    Private Function LimpaRespostaGerenciador() As Boolean
        Try
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Polls an XML endpoint until the element for this cash register holds msg or msgsefaz,
    ''' copying them into _resposta. It returns True whenever it finishes; timeouts, HTTP errors and
    ''' malformed XML surface as exceptions. execultarSemEsperar stops after one pass even with no
    ''' message, and comTimeOut turns on the TimeOutSistema limit in seconds.
    ''' </summary>
    Private Function ExecultaComandoServidor(caminho As String, comTimeOut As Boolean, execultarSemEsperar As Boolean) As Boolean
        Try
            Dim objRespStream As StreamReader
            Dim objResp As WebResponse
            Dim objReq As HttpWebRequest
            Dim resultadoArquivo As String = ""
            Dim document As XmlDocument = New XmlDocument
            Dim dataRetorno As XmlNodeList
            Dim msg As String = ""
            Dim msgsefaz As String = ""
            Dim startTime As DateTime = DateTime.Now
            Dim stopTime As DateTime = DateTime.Now
            Dim elapsedTime As TimeSpan

            ' With no resolver, LoadXml does not fetch external DTDs or entities referenced by the
            ' server's reply.
            document.XmlResolver = Nothing

            ' There is no pause between passes: each iteration issues a new request as soon as the
            ' previous one finishes.
            While msg = ""

                ' Lets the Windows Forms message loop run between requests, so the UI keeps
                ' repainting while this runs on the UI thread.
                Application.DoEvents()

                objReq = WebRequest.Create(caminho)
                objReq.Proxy = Nothing
                objResp = objReq.GetResponse
                ' The Finally closes the response even when reading the stream fails, releasing
                ' the connection before the exception leaves.
                Try
                    objRespStream = New StreamReader(objResp.GetResponseStream())

                    resultadoArquivo = objRespStream.ReadToEnd()
                    objRespStream.Close()
                Finally
                    objResp.Close()
                End Try

                document.LoadXml(resultadoArquivo)

                ' The cash register number is appended to the element name itself. Register 3
                ' selects /geral/numero_caixa3, so each register reads only its own element.
                dataRetorno = document.DocumentElement.SelectNodes("/geral/numero_caixa" & licenca.Cliente(0).DadosFiscais.NumeroCaixa)

                ' If several elements match, each one overwrites the previous values, so the last
                ' element with a msg or msgsefaz wins.
                For Each node As XmlNode In dataRetorno
                    If Not node.SelectSingleNode("msg") Is Nothing Then
                        msg = node.SelectSingleNode("msg").InnerText
                        _resposta.MensangemGerenciador = node.SelectSingleNode("msg").InnerText
                    End If

                    If Not node.SelectSingleNode("msgsefaz") Is Nothing Then
                        msgsefaz = node.SelectSingleNode("msgsefaz").InnerText
                        _resposta.MesagemSefaz = node.SelectSingleNode("msgsefaz").InnerText
                    End If
                Next

                ' Either message is enough to stop. A reply with only msgsefaz ends the loop while
                ' MensangemGerenciador keeps its earlier value.
                If msg <> "" Or msgsefaz <> "" Then
                    Exit While
                End If

                If comTimeOut Then
                    stopTime = DateTime.Now
                    elapsedTime = stopTime.Subtract(startTime)
                    ' The limit is checked only after a pass with no message, so a single slow
                    ' request can run past it. With TimeOutSistema 10 and a pass ending at 10.3
                    ' seconds with no message, this throws "TimeOut excedido 10sec".
                    If elapsedTime.TotalSeconds >= ponteFuncoes.TimeOutSistema Then
                        Throw New Exception("TimeOut excedido " & ponteFuncoes.TimeOutSistema & "sec")
                    End If
                End If

                ' Checked after the timeout test, so a one-shot call can still throw when
                ' TimeOutSistema is 0.
                If execultarSemEsperar Then
                    Exit While
                End If

            End While

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
