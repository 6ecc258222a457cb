' Issues and cancels CF-e documents on a SAT device for point-of-sale orders. It reads sale,
' payment, product and configuration rows from MySQL through CytaRio.Funcoes and passes hand-built
' XML to functions whose IntPtr result is read as an ANSI, pipe-separated reply.
' EmissaoCupomFiscal joins the document from the Xml* builders in a fixed order, because
' XmlProdutos sets the surcharge, discount and per-item tax state that later builders read;
' TrataErroSat then judges the reply, and SalvaArquivoServidorLocal decodes, deserializes, stores
' and uploads the returned XML. CancelamentoCupomFiscal follows the same reply-and-save path, then
' writes the result to gw_fiscal using the file name and path the save left in fields. Almost all
' state lives in instance fields, so calls on one instance overwrite each other's results and call
' order matters; a second channel polls a gerenciador HTTP service and caches device status in
' InformacoesSat and gw_sat_status.
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Imports GwLicenca
Imports CytaRio
Imports ACBrLib.NFe
Imports DFe.Classes.Entidades
Imports DFe.Utils
Imports NFe.Classes
Imports NFe.Danfe.Base
Imports NFe.Servicos.WebServices
Imports Newtonsoft.Json
Imports GwEnum
Imports RestSharp
Imports System.Text

Public Class cls_fiscal_sat
    ''' <summary>
    ''' Helper objects are created on demand by Inicializar and stay Nothing until a method runs it.
    ''' Members that never call Inicializar themselves, such as XmlIdentificacao and
    ''' ObterPedidoIfoodPeloNumeroPedidoSistema, depend on an earlier call on the same instance.
    ''' </summary>
    Dim licenca As GwLicenca.Gw.Licenca
    Dim utilitarios As CytaRio.Funcoes
    Dim configuracao As cls_fiscal_configuracao
    ''' <summary>
    ''' The Produtos member acts as a single loaded-product cursor.
    ''' PesquisaProdutoVendaPeloCodigoProduto fills DadosGerais and DadosFiscal for one code, and
    ''' XmlProdutosDados and XmlProdutoDados read whatever product is loaded at that moment, so each
    ''' pair of builder calls must follow a lookup.
    ''' </summary>
    Dim cadastro As GwCadastro.Operacoes
    ''' <summary>
    ''' Device status. VersaoXml is written by ConsultaStatusOperacional or GetDadosSatBd and read
    ''' by XmlCabecalho and XmlProdutosDados; EmissaoCupomFiscal queries the device only while it is
    ''' still empty.
    ''' </summary>
    Public InformacoesSat As New cls_sat_informacoes
    ''' <summary>
    ''' Replaced by a new instance for every gw_fiscal row that CancelamentoCupomFiscal processes.
    ''' After the loop it holds only the last row's data, and it stays empty if that last
    ''' cancellation was rejected.
    ''' </summary>
    Public DadosCupomFiscal As New cls_dados_cupom_fiscal
    ''' <summary>
    ''' Loaded through ObterConfiguracao(0) by EmissaoCupomFiscal and VincularSat. Its Caixa
    ''' multi-SAT settings choose the emitter CNPJ and, in ExtrairLog, the activation code. Its
    ''' Geral flags decide whether service goes out as a surcharge or as an item.
    ''' </summary>
    Public config As New MireVel.Configuracao.Funcoes
    Private _codigoVinculacao As String
    Private _codigoAtivacao As String
    ''' <summary>
    ''' _resposta holds the last raw reply: either the pipe-separated text of a SAT call or the msg
    ''' of a gerenciador reply. TrataErroSat, SalvaArquivoServidorLocal and TratamentoLogModemSat
    ''' all parse it, so each SAT call stores its reply here before they run. _mensagemFisco keeps
    ''' the msgsefaz text seen while polling.
    ''' </summary>
    Private _resposta, _mensagemFisco As String
    ''' <summary>
    ''' Readable problem text. TrataErroSat sets it from the reply, the server-folder and upload
    ''' calls set or append the raw server answer, GerenciadorSat appends error messages, and
    ''' ExtrairLog overwrites it with the last log error.
    ''' </summary>
    Private _ocorrencia As String
    Private _idLoja As Integer
    ''' <summary>
    ''' Session number of the latest SAT call, taken from GeraNumeroSessaoSat just before each call
    ''' so that every request carries a new number.
    ''' </summary>
    Private _numeroSessaSat As Integer
    Private _numeroPedido As Integer
    ''' <summary>
    ''' Sale rows loaded by EmissaoCupomFiscal. XmlDestinatario reads the buyer from row 0,
    ''' XmlFormaPagamento totals the rows against the payments, and the footer text is built from
    ''' them.
    ''' </summary>
    Private _dtDadosVendas As DataTable
    ''' <summary>
    ''' Sale channel. EmissaoCupomFiscal replaces the caller's value with the modulo column of the
    ''' first sale row, and that value then picks every later query branch.
    ''' </summary>
    Private _modulo As ModuloVenda
    ''' <summary>
    ''' _diretorioLocalBase is the per-day local folder set by CriaDiretorioSATLocal.
    ''' _conteudoXmlCupomFiscal holds the text decoded by DecodificarXmlSatBase64: the CF-e XML
    ''' after a sale or cancel, or the log text after ExtrairLog, which TratamentoLogModemSat then
    ''' replaces with the extracted error line.
    ''' </summary>
    Private _diretorioLocalBase, _conteudoXmlCupomFiscal As String
    Private _xmlSat As XmlSat
    'CupomcANCELAMENTO
    Private _diretorioLocalAcumulado, _diretorioLocalAnoMesAcumulado As String
    ''' <summary>
    ''' _diretorioServidorBase becomes the full upload URL, ending in a slash, that
    ''' CriaDiretorioServidorSAT builds and SalvaArquivosNosDiretorios posts to.
    ''' </summary>
    Private _diretorioServidorBase, _diretorioServidorAcumulado, _diretorioServidorAcumuladoAnoMes As String
    ''' <summary>
    ''' Name of the last saved document, its Id plus .xml, set by SalvaArquivosNosDiretorios and
    ''' joined to _linkDownloadServidor in the cancellation update.
    ''' </summary>
    Private _nomeArquivoFiscal As String
    ''' <summary>
    ''' Download path relative to the server, with no host and a trailing slash, built by
    ''' CriaDiretorioServidorSAT.
    ''' </summary>
    Private _linkDownloadServidor As String
    Private _xmlSatCancelamento As XmlSatCancelamento
    Private _timeOutSistema As Integer
    Private _caminhoCompletoServidorSat As String
    ''' <summary>
    ''' Set by DeserializaXml for NFC-e or NF-e input. The Set*ClassePadrao mappers read it and
    ''' expect it to be loaded already.
    ''' </summary>
    Private _xmlNfCeNFe As NFe.Classes.nfeProc
    Private _mesaCartao As Integer
    ''' <summary>
    ''' Subtotal surcharge and discount that XmlTotalDescontoAcrescimo writes into &lt;total&gt;.
    ''' XmlProdutos may set the surcharge from the service sum, AplicarDescontoIFood sets the
    ''' discount, and EmissaoCupomFiscal zeroes both once the XML is built.
    ''' </summary>
    Private _acrescimoCupom, _descontoCupom As Double
    ''' <summary>
    ''' ICMS value of the item being built. XmlGrupoIcms sets it and XmlGrupoPis and XmlGrupoCofins
    ''' subtract it from their base, so it is reset to 0 before each item's ICMS group.
    ''' </summary>
    Private _valorIcms As Double

    ''' <summary>
    ''' A value set here reaches &lt;vDescSubtot&gt; through XmlTotalDescontoAcrescimo only in the
    ''' next emission. AplicarDescontoIFood may replace it, and EmissaoCupomFiscal clears it after
    ''' building the XML.
    ''' </summary>
    Public Property DescontoCupom As Double
        Get
            Return _descontoCupom
        End Get
        Set(value As Double)
            _descontoCupom = value
        End Set
    End Property
    ''' <summary>
    ''' XmlProdutos overwrites this with the service sum when service is emitted as a surcharge, and
    ''' AplicarDescontoIFood sets it back to 0.
    ''' </summary>
    Public Property AcrescimoCupom As Double
        Get
            Return _acrescimoCupom
        End Get
        Set(value As Double)
            _acrescimoCupom = value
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
    Public Property XmlNfCeNFe As nfeProc
        Get
            Return _xmlNfCeNFe
        End Get
        Set(value As nfeProc)
            _xmlNfCeNFe = value
        End Set
    End Property
    ''' <summary>
    ''' Must be filled, either here or by ObtemConfiguracaoServidorSat, before any gerenciador
    ''' request is sent.
    ''' </summary>
    Public Property CaminhoCompletoServidorSat As String
        Get
            Return _caminhoCompletoServidorSat
        End Get
        Set(value As String)
            _caminhoCompletoServidorSat = value
        End Set
    End Property
    Public Property TimeOutSistema As Integer
        Get
            Return _timeOutSistema
        End Get
        Set(value As Integer)
            _timeOutSistema = value
        End Set
    End Property
    Public Property XmlSatCancelamento As XmlSatCancelamento
        Get
            Return _xmlSatCancelamento
        End Get
        Set(value As XmlSatCancelamento)
            _xmlSatCancelamento = value
        End Set
    End Property
    Public Property LinkDownloadServidor As String
        Get
            Return _linkDownloadServidor
        End Get
        Set(value As String)
            _linkDownloadServidor = value
        End Set
    End Property
    Public Property nomeArquivoFiscal As String
        Get
            Return _nomeArquivoFiscal
        End Get
        Set(value As String)
            _nomeArquivoFiscal = value
        End Set
    End Property
    Public Property DiretorioServidorAcumuladoAnoMes As String
        Get
            Return _diretorioServidorAcumuladoAnoMes
        End Get
        Set(value As String)
            _diretorioServidorAcumuladoAnoMes = value
        End Set
    End Property
    Public Property DiretorioServidorAcumulado As String
        Get
            Return _diretorioServidorAcumulado
        End Get
        Set(value As String)
            _diretorioServidorAcumulado = value
        End Set
    End Property
    Public Property DiretorioServidorBase As String
        Get
            Return _diretorioServidorBase
        End Get
        Set(value As String)
            _diretorioServidorBase = value
        End Set
    End Property
    Public Property DiretorioLocalAnoMesAcumulado As String
        Get
            Return _diretorioLocalAnoMesAcumulado
        End Get
        Set(value As String)
            _diretorioLocalAnoMesAcumulado = value
        End Set
    End Property
    Public Property DiretorioLocalAcumulado As String
        Get
            Return _diretorioLocalAcumulado
        End Get
        Set(value As String)
            _diretorioLocalAcumulado = value
        End Set
    End Property
    Public Property XmlSat As XmlSat
        Get
            Return _xmlSat
        End Get
        Set(value As XmlSat)
            _xmlSat = value
        End Set
    End Property
    Public Property ConteudoXmlCupomFiscal As String
        Get
            Return _conteudoXmlCupomFiscal
        End Get
        Set(value As String)
            _conteudoXmlCupomFiscal = value
        End Set
    End Property
    Public Property DiretorioLocalBase As String
        Get
            Return _diretorioLocalBase
        End Get
        Set(value As String)
            _diretorioLocalBase = value
        End Set
    End Property
    Public Property Modulo As ModuloVenda
        Get
            Return _modulo
        End Get
        Set(value As ModuloVenda)
            _modulo = value
        End Set
    End Property
    Public Property DtDadosVendas As DataTable
        Get
            Return _dtDadosVendas
        End Get
        Set(value As DataTable)
            _dtDadosVendas = value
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
    Public Property NumeroSessaSat As Integer
        Get
            Return _numeroSessaSat
        End Get
        Set(value As Integer)
            _numeroSessaSat = value
        End Set
    End Property

    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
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

    Public Property MensagemFisco As String
        Get
            Return _mensagemFisco
        End Get
        Set(value As String)
            _mensagemFisco = value
        End Set
    End Property
    Public Property Resposta As String
        Get
            Return _resposta
        End Get
        Set(value As String)
            _resposta = value
        End Set
    End Property
    Public Property CodigoAtivacao As String
        Get
            Return _codigoAtivacao
        End Get
        Set(value As String)
            _codigoAtivacao = value
        End Set
    End Property
    Public Property CodigoVinculacao As String
        Get
            Return _codigoVinculacao
        End Get
        Set(value As String)
            _codigoVinculacao = value
        End Set
    End Property
    ''' <summary>
    ''' Creates each helper only when it is still Nothing. Repeated calls from every entry point
    ''' therefore keep the same instances and whatever state they have loaded, such as licence data,
    ''' store configuration and the current catalogue product.
    ''' </summary>
    Public Sub Inicializar()
        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New CytaRio.Funcoes
            End If
            If IsNothing(configuracao) Then
                configuracao = New cls_fiscal_configuracao
            End If
            If IsNothing(cadastro) Then
                cadastro = New GwCadastro.Operacoes
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds CaminhoCompletoServidorSat from this terminal's gw_config_cx row, found by the
    ''' licence's IdLoja and NumeroCaixa. It must run before GerenciadorSat, which uses the result
    ''' as its base URL.
    ''' </summary>
    Public Sub ObtemConfiguracaoServidorSat()
        Try
            Me.Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' Only the first matching row is used.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select servidor_sat,porta_wamp from gw_config_cx where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'", 0, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter as configuração do caixa!")
            End If
            'verifica servidor na config local
            If dt.Rows(0)("servidor_sat") = "" Then
                Throw New Exception("O servidor não esta configurado nesta estação!")
            End If
            If dt.Rows(0)("porta_wamp") = "" Then
                _caminhoCompletoServidorSat = "http://" & dt.Rows(0)("servidor_sat") & ":80"
            Else
                _caminhoCompletoServidorSat = "http://" & dt.Rows(0)("servidor_sat") & ":" & dt.Rows(0)("porta_wamp")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the numeric request text into the enum with CInt, so "3" becomes the member whose
    ''' value is 3. Nothing checks that the number is a defined member, and non-numeric text throws.
    ''' </summary>
    Public Function ObterRequisicaoRetornoVariavel(solicitacaoTexto As String) As OpcaoSolicitacaoGerenciadorFiscalEnum
        Try
            Me.Inicializar()
            If IsNumeric(solicitacaoTexto) Then
                Return CInt(solicitacaoTexto)
            Else
                Throw New Exception("Solictação requisitada não homologada! " & solicitacaoTexto)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the member name. A value outside the enum comes back as its number in text, as
    ''' Enum.ToString does.
    ''' </summary>
    Public Function ObteNomeRequisicaoTexto(opcao As OpcaoSolicitacaoGerenciadorFiscalEnum) As String
        Try
            Me.Inicializar()
            Return opcao.ToString
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cancels every non-excluded CF-e stored in gw_fiscal for the given order numbers, newest
    ''' first. For each row it builds a CFeCanc request, sends it with CancelarUltimaVenda under a
    ''' fresh session and, when accepted, saves the returned XML and marks the row cancelled. A
    ''' rejected row does not stop the loop. The method returns False if any row was rejected and
    ''' True only when all succeeded. NumeroPedido and IdLoja must be set, although the rows are
    ''' selected from numeroPedidoAgrupados.
    ''' </summary>
    Public Function CancelamentoCupomFiscal(numeroPedidoAgrupados As String) As Boolean
        Try
            Me.Inicializar()
            Dim dt As New DataTable
            Dim xmlSolicita As String = ""
            Dim retornoSat As IntPtr
            Dim mensagemErro As String = ""
            Dim arrayNumeroPedidos As String()
            Dim condicaoSql As String = ""
            'inicia variavel de ocorrência
            _ocorrencia = ""
            'vrifica se existe o numero do pedido
            If _numeroPedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If
            ' NumeroPedido and IdLoja must both be positive before anything is queried; the SAT
            ' request itself only uses the key and terminal of each gw_fiscal row.
            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' Switches the licence data to the chosen store, so later reads of licenca.Cliente(0),
            ' such as IdLoja in the BALCAO/DELIVERY query, refer to that store.
            If Not licenca.AlteraDadosEmpresa(_idLoja) Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If
            'obtem as configurações
            configuracao.ObterConfiguracaoSistema(_idLoja)
            ' configuracao now holds this store's SAT settings; without an activation code no SAT
            ' call can be made.
            If configuracao.SatCodigoAtivacao = "" Then
                Throw New Exception("Código de ativação não foi informado!")
            End If
            'obter confgiuração do servidor
            utilitarios.ObterConfigServidor()
            ' BALCAO and DELIVERY match a single order number, while MESA and CARTAO accept a
            ' comma-separated list. Any other module leaves dt empty and ends in the not-found
            ' exception below.
            Select Case _modulo
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    ' ObtemNumeroPedidoSql rejects non-integer text before it goes into the query,
                    ' so for these modules the whole argument must be one number.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & ObtemNumeroPedidoSql(numeroPedidoAgrupados) & "' order by id desc", 0, "", "evrafen")
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                    'Separa os numeros de pedidos recebidos 
                    arrayNumeroPedidos = Split(numeroPedidoAgrupados, ",")
                    ' Split always returns at least one element, so an empty argument becomes one
                    ' empty entry, which ObtemNumeroPedidoSql turns into '' and the query then
                    ' matches against numero_pedido=''.
                    If arrayNumeroPedidos.Length <= 0 Then
                        Throw New Exception("Não foi possível obter os numeros de pedido!")
                    End If
                    'Monta lista de pedido mesa/cartão
                    For i As Integer = 0 To arrayNumeroPedidos.Length - 1
                        ' Builds one condition per order: the first without parentheses, the rest
                        ' OR-ed in parentheses. AND binds tighter than OR, so '10,11' with store 5
                        ' gives idloja='5' and excluido=0 and numero_pedido='10' or (idloja='5'
                        ' and excluido=0 and numero_pedido='11').
                        If condicaoSql = "" Then
                            condicaoSql = "idloja='" & _idLoja & "' and excluido=0 and numero_pedido='" & ObtemNumeroPedidoSql(arrayNumeroPedidos(i)) & "'"
                        Else
                            condicaoSql = condicaoSql & " or (idloja='" & _idLoja & "' and excluido=0 and numero_pedido='" & ObtemNumeroPedidoSql(arrayNumeroPedidos(i)) & "')"
                        End If
                    Next
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where " & condicaoSql & " order by id desc", 0, "", "evrafen")
            End Select

            ' No active fiscal row means nothing to cancel, and this is reported as an exception,
            ' not as False.
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi encontrado nenhum cupom com este numero de pedido ou o mesmo já foi excluído!")
            End If
            ' Rows arrive newest first because of order by id desc.
            For contCupomFiscal As Integer = 0 To dt.Rows.Count - 1
                DadosCupomFiscal = New cls_dados_cupom_fiscal
                ' Each request gets its own session number, as every SAT call in this class does.
                _numeroSessaSat = GeraNumeroSessaoSat()
                xmlSolicita = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
                xmlSolicita &= "<CFeCanc>" & vbCrLf
                ' chCanc carries the access key of the CF-e being cancelled, taken from
                ' chave_nfe_nfce.
                xmlSolicita &= "<infCFe chCanc=""" & dt.Rows(contCupomFiscal)("chave_nfe_nfce") & """>" & vbCrLf
                ''verifica se cnpj de homologação
                If configuracao.SatHomologacao = True Then
                    ' In homologation the ide block uses the first 14 characters of the test CNPJ
                    ' and the test signature. Otherwise it uses a fixed 14-digit CNPJ constant and
                    ' the store's SatCodigoVinculacao. numeroCaixa is the terminal that generated
                    ' the original document, not this one, passed through PreencheValorComCaracter
                    ' with '0' and width 3.
                    xmlSolicita &= "<ide>" & vbCrLf
                    xmlSolicita &= "<CNPJ>" & Mid(configuracao.SatCnpjHomologacao, 1, 14) & "</CNPJ>" & vbCrLf
                    xmlSolicita &= "<signAC>" & configuracao.SatAssinaturaHomologacao & "</signAC>" & vbCrLf
                    xmlSolicita &= "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(dt.Rows(contCupomFiscal)("numero_caixa_gerador"), "0", 3) & "</numeroCaixa>" & vbCrLf
                    xmlSolicita &= "</ide>" & vbCrLf
                    xmlSolicita &= "<emit></emit>" & vbCrLf
                    xmlSolicita &= "<dest></dest>" & vbCrLf
                Else
                    xmlSolicita &= "<ide>" & vbCrLf
                    xmlSolicita &= "<CNPJ>" & "00000000000000" & "</CNPJ>" & vbCrLf
                    xmlSolicita &= "<signAC>" & configuracao.SatCodigoVinculacao & "</signAC>" & vbCrLf
                    xmlSolicita &= "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(dt.Rows(contCupomFiscal)("numero_caixa_gerador"), "0", 3) & "</numeroCaixa>" & vbCrLf
                    xmlSolicita &= "</ide>" & vbCrLf
                    xmlSolicita &= "<emit></emit>" & vbCrLf
                    xmlSolicita &= "<dest></dest>" & vbCrLf
                End If
                ' The emit, dest and total elements are sent empty; only ide and the chCanc
                ' attribute carry data.
                xmlSolicita &= "<total></total>" & vbCrLf
                xmlSolicita &= "</infCFe>" & vbCrLf
                xmlSolicita &= "</CFeCanc>"
                ' The reply pointer is read as an ANSI string into _resposta, which TrataErroSat
                ' and SalvaArquivoServidorLocal parse next.
                retornoSat = CancelarUltimaVenda(_numeroSessaSat, configuracao.SatCodigoAtivacao, dt.Rows(contCupomFiscal)("chave_nfe_nfce"), xmlSolicita)
                _resposta = Marshal.PtrToStringAnsi(retornoSat)
                'trata erro
                If TrataErroSat() Then
                    SalvaArquivoServidorLocal(StatusOperacao.CANCELADO)
                    ' Marks the row excluded and CANCELADO and stores the cancel number, date and
                    ' time, key and server path. The operator written is the one already on the
                    ' row, and the motive is left empty.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set cancelamento_codigo_operador='" & dt.Rows(contCupomFiscal)("codigo_operador") & "',cancelamento_nome_operador='" & dt.Rows(contCupomFiscal)("nome_operador") & "',cancelamento_datahora='" & utilitarios.FormataDataHoraMysql(_xmlSatCancelamento.informacao.identificacao.dataHoraEmissao) & "',cancelamento_data='" & utilitarios.FormataDataMysql(_xmlSatCancelamento.informacao.identificacao.dataEmissao) & "',cancelamento_motivo='" & "" & "',excluido=1,cancelamento_nCFe='" & _xmlSatCancelamento.informacao.identificacao.nCFe & "',cancelamento_chCanc='" & _xmlSatCancelamento.informacao.Id & "',cancelamento_caminho_servidor='" & _linkDownloadServidor & "\" & _nomeArquivoFiscal & "',status='" & "CANCELADO" & "' where id='" & dt.Rows(contCupomFiscal)("id") & "'", 0, "", "evrafen")
                    'Preenche dados do cupom fiscal cancelado
                    DadosCupomFiscal.DataHoraEmissor = _xmlSatCancelamento.informacao.identificacao.dataEmissao
                    ' Copies the cancel document's number, device serial and total; the cupom
                    ' serial number is left empty.
                    DadosCupomFiscal.NumeroCupom = _xmlSatCancelamento.informacao.identificacao.nCFe
                    DadosCupomFiscal.NumeroSerieCupom = ""
                    DadosCupomFiscal.NumeroSerieEquipamento = _xmlSatCancelamento.informacao.identificacao.nserieSAT
                    DadosCupomFiscal.TotalCupomFiscal = _xmlSatCancelamento.informacao.total.valorCupom
                Else
                    ' The reply of each rejected row is collected only to decide the return value;
                    ' the readable reason is left in Ocorrencia by TrataErroSat.
                    mensagemErro &= _resposta & vbCrLf
                End If
            Next
            'saber se deu pra cancelar
            If mensagemErro <> "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks one order number before it goes into SQL text. Blank or whitespace-only input returns
    ''' ''. Anything else must parse as a 64-bit integer under the invariant culture with
    ''' NumberStyles.Integer, which allows surrounding whitespace and a leading sign, so ' -7'
    ''' passes while '12a' throws. The original untrimmed text is returned, not the parsed number.
    ''' </summary>
    Private Function ObtemNumeroPedidoSql(numeroPedido As String) As String
        Dim numero As Long
        If Trim(numeroPedido) = "" Then
            Return ""
        End If
        If Not Long.TryParse(numeroPedido, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New Exception("Numero do pedido inválido: " & numeroPedido)
        End If
        Return numeroPedido
    End Function
    ''' <summary>
    ''' Emits a CF-e for the current order (BALCAO or DELIVERY) or table or card (MESA or CARTAO).
    ''' It loads licence, store configuration and sale rows, cancels any fiscal document already
    ''' issued for the same order, makes sure the device XML version is known, joins the document
    ''' from the Xml* builders, sends it with EnviarDadosVenda and, when accepted, saves and uploads
    ''' the returned XML. It returns False when the SAT rejects the sale; validation and
    ''' communication problems throw.
    ''' </summary>
    Public Function EmissaoCupomFiscal() As Boolean
        Try
            Me.Inicializar()
            Dim xmlSolicita As String = ""
            Dim retornoSat As IntPtr
            Dim dtFiscal As New DataTable
            _resposta = ""
            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' Loads this store into licenca.Cliente(0), which the queries and builders below read.
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If 'obtem as configurações
            configuracao.ObterConfiguracaoSistema(_idLoja)
            If configuracao.SatCodigoAtivacao = "" Then
                Throw New Exception("Código de ativação não foi informado!")
            End If
            ' config must be loaded before XmlEmitente, which reads the multi-SAT CNPJ, and
            ' XmlProdutos, which reads the service flags.
            If (Not config.ObterConfiguracao(0)) Then
                Throw New Exception("Erro ao obter as configurações do sistema!")
            End If
            utilitarios.ObterConfigServidor()
            ' The caller's Modulo picks the sale query. MESA and CARTAO need MesaCartao and use
            ' the shared table/card filter; BALCAO and DELIVERY use the order number with baixa=0.
            ' BILHETERIA has no branch here.
            Select Case _modulo
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    'verifica se mesa existe
                    If _mesaCartao <= 0 Then
                        Throw New Exception("Mesa\Cartão não informado!")
                    End If
                    _dtDadosVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.TODAS, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True) & " order by id desc", 0, "", "evrafen")
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    _dtDadosVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' order by id desc", 0, "", "evrafen")
            End Select
            ' An order without sale rows stops emission; the rows are ordered newest first.
            If _dtDadosVendas.Rows.Count <= 0 Then
                Throw New Exception("Nenhum produto encontrado no pedido: " & _numeroPedido)
            End If
            ' From here on the module stored with the sale decides every branch, even when the
            ' caller set a different one.
            _modulo = ObtemModuloVendaVariavel(_dtDadosVendas.Rows(0)("modulo"))
            ' Errors in this lookup or in CancelamentoCupomFiscal are caught and dropped, so
            ' emission goes on even when an earlier document could not be cancelled.
            Try
                Select Case _modulo
                    Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                        dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' order by id desc", 0, "", "evrafen")
                    Case ModuloVenda.MESA, ModuloVenda.CARTAO
                        dtFiscal = utilitarios.RealizaConecaoMysqlDataTable("select id,chave_nfe_nfce,numero_caixa_gerador,codigo_operador,nome_operador from gw_fiscal where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.CODIGO_CLIENTE_ATRIBUIDO, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True) & " order by id desc", 0, "", "evrafen")
                End Select
                ' A fiscal document that already exists for this order is cancelled before the new
                ' one is issued; _numeroPedido is passed as the order text.
                If dtFiscal.Rows.Count > 0 Then
                    CancelamentoCupomFiscal(_numeroPedido)
                End If
            Catch ex As Exception
            End Try
            ' The header needs the device XML version, so the device is queried only when
            ' InformacoesSat does not hold it yet.
            If InformacoesSat.VersaoXml = "" Then
                If ConsultaStatusOperacional() = False Then
                    Throw New Exception("Não foi possível obter os dados do Sat!")
                End If
            End If
            If InformacoesSat.VersaoXml = "" Then
                Throw New Exception("Não foi possível obter a versão do XML do Modem Sat!")
            End If
            ' Order matters. XmlProdutos sets _acrescimoCupom and _descontoCupom, which
            ' XmlTotalDescontoAcrescimo reads, and XmlInformacoesRodape uses the tax text left on
            ' cadastro by the product pass. The result runs: xml declaration, CFe and infCFe, ide,
            ' emit, dest, entrega, det items, total, pgto, infAdic, then the closing tags below.
            xmlSolicita = XmlCabecalho()
            xmlSolicita &= XmlIdentificacao()
            xmlSolicita &= XmlEmitente()
            xmlSolicita &= XmlDestinatario()
            xmlSolicita &= XmlLocalEntrega()
            xmlSolicita &= XmlProdutos()
            xmlSolicita &= XmlTotalDescontoAcrescimo()
            xmlSolicita &= XmlFormaPagamento()
            xmlSolicita &= XmlInformacoesRodape()
            xmlSolicita &= "</infCFe>" & vbCrLf
            xmlSolicita &= "</CFe>"
            'gera numero da sessão
            _numeroSessaSat = GeraNumeroSessaoSat()
            ' Cleared after building so that surcharge and discount do not carry into the next
            ' emission on this instance.
            _acrescimoCupom = 0
            _descontoCupom = 0
            ' Sends the document; the reply goes to _resposta for TrataErroSat and
            ' SalvaArquivoServidorLocal.
            retornoSat = EnviarDadosVenda(_numeroSessaSat, configuracao.SatCodigoAtivacao, xmlSolicita)
            _resposta = Marshal.PtrToStringAnsi(retornoSat)
            ' Only accepted codes reach the save, and SalvaArquivoServidorLocal either returns
            ' True or throws.
            If TrataErroSat() Then
                'deserializar xml de retorno
                If SalvaArquivoServidorLocal(StatusOperacao.EMITIDO) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the stored delivery discount and, as a side effect, sets _descontoCupom to it and
    ''' _acrescimoCupom to 0. It applies only when the INI key SERVIDOR/IFOOD_DESCONTOS is '1', the
    ''' module is DELIVERY and gw_vendas_ifood has a row for this order. Otherwise the function ends
    ''' without assigning a result and returns 0.
    ''' </summary>
    Private Function AplicarDescontoIFood() As Double
        Dim deveAplicarDescontoIfood As Boolean
        deveAplicarDescontoIfood = (utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_DESCONTOS", "0") = "1")
        If (_modulo = ModuloVenda.DELIVERY) AndAlso deveAplicarDescontoIfood Then
            Dim dtbPedido As DataTable = ObterPedidoIfoodPeloNumeroPedidoSistema(_numeroPedido)
            If dtbPedido.Rows.Count > 0 Then
                ' Zeroing the surcharge drops a delivery fee that XmlProdutos had just put there;
                ' when that happens, XmlProdutos adds the fee back as a 9998 item.
                _descontoCupom = dtbPedido.Rows(0)("desconto_total")
                _acrescimoCupom = 0
                AplicarDescontoIFood = dtbPedido.Rows(0)("desconto_total")
            End If
        End If
    End Function
    ''' <summary>
    ''' Subtracts the stored delivery discount from one payment amount, at most once per pgto block.
    ''' It needs the INI flag '1', the DELIVERY module, jaAplicouDesconto still False, an existing
    ''' order row, and an amount strictly greater than the discount. With discount 10 and tenders 8
    ''' then 30, the 8 stays as it is, the 30 becomes 20, and the flag is set so later tenders are
    ''' untouched.
    ''' </summary>
    Private Function AplicarValorFormaPagamentoIfood(valorTotal As Decimal, ByRef jaAplicouDesconto As Boolean) As Decimal
        Dim aplicarDescontoIfood As Boolean
        aplicarDescontoIfood = (utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_DESCONTOS", "0") = "1")
        If aplicarDescontoIfood AndAlso (_modulo = ModuloVenda.DELIVERY) AndAlso (Not jaAplicouDesconto) Then
            Dim dtbPedido As DataTable = ObterPedidoIfoodPeloNumeroPedidoSistema(_numeroPedido)
            If dtbPedido.Rows.Count > 0 Then
                If (valorTotal > dtbPedido.Rows(0)("desconto_total")) Then
                    valorTotal -= dtbPedido.Rows(0)("desconto_total")
                    jaAplicouDesconto = True
                End If
            End If
        End If
        AplicarValorFormaPagamentoIfood = valorTotal
    End Function
    ''' <summary>
    ''' Reads the delivery order linked to this system order number. Inicializar is not called here,
    ''' so utilitarios must already exist.
    ''' </summary>
    Public Function ObterPedidoIfoodPeloNumeroPedidoSistema(numeroPedido As Integer) As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable($"SELECT * FROM gw_vendas_ifood WHERE numero_pedido_sistema='{numeroPedido}'", 0, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Turns an accepted SAT reply into stored files. Field 6 of the pipe-separated _resposta is
    ''' base64 CF-e XML. It is decoded into _conteudoXmlCupomFiscal and deserialized into _xmlSat
    ''' for EMITIDO or _xmlSatCancelamento otherwise, and its emission date names the local and
    ''' server folders before the XML is written and uploaded. Returns True or throws.
    ''' </summary>
    Public Function SalvaArquivoServidorLocal(operacao As StatusOperacao) As Boolean
        Try
            Me.Inicializar()
            Dim arrayRetorno As String()
            arrayRetorno = Split(_resposta, "|")
            ' The reply needs at least seven fields; with two to six, reading index 6 throws and
            ' is reported through the catch.
            If arrayRetorno.Length <= 1 Then
                Throw New Exception("Não há dados no retorno,operação cancelada!")
            End If
            'Obtem conteudo XML
            If DecodificarXmlSatBase64(arrayRetorno(6)) = False Then
                Throw New Exception("Não foi possível obter os dados do cupom fiscal na decodificação 64!")
            End If
            'Deserializa o conteudo do xml da base64
            If DeserializaXml(_conteudoXmlCupomFiscal, TipoEmissorSistema.SAT, operacao) = False Then
                Throw New Exception("Não foi possível deseralizar o conteudo do xml do cupom fiscal!")
            End If
            'obtem o XML do Retorno
            If operacao = StatusOperacao.EMITIDO Then
                CriaDiretorioSATLocal(_xmlSat.informacao.identificacao.dataEmissao, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, operacao)
            Else
                CriaDiretorioSATLocal(_xmlSatCancelamento.informacao.identificacao.dataEmissao, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, operacao)
            End If
            'cria diretorios no servidor
            If operacao = StatusOperacao.EMITIDO Then
                CriaDiretorioServidorSAT(utilitarios.CaminhoCompletoServidorWamp, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, _xmlSat.informacao.identificacao.dataEmissao, operacao)
            Else
                CriaDiretorioServidorSAT(utilitarios.CaminhoCompletoServidorWamp, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, _xmlSatCancelamento.informacao.identificacao.dataEmissao, operacao)
            End If
            ' Needs the three _diretorioLocal* fields and _diretorioServidorBase set by the two
            ' calls above.
            SalvaArquivosNosDiretorios(operacao)
            Return True
        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes the current fiscal XML to three local folders and uploads the per-day copy. For SAT
    ''' the name is the document Id plus .xml and the content is the XML text in
    ''' _conteudoXmlCupomFiscal; for NFCE the content is loaded from the path or URL held in that
    ''' field. A non-zero retorno in the upload answer puts the raw answer into Ocorrencia, but the
    ''' method still returns True.
    ''' </summary>
    Public Function SalvaArquivosNosDiretorios(operacao As StatusOperacao, Optional emissor As TipoEmissorSistema = TipoEmissorSistema.SAT) As Boolean
        Try
            Me.Inicializar()
            'obtem o nome do arquivo
            If operacao = StatusOperacao.EMITIDO Then
                Select Case emissor
                    Case TipoEmissorSistema.SAT
                        _nomeArquivoFiscal = _xmlSat.informacao.Id & ".xml"
                    Case TipoEmissorSistema.NFCE
                End Select
            Else
                Select Case emissor
                    Case TipoEmissorSistema.SAT
                        _nomeArquivoFiscal = _xmlSatCancelamento.informacao.Id & ".xml"
                    Case TipoEmissorSistema.NFCE
                End Select
            End If
            Dim miDocXml As New XmlDocument
            Dim client As New WebClient
            Select Case emissor
                Case TipoEmissorSistema.SAT
                    'carrega o xml
                    miDocXml.LoadXml(_conteudoXmlCupomFiscal)
                Case TipoEmissorSistema.NFCE
                    miDocXml.Load(_conteudoXmlCupomFiscal)
            End Select
            ' The same XML goes to the per-day, accumulated and year/month folders;
            ' XmlDocument.Save replaces a file with the same name.
            miDocXml.Save(_diretorioLocalBase & "\" & _nomeArquivoFiscal)
            miDocXml.Save(_diretorioLocalAcumulado & "\" & _nomeArquivoFiscal)
            miDocXml.Save(_diretorioLocalAnoMesAcumulado & "\" & _nomeArquivoFiscal)
            'desaloca o objeto 
            miDocXml = Nothing
            ' With the proxy off, the upload goes straight to the configured server.
            client.Proxy = Nothing
            ' WebClient.UploadFile posts the file as multipart form data to the upload URL, whose
            ' query names the target folder. The response body is decoded as ASCII and parsed as
            ' an ApiRetorno JSON.
            Dim arquivoServidor As Byte() = client.UploadFile(_diretorioServidorBase, _diretorioLocalBase & "\" & _nomeArquivoFiscal)
            Dim arquivoServidorRetorno As String
            arquivoServidorRetorno = Encoding.ASCII.GetString(arquivoServidor)
            Dim retornoApi As ApiRetorno
            retornoApi = JsonConvert.DeserializeObject(Of ApiRetorno)(arquivoServidorRetorno)
            If retornoApi.retorno <> "0" Then
                _ocorrencia = arquivoServidorRetorno
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Parses fiscal XML into the typed field for its emitter: _xmlSat or _xmlSatCancelamento for
    ''' SAT, _xmlNfCeNFe for NFC-e or NF-e. The XML is first written to a temp file under
    ''' C:\EvraFen\Temp. When tipoArquivo is VARIAVEL it comes from the dadosXml string; otherwise
    ''' DownLoadArquivo fetches it from the source named by dadosXml. The file is then read back
    ''' through a FileStream and deleted.
    ''' </summary>
    Public Function DeserializaXml(dadosXml As String, emissor As TipoEmissorSistema, operacao As StatusOperacao, Optional tipoArquivo As TipoArquivoCupomFiscalEnum = TipoArquivoCupomFiscalEnum.VARIAVEL, Optional classePadrao As Boolean = False) As Boolean
        Try
            Me.Inicializar()
            Dim doc As New XmlDocument
            Dim serializer As XmlSerializer
            Dim arquivoStream As FileStream
            Dim arquivoTemporario As String
            ' The temp name joins day, month, four-digit year, minutes, seconds and milliseconds,
            ' without the hour. A leftover file with the same name is deleted first.
            arquivoTemporario = Date.Now.ToString("ddMMyyyymmssfff", System.Globalization.CultureInfo.InvariantCulture) & ".xml"
            If Not Directory.Exists("C:\EvraFen\Temp") Then
                Directory.CreateDirectory("C:\EvraFen\Temp")
            End If
            If File.Exists("C:\EvraFen\Temp\" & arquivoTemporario) Then
                File.Delete("C:\EvraFen\Temp\" & arquivoTemporario)
            End If
            If tipoArquivo = TipoArquivoCupomFiscalEnum.VARIAVEL Then
                doc.LoadXml(dadosXml)
                doc.Save("C:\EvraFen\Temp\" & arquivoTemporario)
                doc = Nothing
            Else
                'obtem o arquivo salvo em C:\EvraFen\Dados do Servidor no diretrio do servidor
                utilitarios.DownLoadArquivo(dadosXml, "C:\EvraFen\Temp\" & arquivoTemporario)
            End If
            doc = Nothing
            ' FileMode.Open requires the temp file to exist at this point.
            arquivoStream = New FileStream("C:\EvraFen\Temp\" & arquivoTemporario, FileMode.Open)
            Select Case emissor
                Case TipoEmissorSistema.SAT            'serializar sat
                    Select Case operacao
                        Case StatusOperacao.EMITIDO
                            _xmlSat = New XmlSat
                            serializer = New XmlSerializer(GetType(XmlSat))
                            Using sr As XmlReader = XmlReader.Create(arquivoStream)
                                _xmlSat = DirectCast(serializer.Deserialize(sr), XmlSat)
                            End Using
                            'ajusta datas
                            _xmlSat.informacao.identificacao.dataEmissao = CDate(Mid(_xmlSat.informacao.identificacao.dEmi, 1, 4) & "/" & Mid(_xmlSat.informacao.identificacao.dEmi, 5, 2) & "/" & Mid(_xmlSat.informacao.identificacao.dEmi, 7, 2))
                            _xmlSat.informacao.identificacao.dataHoraEmissao = CDate(Mid(_xmlSat.informacao.identificacao.dEmi, 1, 4) & "/" & Mid(_xmlSat.informacao.identificacao.dEmi, 5, 2) & "/" & Mid(_xmlSat.informacao.identificacao.dEmi, 7, 2) & " " & Mid(_xmlSat.informacao.identificacao.hEmi, 1, 2) & ":" & Mid(_xmlSat.informacao.identificacao.hEmi, 3, 2) & ":" & Mid(_xmlSat.informacao.identificacao.hEmi, 5, 2))
                            ' vCFe uses a dot as decimal separator, so '12.50' becomes '12,50'
                            ' before it is stored in valorCupom.
                            _xmlSat.informacao.total.valorCupom = Replace(_xmlSat.informacao.total.vCFe, ".", ",")
                        Case StatusOperacao.CANCELADO
                            _xmlSatCancelamento = New XmlSatCancelamento
                            serializer = New XmlSerializer(GetType(XmlSatCancelamento))
                            Using sr As XmlReader = XmlReader.Create(arquivoStream)
                                _xmlSatCancelamento = DirectCast(serializer.Deserialize(sr), XmlSatCancelamento)
                            End Using
                            'ajusta datas
                            _xmlSatCancelamento.informacao.identificacao.dataEmissao = CDate(Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 1, 4) & "/" & Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 5, 2) & "/" & Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 7, 2))
                            _xmlSatCancelamento.informacao.identificacao.dataHoraEmissao = CDate(Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 1, 4) & "/" & Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 5, 2) & "/" & Mid(_xmlSatCancelamento.informacao.identificacao.dEmi, 7, 2) & " " & Mid(_xmlSatCancelamento.informacao.identificacao.hEmi, 1, 2) & ":" & Mid(_xmlSatCancelamento.informacao.identificacao.hEmi, 3, 2) & ":" & Mid(_xmlSatCancelamento.informacao.identificacao.hEmi, 5, 2))
                            _xmlSatCancelamento.informacao.total.valorCupom = Replace(_xmlSatCancelamento.informacao.total.vCFe, ".", ",")
                    End Select
                Case TipoEmissorSistema.NFCE, TipoEmissorSistema.NFE
                    ' A complete nfeProc, meaning the document together with its protocol, is
                    ' tried first.
                    Try
                        _xmlNfCeNFe = New NFe.Classes.nfeProc
                        serializer = New XmlSerializer(GetType(nfeProc))
                        Using sr As XmlReader = XmlReader.Create(arquivoStream)
                            _xmlNfCeNFe = DirectCast(serializer.Deserialize(sr), nfeProc)
                        End Using
                    Catch ex As Exception
                        ' If that fails, the file is read as a bare NFe: the stream is reopened
                        ' and an nfeProc is built around the NFe. Its protocol carries the Id
                        ' without the 'NFe' prefix as key, cStat 100, an offline-emission text and
                        ' version 4.00.
                        Dim nfeRetorno As New NFe.Classes.NFe
                        Dim protocolo As New NFe.Classes.Protocolo.protNFe
                        Dim infProtocolo As New NFe.Classes.Protocolo.infProt
                        Dim infSolicitaNota As New NFe.Classes.infNFeSupl
                        'fecha stream
                        arquivoStream.Close()
                        'abre o arquivo novamente
                        arquivoStream = New FileStream("C:\EvraFen\Temp\" & arquivoTemporario, FileMode.Open)
                        serializer = New XmlSerializer(GetType(NFe.Classes.NFe))
                        Using sr As XmlReader = XmlReader.Create(arquivoStream)
                            nfeRetorno = DirectCast(serializer.Deserialize(sr), NFe.Classes.NFe)
                        End Using
                        infProtocolo = New NFe.Classes.Protocolo.infProt With {.chNFe = nfeRetorno.infNFe.Id.Replace("NFe", ""), .cStat = 100, .xMotivo = "EMISSÃO OFFLINE, SEM ACESSO A INTERNET"}
                        protocolo = New NFe.Classes.Protocolo.protNFe With {.infProt = infProtocolo, .versao = "4.00"}
                        _xmlNfCeNFe = New NFe.Classes.nfeProc With {.NFe = nfeRetorno, .protNFe = protocolo}
                    End Try
            End Select
            ' The stream is closed here before the temp file is deleted, because an XmlReader
            ' created from a Stream leaves it open by default.
            arquivoStream.Close()
            If File.Exists("C:\EvraFen\Temp\" & arquivoTemporario) Then
                File.Delete("C:\EvraFen\Temp\" & arquivoTemporario)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Private Function SetIdentificacaoClassePadrao() As identificacao
        Try
            Dim identificacao As New identificacao
            If Not IsNothing(_xmlNfCeNFe.NFe.infNFe.ide) Then
                With identificacao
                End With
            End If
            Return identificacao
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Copies issuer CNPJ, tax regime, address, IE, IM and names from the loaded NF-e into the
    ''' class emitente, converting CRT and UF with ToString. Returns an empty emitente when emit is
    ''' Nothing.
    ''' </summary>
    Private Function SetEmitenteClassePadrao() As emitente
        Try
            Dim emitente As New emitente
            If Not IsNothing(_xmlNfCeNFe.NFe.infNFe.emit) Then
                With emitente
                    .CNPJ = _xmlNfCeNFe.NFe.infNFe.emit.CNPJ
                    .cRegTrib = _xmlNfCeNFe.NFe.infNFe.emit.CRT.ToString
                    .endereco = New emitenteEndereco With {.CEP = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.CEP,
                                                                                 .cUF = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.UF.ToString,
                                                                                 .nro = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.nro,
                                                                                 .xBairro = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.xBairro,
                                                                                 .xCpl = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.xCpl,
                                                                                 .xLgr = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.xLgr,
                                                                                 .xMun = _xmlNfCeNFe.NFe.infNFe.emit.enderEmit.xMun}
                    .IE = _xmlNfCeNFe.NFe.infNFe.emit.IE
                    .IM = _xmlNfCeNFe.NFe.infNFe.emit.IM
                    .xFant = _xmlNfCeNFe.NFe.infNFe.emit.xFant
                    .xNome = _xmlNfCeNFe.NFe.infNFe.emit.xNome
                End With
            End If
            Return emitente
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Copies CNPJ, CPF and name of the NF-e recipient, or returns an empty object when there is
    ''' none.
    ''' </summary>
    Private Function SetDestinatarioClassePadrao() As dest
        Try
            Dim destinatario As New dest
            If Not IsNothing(_xmlNfCeNFe.NFe.infNFe.dest) Then
                With destinatario
                    .CNPJ = _xmlNfCeNFe.NFe.infNFe.dest.CNPJ
                    .CPF = _xmlNfCeNFe.NFe.infNFe.dest.CPF
                    .xNome = _xmlNfCeNFe.NFe.infNFe.dest.xNome
                End With
            End If
            Return destinatario
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Builds one detalhes per NF-e det item; _xmlNfCeNFe must already be loaded by DeserializaXml.
    ''' </summary>
    Private Function SetProdutosClassePadrao() As List(Of detalhes)
        Try
            Dim lstProduto As New List(Of detalhes)
            Dim produto As detalhes
            Dim produtoDetalhes As produtos
            For Each item In _xmlNfCeNFe.NFe.infNFe.det
                produto = New detalhes
                With produto
                    produtoDetalhes = New produtos
                    produtoDetalhes.xProd = item.prod.xProd
                    produtoDetalhes.CFOP = item.prod.CFOP
                    produtoDetalhes.cProd = item.prod.cProd
                    produtoDetalhes.NCM = item.prod.NCM
                    produtoDetalhes.qCom = item.prod.qTrib
                    produtoDetalhes.uCom = item.prod.vUnCom
                    ' IIf evaluates both branches; a Nothing discount or other-charge value
                    ' becomes 0.
                    produtoDetalhes.vDesc = IIf(IsNothing(item.prod.vDesc), 0, item.prod.vDesc)
                    produtoDetalhes.vOutro = IIf(IsNothing(item.prod.vOutro), 0, item.prod.vOutro)
                    produtoDetalhes.vProd = item.prod.vProd
                    produtoDetalhes.vUnCom = item.prod.vUnCom
                    .produtos = produtoDetalhes
                End With
                lstProduto.Add(produto)
            Next
            Return lstProduto
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Creates any missing folders under &lt;StartupPath&gt;\Sat\&lt;Emissao|Cancelamento&gt; and
    ''' stores three targets. They are XmlAcumulado for every file,
    ''' XmlAnoMes\&lt;year&gt;\&lt;month&gt;, and the per-day folder
    ''' &lt;idLoja&gt;\NumeroCaixa&lt;n&gt;\&lt;year&gt;\&lt;month&gt;\&lt;day&gt;&lt;month&gt;&lt;year&gt;.
    ''' Month and day are not zero-padded.
    ''' </summary>
    Public Function CriaDiretorioSATLocal(dataBaseEmissao As Date, idLoja As Integer, numeroCaixa As Integer, operacao As StatusOperacao) As Boolean
        Try
            Me.Inicializar()
            Dim xmlNomeOperacao As String = ""
            If operacao = StatusOperacao.EMITIDO Then
                xmlNomeOperacao = "Emissao"
            Else
                xmlNomeOperacao = "Cancelamento"
            End If
            'verifica se existe o diretorio
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAcumulado") Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAcumulado")
            End If
            _diretorioLocalAcumulado = Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAcumulado"
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes") Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes")
            End If
            'ano
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes\" & dataBaseEmissao.Year) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes\" & dataBaseEmissao.Year)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month)
            End If
            _diretorioLocalAnoMesAcumulado = Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\XmlAnoMes\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa)
            End If
            'cria diretorio do ano
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year)
            End If
            'cria diretorio do mes
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month)
            End If
            'cria diretorio do dia
            If Not Directory.Exists(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month & "\" & dataBaseEmissao.Day & dataBaseEmissao.Month & dataBaseEmissao.Year) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month & "\" & dataBaseEmissao.Day & dataBaseEmissao.Month & dataBaseEmissao.Year)
            End If
            _diretorioLocalBase = Application.StartupPath & "\Sat\" & xmlNomeOperacao & "\" & idLoja & "\NumeroCaixa" & numeroCaixa & "\" & dataBaseEmissao.Year & "\" & dataBaseEmissao.Month & "\" & dataBaseEmissao.Day & dataBaseEmissao.Month & dataBaseEmissao.Year
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Decodes base64 into _conteudoXmlCupomFiscal using ASCII, under which bytes above 127 come
    ''' out as '?'. Invalid base64 raises FormatException, which is rethrown with its message;
    ''' otherwise the method returns True.
    ''' </summary>
    Public Function DecodificarXmlSatBase64(dadosXml As String) As Boolean
        Try
            Me.Inicializar()
            Dim dadosXmlCriptografado, dadosXmlDecodificado As String
            dadosXmlCriptografado = dadosXml
            Dim base64EncodedBytes As Byte() = Convert.FromBase64String(dadosXmlCriptografado)
            dadosXmlDecodificado = Encoding.ASCII.GetString(base64EncodedBytes)
            _conteudoXmlCupomFiscal = dadosXmlDecodificado
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks the server API to create
    ''' GwFiscal/&lt;Emissao|Cancelamento&gt;/&lt;store&gt;/&lt;year&gt;/&lt;month&gt; and stores
    ''' the matching upload URL and download path. The folder parts travel as a JSON array in the
    ''' URL path; for store 5 in month 3 it is ["GwFiscal","Emissao","5","&lt;year&gt;","3"].
    ''' Returns False when the server retorno is not "0", with the server text in Ocorrencia. The
    ''' URL fields are set either way.
    ''' </summary>
    Public Function CriaDiretorioServidorSAT(caminhoCompletoServidor As String, idloja As Integer, numeroCaixa As Integer, dataBase As DateTime, operacao As StatusOperacao) As Boolean
        Try
            Me.Inicializar()
            Dim responseReader As StreamReader
            Dim response As WebResponse
            Dim request As HttpWebRequest
            Dim dadosServidor As String = ""
            Dim xmlNomeOperacao As String = ""
            Dim arrayVariaveis As New List(Of String)
            Dim arrayVariaveisJson As String = ""
            Dim retornoApi As ApiRetorno
            _ocorrencia = ""
            If operacao = StatusOperacao.EMITIDO Then
                xmlNomeOperacao = "Emissao"
            Else
                xmlNomeOperacao = "Cancelamento"
            End If
            arrayVariaveis.Add("GwFiscal")
            arrayVariaveis.Add(xmlNomeOperacao)
            ' idloja, Year and Month are Integers that become Strings as they are added to the
            ' List(Of String).
            arrayVariaveis.Add(idloja)
            arrayVariaveis.Add(dataBase.Year)
            arrayVariaveis.Add(dataBase.Month)
            arrayVariaveisJson = JsonConvert.SerializeObject(arrayVariaveis)
            request = WebRequest.Create(caminhoCompletoServidor & "/gwApiPdv/api/util/criardiretorio/" & arrayVariaveisJson)
            ' With the proxy disabled, the request goes straight to the server.
            request.Proxy = Nothing
            response = request.GetResponse
            ' The response is closed even when reading it fails.
            Try
                responseReader = New StreamReader(response.GetResponseStream)
                dadosServidor = responseReader.ReadToEnd()
            Finally
                response.Close()
            End Try
            'Carrega os dados do servidor
            retornoApi = JsonConvert.DeserializeObject(Of ApiRetorno)(dadosServidor)
            If retornoApi.retorno <> "0" Then
                _ocorrencia &= dadosServidor
            End If
            _diretorioServidorBase = caminhoCompletoServidor & "/GwApiPdv/api/util/UpLoadFile/?diretorio=GwFiscal/" & xmlNomeOperacao & "/" & idloja & "/" & dataBase.Year & "/" & dataBase.Month & "/"
            _linkDownloadServidor = "/GwApiPdv/api/util/download/?arquivo=GwFiscal/" & xmlNomeOperacao & "/" & idloja & "/" & dataBase.Year & "/" & dataBase.Month & "/"
            If _ocorrencia <> "" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds &lt;infAdic&gt;&lt;infCpl&gt; with FormataTextoRodapeCupomFiscal from the module, the
    ''' sale rows and cadastro.Produtos.Ncm.TextoRetorno as the product pass left it. The store's
    ''' three messages from mirevel are passed when its row exists; otherwise a single empty message
    ''' is passed.
    ''' </summary>
    Private Function XmlInformacoesRodape() As String
        Try
            Me.Inicializar()
            Dim xmlTexto As String = ""
            Dim modVenda As ModuloVendaEnum
            Dim dtConfiguracao As New DataTable
            ' The five known modules map to ModuloVendaEnum; any other value leaves modVenda at
            ' its default.
            Select Case _modulo
                Case ModuloVenda.BALCAO
                    modVenda = ModuloVendaEnum.bALCAO
                Case ModuloVenda.BILHETERIA
                    modVenda = ModuloVendaEnum.bILHETERIA
                Case ModuloVenda.CARTAO
                    modVenda = ModuloVendaEnum.cARTAO
                Case ModuloVenda.DELIVERY
                    modVenda = ModuloVendaEnum.dELIVERY
                Case ModuloVenda.MESA
                    modVenda = ModuloVendaEnum.mESA
            End Select
            dtConfiguracao = utilitarios.RealizaConecaoMysqlDataTable("select mensagem1,mensagem2,mensagem3 from mirevel where idloja='" & _idLoja & "'", 0, "", "evrafen")
            If dtConfiguracao.Rows.Count > 0 Then
                Return "<infAdic>" & vbCrLf & "<infCpl>" & utilitarios.FormataTextoRodapeCupomFiscal(modVenda, EmissorFiscalEnum.SAT, DtDadosVendas, cadastro.Produtos.Ncm.TextoRetorno, dtConfiguracao.Rows(0)("mensagem1"), dtConfiguracao.Rows(0)("mensagem2"), dtConfiguracao.Rows(0)("mensagem3")) & "</infCpl>" & vbCrLf & "</infAdic>" & vbCrLf
            End If
            Return "<infAdic>" & vbCrLf & "<infCpl>" & utilitarios.FormataTextoRodapeCupomFiscal(modVenda, EmissorFiscalEnum.SAT, DtDadosVendas, cadastro.Produtos.Ncm.TextoRetorno, "") & "</infCpl>" & vbCrLf & "</infAdic>" & vbCrLf
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Emits &lt;total&gt; and wraps vAcresSubtot and/or vDescSubtot in DescAcrEntr only when one
    ''' of them is positive. A surcharge of 5 with no discount gives DescAcrEntr holding only
    ''' vAcresSubtot; both zero gives &lt;total&gt;&lt;/total&gt;. The values come from fields set
    ''' by XmlProdutos and AplicarDescontoIFood.
    ''' </summary>
    Private Function XmlTotalDescontoAcrescimo() As String
        Try
            Me.Inicializar()
            Dim xml As String = ""
            Dim acrescimodesconto As Boolean = False
            xml = "<total>"
            If _acrescimoCupom > 0 Or _descontoCupom > 0 Then
                acrescimodesconto = True
                xml &= "<DescAcrEntr>" & vbCrLf
            End If
            If _acrescimoCupom > 0 Then
                acrescimodesconto = True
                xml &= "<vAcresSubtot>" & utilitarios.FormataMoedaMysql(_acrescimoCupom, 2) & "</vAcresSubtot>" & vbCrLf
            End If
            If _descontoCupom > 0 Then
                acrescimodesconto = True
                xml &= "<vDescSubtot>" & utilitarios.FormataMoedaMysql(_descontoCupom, 2) & "</vDescSubtot>" & vbCrLf
            End If
            If _acrescimoCupom > 0 Or _descontoCupom > 0 Then
                acrescimodesconto = True
                xml &= "</DescAcrEntr>" & vbCrLf
            End If
            xml &= "</total>"
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds &lt;pgto&gt; with one MP per payment type recorded for the order in gw_caixa_detalha,
    ''' as valor_bruto summed per tipo. The last tender is raised when payments fall short of the
    ''' sale total, a delivery discount may be taken from one tender, and each type is mapped to
    ''' cMP: ESPECIE 01, CHEQUE 02, CREDITO 03, DEBITO 04, VOUCHER 10, and 99 for every other type.
    ''' </summary>
    Private Function XmlFormaPagamento() As String
        Try
            Me.Inicializar()
            Dim texto As String = "<pgto>" & vbCrLf
            Dim dtFormaPagamento As New DataTable
            Dim valorTotalConferencia, valorTotalCupom, valorPago As Decimal
            valorTotalConferencia = 0
            valorPago = 0
            'obtem a forma pagamento
            Select Case _modulo
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    dtFormaPagamento = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_venda) + sum(servico_bruto) as venda,sum(valor_bruto) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_pedido='" & _numeroPedido & "' group by tipo order by id asc", 0, "", "evrafen")
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                    dtFormaPagamento = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_venda) + sum(servico_bruto) as venda,sum(valor_bruto) as valor,tipo from gw_caixa_detalha where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.PRODUTOS_PAGOS, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True) & " group by tipo order by id asc", 0, "", "evrafen")
            End Select
            If dtFormaPagamento.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados da forma de pagamento,operação cancelada!")
            End If
            ' A null sum in the first row means no amounts were recorded.
            If IsDBNull(dtFormaPagamento.Rows(0)("valor")) Then 'se nao fo selecionado o valor 
                Throw New Exception("Nenhum valor somado para o pagamento!")
            End If
            '#Esquema fiscal tender maior que paymen
            Dim aplicarDesconto As Boolean = False
            For tender As Integer = 0 To dtFormaPagamento.Rows.Count - 1
                valorTotalConferencia = valorTotalConferencia + dtFormaPagamento.Rows(tender)("valor")
                'Substitui o tender pela forma de pagamento divergente
                If tender + 1 = dtFormaPagamento.Rows.Count Then
                    'obtem a valor total da conta
                    For contProduto As Integer = 0 To _dtDadosVendas.Rows.Count - 1
                        ' Runs only on the last tender. The sale total adds total for rows with
                        ' sem_servico=1 and total_com_servico for all others.
                        If _dtDadosVendas.Rows(contProduto)("sem_servico") = 1 Then
                            valorTotalCupom = valorTotalCupom + CDec(_dtDadosVendas.Rows(contProduto)("total"))
                        Else
                            valorTotalCupom = valorTotalCupom + CDec(_dtDadosVendas.Rows(contProduto)("total_com_servico"))
                        End If
                    Next
                    ' Only a shortfall is corrected; overpayment is kept as recorded. Tenders of
                    ' 30 and 50 against a sale of 90 give a checked total of 80, so the last
                    ' tender becomes 50 + 10 = 60.
                    If valorTotalConferencia < valorTotalCupom Then
                        dtFormaPagamento.Rows(tender)("valor") = CDec(dtFormaPagamento.Rows(tender)("valor")) + (valorTotalCupom - valorTotalConferencia)
                    End If
                End If
                ' Runs for every tender after any top-up, and the ByRef flag limits the discount
                ' to a single tender. The amount taken off matches the vDescSubtot that
                ' AplicarDescontoIFood sets.
                dtFormaPagamento.Rows(tender)("valor") = AplicarValorFormaPagamentoIfood(dtFormaPagamento.Rows(tender)("valor"), aplicarDesconto)
                Select Case cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(dtFormaPagamento.Rows(tender)("tipo"))
                    Case GwCadastro.TipoPagamentos.ESPECIE
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "01" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case GwCadastro.TipoPagamentos.CHEQUE
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "02" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case GwCadastro.TipoPagamentos.CREDITO
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "03" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case GwCadastro.TipoPagamentos.DEBITO
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "04" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case GwCadastro.TipoPagamentos.VOUCHER
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "10" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case GwCadastro.TipoPagamentos.PIX, GwCadastro.TipoPagamentos.PICPAY
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "99" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                    Case Else
                        texto &= "<MP>" & vbCrLf
                        texto &= "<cMP>" & "99" & "</cMP>" & vbCrLf
                        texto &= "<vMP>" & utilitarios.FormataMoedaMysql(dtFormaPagamento.Rows(tender)("valor"), 2) & "</vMP>" & vbCrLf
                        texto &= "</MP>" & vbCrLf
                End Select
            Next
            texto &= "</pgto>" & vbCrLf
            Return texto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the det items in two passes over the order's top-level rows, those with montagem_id,
    ''' obrigatorio_id and adicionais_id all 0. The first pass takes, row by row, only products that
    ''' accept fractional quantity; the second sums the rest grouped by codigo_produto and
    ''' principal_id. Each principal row is followed by its priced adicionais. Service amounts
    ''' become a surcharge or a service item, and a delivery discount may add the fee item. The
    ''' result is the item text of lstProdutos, renumbered in list order.
    ''' </summary>
    Private Function XmlProdutos() As String
        Try
            Me.Inicializar()
            Dim lstProdutos As New List(Of XmlSatProdutos)
            Dim xml As String = ""
            Dim dtProduto As New DataTable
            Dim dtComanda As New DataTable
            Dim calculaServico As Boolean = False
            Dim contadorItem As Integer = 1
            Dim somaServico As Decimal = 0
            Dim cpoTotal As String = "Servico"
            ' Column list for the grouped pass: descriptive columns are taken as they come, while
            ' quantities and money are summed so that one line per product and principal carries
            ' the totals.
            Dim camposCalculo As String = "id,idloja,fantasia,razao,codigo_operador,nome_operador,codigo_atendente,nome_atendente,codigo_gerente,nome_gerente,setor_lancamento,modulo,periodo,baixa,pedido_finalizado,numero_caixa,numero_pedido,numero_abertura_caixa,numero_cupom_baixa,numero_item,numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,datahora_base_abertura,data_base_abertura,datahora_exclusao,motivo_exclusao,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,unidade_compra,plano1,plano2,plano3,plano4,plano1_compra,plano2_compra,plano3_compra,plano4_compra,local_impressao,ecf_tributo,ecf_aliquota,ecf_iat,ecf_iptt,grupo_fiscal,cfop,origem_mercadoria,codigo_ncm,codigo_cest,texto_fiscal,emissor_fiscal,emissor_numero_doc,emissor_datahora,emissor_data_base,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico,sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id,adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador,espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,cpf_cnpj,mesa,posicao,sum(custo) as custo,sum(lucro_prejuizo) as lucro_prejuizo,setor_impressao,impressao,impressao_log,sum(servico_percentual) as servico_percentual,sum(impressao_qtd) as impressao_qtd,produto_fracionado,sem_servico"
            'Limpa valores antes de atribuir
            cadastro.Produtos.Ncm.ValorFederal = 0
            ' The tax totals on the shared Ncm object start from zero for this document.
            cadastro.Produtos.Ncm.ValorEstadual = 0
            cadastro.Produtos.Ncm.ValorMunicipal = 0
            ' Pass 0, with calculaServico False, reads rows one by one; pass 1 reads them grouped.
            ' Two rows of a non-fractional product at 10.00 each become one line with quantidade 2
            ' and total 20.00 in pass 1, while a fractional product sold twice stays as two lines
            ' in pass 0.
            For For_qtdade_fracionada As Integer = 0 To 1
                Select Case _modulo
                    Case ModuloVenda.MESA, ModuloVenda.CARTAO
                        If calculaServico = False Then
                            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.TODAS, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, " and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0") & " order by id asc", 0, "", "evrafen")
                        Else
                            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select " & camposCalculo & " from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.TODAS, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, " and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0") & " group by codigo_produto,principal_id order by id asc", 0, "", "evrafen")
                        End If
                    Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                        If calculaServico = False Then
                            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 And baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0 order by id asc", 0, "", "evrafen")
                        Else
                            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select " & camposCalculo & " from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' and montagem_id=0 and obrigatorio_id=0 and adicionais_id=0 group by codigo_produto,principal_id order by id asc", 0, "", "evrafen")
                        End If
                End Select
                ' A pass that finds no top-level rows throws, and so does BILHETERIA, which has no
                ' query branch here.
                If dtProduto.Rows.Count <= 0 Then
                    Throw New Exception("Nenhum produto encontrado nesta venda!")
                End If
                For contProduto As Integer = 0 To dtProduto.Rows.Count - 1
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.DadosGerais.CodigoProduto = dtProduto.Rows(contProduto)("codigo_produto")
                    ' Loads the product into cadastro; every builder call below reads this loaded
                    ' product.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                        Throw New Exception("Produto não encontrado no cadastro!" & vbCrLf & "Código: " & dtProduto.Rows(contProduto)("codigo_produto") & " Descrição: " & dtProduto.Rows(contProduto)("descricao_produto"))
                    End If
                    ' Rows with code 9991 are skipped in both passes, but only after the catalogue
                    ' lookup, so that code must still be registered.
                    If dtProduto.Rows(contProduto)("codigo_produto") = 9991 Then
                        Continue For
                    Else
                        ' Each product is emitted in exactly one pass: fractional ones in pass 0,
                        ' all others in pass 1.
                        If calculaServico = False Then
                            If Not cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                Continue For
                            End If
                        End If
                        If calculaServico = True Then
                            If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                Continue For
                            End If
                        End If
                    End If
                    '#Produto principal com adicionais obrigatorios e opcionais
                    If dtProduto.Rows(contProduto)("principal_id") > 0 Then
                        'Imprimir o Principal
                        If dtProduto.Rows(contProduto)("valor_unitario") > 0 Then
                            ' Service is summed only for rows whose sem_servico is '0'.
                            If dtProduto.Rows(contProduto)("sem_servico") = "0" Then
                                somaServico += CDec(dtProduto.Rows(contProduto)("servico"))
                            End If
                            ' XmlProdutosDados runs first. It validates the product, pads NCM and
                            ' CEST on cadastro and loads the grupo fiscal, which XmlProdutoDados
                            ' then copies into the list item. The method's result is built from
                            ' lstProdutos, not from xml.
                            xml &= XmlProdutosDados(contadorItem, CDec(dtProduto.Rows(contProduto)("quantidade")), CDec(dtProduto.Rows(contProduto)("valor_unitario")), CDec(dtProduto.Rows(contProduto)("desconto")), CDec(dtProduto.Rows(contProduto)("acrescimo")), CDec(dtProduto.Rows(contProduto)("total")))
                            lstProdutos.Add(XmlProdutoDados(contadorItem, CDec(dtProduto.Rows(contProduto)("quantidade")), CDec(dtProduto.Rows(contProduto)("valor_unitario")), CDec(dtProduto.Rows(contProduto)("desconto")), CDec(dtProduto.Rows(contProduto)("acrescimo")), CDec(dtProduto.Rows(contProduto)("total"))))
                            contadorItem += 1
                        Else
                            'é pai de produto nao pode impimir 
                        End If
                        'Imprimir Adicionais
                        dtComanda = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem_id='" & dtProduto.Rows(contProduto)("principal_id") & "' or ( excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and obrigatorio_id='" & dtProduto.Rows(contProduto)("principal_id") & "') or ( excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and adicionais_id='" & dtProduto.Rows(contProduto)("principal_id") & "')", 0, "", "evrafen")
                        ' dtComanda holds rows attached to this principal through montagem_id,
                        ' obrigatorio_id or adicionais_id. Zero-priced ones are not emitted, and
                        ' each priced one is looked up in the catalogue before its builders run.
                        If dtComanda.Rows.Count > 0 Then
                            For contComanda As Integer = 0 To dtComanda.Rows.Count - 1
                                If dtComanda.Rows(contComanda)("valor_unitario") > 0 Then
                                    cadastro.Produtos.DadosGerais.CodigoProduto = dtComanda.Rows(contComanda)("codigo_produto")
                                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                                        Throw New Exception("Produto não encontrado no cadastro!" & vbCrLf & "Código: " & dtComanda.Rows(contComanda)("codigo_produto") & " Descrição: " & dtComanda.Rows(contComanda)("descricao_produto"))
                                    End If
                                    xml &= XmlProdutosDados(contadorItem, CDec(dtComanda.Rows(contComanda)("quantidade")), CDec(dtComanda.Rows(contComanda)("valor_unitario")), CDec(dtComanda.Rows(contComanda)("desconto")), CDec(dtComanda.Rows(contComanda)("acrescimo")), CDec(dtComanda.Rows(contComanda)("total")))
                                    lstProdutos.Add(XmlProdutoDados(contadorItem, CDec(dtComanda.Rows(contComanda)("quantidade")), CDec(dtComanda.Rows(contComanda)("valor_unitario")), CDec(dtComanda.Rows(contComanda)("desconto")), CDec(dtComanda.Rows(contComanda)("acrescimo")), CDec(dtComanda.Rows(contComanda)("total"))))
                                    If dtComanda.Rows(contComanda)("sem_servico") = "0" Then
                                        somaServico += CDec(dtComanda.Rows(contComanda)("servico"))
                                    End If
                                    contadorItem += 1
                                End If
                            Next
                        End If
                    Else
                        ' A plain product is emitted only when its unit price is positive.
                        If dtProduto.Rows(contProduto)("valor_unitario") > 0 Then
                            If dtProduto.Rows(contProduto)("sem_servico") = "0" Then
                                somaServico += CDec(dtProduto.Rows(contProduto)("servico"))
                            End If
                            xml &= XmlProdutosDados(contadorItem, CDec(dtProduto.Rows(contProduto)("quantidade")), CDec(dtProduto.Rows(contProduto)("valor_unitario")), CDec(dtProduto.Rows(contProduto)("desconto")), CDec(dtProduto.Rows(contProduto)("acrescimo")), CDec(dtProduto.Rows(contProduto)("total")))
                            lstProdutos.Add(XmlProdutoDados(contadorItem, CDec(dtProduto.Rows(contProduto)("quantidade")), CDec(dtProduto.Rows(contProduto)("valor_unitario")), CDec(dtProduto.Rows(contProduto)("desconto")), CDec(dtProduto.Rows(contProduto)("acrescimo")), CDec(dtProduto.Rows(contProduto)("total"))))
                            contadorItem += 1
                        End If
                    End If
                Next
                ' Pass 1 leaves through FIM_FOR, while pass 0 switches to the grouped,
                ' non-fractional pass.
                If calculaServico = True Then
                    'Trata servico
                    GoTo FIM_FOR
                Else
                    calculaServico = True
                End If
            Next
FIM_FOR:
            Select Case _modulo
                Case ModuloVenda.BALCAO, ModuloVenda.MESA, ModuloVenda.CARTAO
                    If somaServico > 0 Then
                        ' With ServicoEmitirAcrescimo the service sum becomes the subtotal
                        ' surcharge. Otherwise it becomes one item of product 9999 with quantity 1
                        ' and unit price equal to the sum, so 7.50 gives 1 x 7.50.
                        If config.Geral.ServicoEmitirAcrescimo Then
                            _acrescimoCupom = somaServico
                        Else
                            cadastro.Produtos.DadosGerais.CodigoProduto = 9999
                            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                                Throw New Exception("Serviço não cadastrado, verifique o código 9999!")
                            End If
                            xml &= XmlProdutosDados(contadorItem, 1, somaServico, 0, 0, somaServico)
                            lstProdutos.Add(XmlProdutoDados(contadorItem, 1, somaServico, 0, 0, somaServico))
                        End If
                    End If
                Case ModuloVenda.DELIVERY
                    'verifica a configuração de servico para delivery
                    If somaServico > 0 Then
                        ' Delivery follows the same rule, using TaxaEntregaEmitirAcrescimo and
                        ' product 9998.
                        If config.Geral.TaxaEntregaEmitirAcrescimo Then
                            _acrescimoCupom = somaServico
                        Else
                            cadastro.Produtos.DadosGerais.CodigoProduto = 9998
                            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                                'barra tarja de erro e fecha operação de venda!
                                Throw New Exception("Serviço não cadastrado, verifique o código 9998!")
                            End If
                            xml &= XmlProdutosDados(contadorItem, 1, somaServico, 0, 0, somaServico)
                            lstProdutos.Add(XmlProdutoDados(contadorItem, 1, somaServico, 0, 0, somaServico))
                        End If
                    End If
                    'Traz o produto de desconto do ifood
                    Dim valorDescontoIfood As Double = AplicarDescontoIFood()
                    ' Take a fee of 5 emitted as surcharge and a discount of 10.
                    ' AplicarDescontoIFood sets the discount to 10 and the surcharge to 0; with no
                    ' 9998 in the list and somaServico 5, a 9998 item of 5 is added, so the fee
                    ' moves from surcharge to item. If the fee was already a 9998 item, nothing is
                    ' added.
                    If valorDescontoIfood > 0 Then
                        cadastro.Produtos.DadosGerais.CodigoProduto = 9998
                        If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() = False Then
                            'barra tarja de erro e fecha operação de venda!
                            Throw New Exception("Serviço não cadastrado, verifique o código 9998!")
                        End If
                        xml &= XmlProdutosDados(contadorItem, 1, somaServico, 0, 0, somaServico)
                        If lstProdutos.Any(Function(x) x.CodigoProduto = 9998) = False Then
                            If somaServico > 0 Then
                                lstProdutos.Add(XmlProdutoDados(contadorItem, 1, somaServico, 0, 0, somaServico))
                            End If
                        End If
                    End If
            End Select
            'concatena a string dos produtos
            Dim builder As New StringBuilder
            Dim st As XmlSatProdutos
            Dim stringProduto As String
            ' Items are renumbered 1..n in list order, so nItem is continuous whatever counter
            ' values were passed earlier.
            contadorItem = 1
            For Each st In lstProdutos
                st.NumeroItem = contadorItem
                builder.Append(st.ToString())
                contadorItem = contadorItem + 1
            Next
            stringProduto = builder.ToString
            XmlProdutos = stringProduto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns one &lt;det&gt; for the product currently loaded in cadastro, with the given
    ''' amounts. It throws when NCM, a numeric CFOP, grupo fiscal or origem is missing, so one bad
    ''' catalogue entry stops the whole document. Side effects: NCM and CEST shorter than 7
    ''' characters are padded on cadastro, the grupo fiscal is loaded for document type 1, and
    ''' _valorIcms is recomputed.
    ''' </summary>
    Private Function XmlProdutosDados(contadorItem As Integer, quantidade As Decimal, valor_unitario As Decimal, desconto As Decimal, acrescimo As Decimal, total As Decimal) As String
        Try
            Me.Inicializar()
            Dim xmlProduto As String = ""
            xmlProduto = "<det nItem=""" & contadorItem & """>" & vbCrLf
            'Produto
            xmlProduto &= "<prod>" & vbCrLf
            xmlProduto &= "<cProd>" & cadastro.Produtos.DadosGerais.CodigoProduto & "</cProd>" & vbCrLf
            ' cEAN is written only when an EAN is registered.
            If cadastro.Produtos.DadosFiscal.CodigoEan <> "" Then
                xmlProduto &= "<cEAN>" & cadastro.Produtos.DadosFiscal.CodigoEan & "</cEAN>" & vbCrLf
            End If
            ' The description is the fiscal text passed through
            ' TrataTextoSemAcentuacaoComLimitador with a limit of 120.
            xmlProduto &= "<xProd>" & utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.TextoFiscal, 120) & "</xProd>" & vbCrLf
            If cadastro.Produtos.DadosFiscal.CodigoNcm = "" Then
                Throw New Exception("Ncm do produto não foi informado:  " & cadastro.Produtos.DadosGerais.DescricaoProduto)
            End If
            If Len(cadastro.Produtos.DadosFiscal.CodigoNcm) < 7 Then
                cadastro.Produtos.DadosFiscal.CodigoNcm = utilitarios.PreencheValorComCaracter(cadastro.Produtos.DadosFiscal.CodigoNcm, "0", 7)
            End If
            xmlProduto &= "<NCM>" & cadastro.Produtos.DadosFiscal.CodigoNcm & "</NCM>" & vbCrLf
            ' The CEST element is written only when the device XML version is not '0.07', the text
            ' ConsultaStatusOperacional builds from the device reply, and a CEST exists.
            If InformacoesSat.VersaoXml <> "0.07" Then
                If cadastro.Produtos.DadosFiscal.CodigoCest <> "" Then
                    If Len(cadastro.Produtos.DadosFiscal.CodigoCest) < 7 Then
                        cadastro.Produtos.DadosFiscal.CodigoCest = utilitarios.PreencheValorComCaracter(cadastro.Produtos.DadosFiscal.CodigoCest, "0", 7)
                    End If
                    xmlProduto &= "<CEST>" & cadastro.Produtos.DadosFiscal.CodigoCest & "</CEST>" & vbCrLf
                End If
            End If
            If Not IsNumeric(cadastro.Produtos.DadosFiscal.CfopVenda) Then
                Throw New Exception("Cfop não informado no produto: " & cadastro.Produtos.DadosGerais.DescricaoProduto)
            End If
            xmlProduto &= "<CFOP>" & cadastro.Produtos.DadosFiscal.CfopVenda & "</CFOP>" & vbCrLf
            xmlProduto &= "<uCom>" & utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosGerais.UnidadeVenda, 6) & "</uCom>" & vbCrLf
            ' Quantity is written with 4 decimals and unit price with 2.
            xmlProduto &= "<qCom>" & utilitarios.FormataMoedaMysql(quantidade, 4) & "</qCom>" & vbCrLf
            xmlProduto &= "<vUnCom>" & utilitarios.FormataMoedaMysql(valor_unitario, 2) & "</vUnCom>" & vbCrLf
            xmlProduto &= "<indRegra>" & "A" & "</indRegra>" & vbCrLf
            If desconto > 0 Then
                xmlProduto &= "<vDesc>" & utilitarios.FormataMoedaMysql(desconto, 2) & "</vDesc>" & vbCrLf
            End If
            If acrescimo > 0 Then
                xmlProduto &= "<vOutro>" & utilitarios.FormataMoedaMysql(acrescimo, 2) & "</vOutro>" & vbCrLf
            End If
            ' The CEST is repeated in obsFiscoDet whenever it exists, whatever the XML version.
            If cadastro.Produtos.DadosFiscal.CodigoCest <> "" Then
                xmlProduto &= "<obsFiscoDet xCampoDet=" & """" & "Cod. CEST" & """" & ">" & vbCrLf
                xmlProduto &= "<xTextoDet>" & cadastro.Produtos.DadosFiscal.CodigoCest & "</xTextoDet>" & vbCrLf
                xmlProduto &= "</obsFiscoDet>" & vbCrLf
            End If
            xmlProduto &= "</prod>" & vbCrLf
            ''Informaçãoes referente aos impostos
            xmlProduto &= "<imposto>" & vbCrLf
            ' vItem12741 is the sum of the federal, state and municipal unit values that
            ' CalculaImpostoIBPT computes for this NCM and total, or 0.00 when that call returns
            ' False.
            If cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, total, False) Then
                xmlProduto &= "<vItem12741>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.Ncm.ValorUnitarioFederal + cadastro.Produtos.Ncm.ValorUnitarioEstadual + cadastro.Produtos.Ncm.ValorUnitarioMunicipal, 2) & "</vItem12741>" & vbCrLf
            Else
                xmlProduto &= "<vItem12741>" & "0.00" & "</vItem12741>" & vbCrLf
            End If
            If cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce = "" Then
                Throw New Exception("O Grupo Fiscal não esta configurado no produto,operação cancelada!")
            End If
            cadastro.Produtos.GrupoFiscal.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.GrupoFiscal.Categoria = cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce
            ' Loads the grupo fiscal for the product's category with DocumentoFiscal 1; its
            ' GrupoIcms, GrupoPis and Grupo_cofins choose the tax blocks below.
            cadastro.Produtos.GrupoFiscal.DocumentoFiscal = 1
            If cadastro.Produtos.GrupoFiscal.CarregaVariaveis() = False Then
                Throw New Exception("Não foi possível obter os dados do grupo fiscal: " & cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce)
            End If
            If cadastro.Produtos.DadosFiscal.OrigemMercadoria = "" Then
                Throw New Exception("Origem da mercadoria não foi informado no cadastro! " & cadastro.Produtos.DadosGerais.DescricaoProduto)
            End If
            ' Reset before ICMS, which may set it. ICMS must be built before PIS and COFINS
            ' because both read this value.
            _valorIcms = 0
            config.Geral.NfeReducaoIcmsPisCofins = True
            xmlProduto &= XmlGrupoIcms(total)
            xmlProduto &= XmlGrupoPis(total, quantidade, contadorItem)
            xmlProduto &= XmlGrupoCofins(total, quantidade, contadorItem)
            xmlProduto &= "</imposto>" & vbCrLf
            xmlProduto &= "</det>" & vbCrLf
            Return xmlProduto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the list item for the loaded product. GrupoIcms is read before CarregaVariaveis runs
    ''' here, so it relies on the grupo fiscal loaded by the XmlProdutosDados call that comes before
    ''' every call of this method in XmlProdutos. For PICMS, groups 00 and 20 use Icms00PICMS, 900
    ''' uses CSOSN900_pICMS, 90 uses Icms90_pICMS, and all others give 0.
    ''' </summary>
    Private Function XmlProdutoDados(contadorItem As Integer, quantidade As Decimal, valor_unitario As Decimal, desconto As Decimal, acrescimo As Decimal, total As Decimal) As XmlSatProdutos
        Me.Inicializar()
        Dim valorPICMS As Double = 0
        Dim valorImposto As Decimal = 0
        Dim vlProd As XmlSatProdutos
        _valorIcms = 0
        Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
            Case GwCadastro.GrupoIcmsEnum._00_Tributada_integralmente, GwCadastro.GrupoIcmsEnum._20_Com_redução_de_base_de_cálculo
                valorPICMS = cadastro.Produtos.GrupoFiscal.Icms00PICMS
                _valorIcms = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms00PICMS), True)
            Case GwCadastro.GrupoIcmsEnum._900_Outros
                valorPICMS = cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS
            Case GwCadastro.GrupoIcmsEnum._90_Outros
                valorPICMS = cadastro.Produtos.GrupoFiscal.Icms90_pICMS
                _valorIcms = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms90_pICMS), True)
        End Select
        ' Uses the same tax estimate as XmlProdutosDados and stores it as ValorItem12741.
        If cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, total, False) Then
            valorImposto = cadastro.Produtos.Ncm.ValorUnitarioFederal + cadastro.Produtos.Ncm.ValorUnitarioEstadual + cadastro.Produtos.Ncm.ValorUnitarioMunicipal
        End If
        If cadastro.Produtos.GrupoFiscal.CarregaVariaveis() = False Then
            Throw New Exception("Não foi possível obter os dados do grupo fiscal: " & cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce)
        End If
        config.Geral.NfeReducaoIcmsPisCofins = True
        vlProd = New XmlSatProdutos With {.NumeroItem = contadorItem, .CodigoProduto = cadastro.Produtos.DadosGerais.CodigoProduto, .CodigoEan = cadastro.Produtos.DadosFiscal.CodigoEan, .DescricaoProduto = cadastro.Produtos.DadosFiscal.TextoFiscal, .Quantidade = quantidade, .ValorUnidadeCompra = valor_unitario, .Acrescimo = acrescimo, .Desconto = desconto, .IdLoja = _idLoja, .UnidadeCompra = cadastro.Produtos.DadosGerais.UnidadeVenda, .Impostos = New XmlSatProdutoImposto With {.Categoria = cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce, .CfopVenda = cadastro.Produtos.DadosFiscal.CfopVenda, .CodigoCest = cadastro.Produtos.DadosFiscal.CodigoCest, .CodigoNcm = cadastro.Produtos.DadosFiscal.CodigoNcm, .DocumentoFiscal = 1, .GrupoCofins = cadastro.Produtos.GrupoFiscal.Grupo_cofins, .GrupoCofinsTexto = cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, .GrupoFiscalNFCeSAT = cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce, .GrupoIcms = cadastro.Produtos.GrupoFiscal.GrupoIcms, .GrupoPis = cadastro.Produtos.GrupoFiscal.GrupoPis, .GrupoPisTexto = cadastro.Produtos.GrupoFiscal.GrupoPisTexto, .OrigemMercadoria = cadastro.Produtos.DadosFiscal.OrigemMercadoria, .PCOFINS = CDec(cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS), .PPIS = CDec(cadastro.Produtos.GrupoFiscal.Pis_pPIS), .PICMS = valorPICMS, .QuantidadeProduto = quantidade, .TotalVenda = total, .ValorUnitarioFederal = cadastro.Produtos.Ncm.ValorUnitarioFederal, .ValorUnitarioMunicipal = cadastro.Produtos.Ncm.ValorUnitarioMunicipal, .ValorUnitarioEstadual = cadastro.Produtos.Ncm.ValorUnitarioEstadual, .ValorItem12741 = valorImposto}}
        Return vlProd
    End Function
    ''' <summary>
    ''' Builds the COFINS block from the product's Grupo_cofins. Under the SIMPLES regime with a
    ''' positive _valorIcms, the base is total minus that ICMS, so total 100 with ICMS 18 gives 82.
    ''' Groups 01, 02 and 05 give COFINSAliq, 03 gives COFINSQtde by quantity, 04, 06, 07, 08 and 09
    ''' give COFINSNT, 49 gives COFINSSN and 99 gives COFINSOutr; anything else throws.
    ''' </summary>
    Private Function XmlGrupoCofins(total As Decimal, quantidade As Decimal, posicao As Integer) As String
        Try
            Me.Inicializar()
            Dim xml As String = ""
            If _valorIcms > 0 And licenca.Cliente(0).DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES Then
                total = utilitarios.FormataMoedaBrasil(total - _valorIcms, True)
            End If
            Select Case cadastro.Produtos.GrupoFiscal.Grupo_cofins
                Case GwCadastro.GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GwCadastro.GrupoPisCofinsEnum._05_Operação_Tributável_Substituição_Tributária, GwCadastro.GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
                    xml &= "<COFINS>" & vbCrLf
                    xml &= "<COFINSAliq>" & vbCrLf
                    ' CST is the first two characters of the group text, and a text starting with
                    ' 05 makes vBC 0.00.
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2) & "</CST>" & vbCrLf
                    If Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2).ToString = "05" Then
                        xml &= "<vBC>" & "0.00" & "</vBC>" & vbCrLf
                    Else
                        xml &= "<vBC>" & utilitarios.FormataMoedaMysql(total, 2) & "</vBC>" & vbCrLf
                    End If
                    xml &= "<pCOFINS>" & utilitarios.FormataValorImpostoSomenteNumero(cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS) & "</pCOFINS>" & vbCrLf
                    xml &= "</COFINSAliq>" & vbCrLf
                    xml &= "</COFINS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                    xml &= "<COFINS>" & vbCrLf
                    xml &= "<COFINSQtde>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "<qBCProd>" & utilitarios.FormataMoedaMysql(quantidade, 4) & "</qBCProd>" & vbCrLf
                    xml &= "<vAliqProd>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS, 4) & "</vAliqProd>" & vbCrLf
                    xml &= "</COFINSQtde>" & vbCrLf
                    xml &= "</COFINS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GwCadastro.GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero
                    xml &= "<COFINS>" & vbCrLf
                    xml &= "<COFINSNT>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "</COFINSNT>" & vbCrLf
                    xml &= "</COFINS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._49_Outras_Operações_de_Saída
                    xml &= "<COFINS>" & vbCrLf
                    xml &= "<COFINSSN>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "</COFINSSN>" & vbCrLf
                    xml &= "</COFINS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._99_Outras_Operações
                    xml &= "<COFINS>" & vbCrLf
                    xml &= "<COFINSOutr>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "<vBC>" & utilitarios.FormataMoedaMysql(total, 2) & "</vBC>" & vbCrLf
                    xml &= "<pCOFINS>" & utilitarios.FormataValorImpostoSomenteNumero(cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS) & "</pCOFINS>" & vbCrLf
                    xml &= "</COFINSOutr>" & vbCrLf
                    xml &= "</COFINS>" & vbCrLf
                Case Else
                    Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
            End Select
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same structure and base reduction as XmlGrupoCofins, driven by GrupoPis, GrupoPisTexto and
    ''' Pis_pPIS. It must run after XmlGrupoIcms so that _valorIcms belongs to this item.
    ''' </summary>
    Private Function XmlGrupoPis(total As Decimal, quantidade As Decimal, posicao As Integer) As String
        Try
            Me.Inicializar()
            Dim xml As String = ""
            If _valorIcms > 0 And licenca.Cliente(0).DadosFiscais.RegimeEmpresa = RegimeEmpresaEnum.SIMPLES Then
                total = utilitarios.FormataMoedaBrasil(total - _valorIcms, True)
            End If
            Select Case cadastro.Produtos.GrupoFiscal.GrupoPis
                Case GwCadastro.GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GwCadastro.GrupoPisCofinsEnum._05_Operação_Tributável_Substituição_Tributária, GwCadastro.GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
                    xml &= "<PIS>" & vbCrLf
                    xml &= "<PISAliq>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2) & "</CST>" & vbCrLf
                    If Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2).ToString = "05" Then
                        xml &= "<vBC>" & "0.00" & "</vBC>" & vbCrLf
                    Else
                        xml &= "<vBC>" & utilitarios.FormataMoedaMysql(total, 2) & "</vBC>" & vbCrLf
                    End If
                    xml &= "<pPIS>" & utilitarios.FormataValorImpostoSomenteNumero(cadastro.Produtos.GrupoFiscal.Pis_pPIS) & "</pPIS>" & vbCrLf
                    xml &= "</PISAliq>" & vbCrLf
                    xml &= "</PIS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                    xml &= "<PIS>" & vbCrLf
                    xml &= "<PISQtde>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "<qBCProd>" & utilitarios.FormataMoedaMysql(quantidade, 4) & "</qBCProd>" & vbCrLf
                    xml &= "<vAliqProd>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.Pis_pPIS, 4) & "</vAliqProd>" & vbCrLf
                    xml &= "</PISQtde>" & vbCrLf
                    xml &= "</PIS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição, GwCadastro.GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GwCadastro.GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero
                    xml &= "<PIS>" & vbCrLf
                    xml &= "<PISNT>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "</PISNT>" & vbCrLf
                    xml &= "</PIS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._49_Outras_Operações_de_Saída
                    xml &= "<PIS>" & vbCrLf
                    xml &= "<PISSN>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "</PISSN>" & vbCrLf
                    xml &= "</PIS>" & vbCrLf
                Case GwCadastro.GrupoPisCofinsEnum._99_Outras_Operações
                    xml &= "<PIS>" & vbCrLf
                    xml &= "<PISOutr>" & vbCrLf
                    xml &= "<CST>" & Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2) & "</CST>" & vbCrLf
                    xml &= "<vBC>" & utilitarios.FormataMoedaMysql(total, 2) & "</vBC>" & vbCrLf
                    xml &= "<pPIS>" & utilitarios.FormataValorImpostoSomenteNumero(cadastro.Produtos.GrupoFiscal.Pis_pPIS) & "</pPIS>" & vbCrLf
                    xml &= "</PISOutr>" & vbCrLf
                    xml &= "</PIS>" & vbCrLf
                Case Else
                    Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
            End Select
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the ICMS block from GrupoIcms. CSTs 00, 20 and 90 share the ICMS00 element, each with
    ''' its own pICMS; 40, 41 and 60 share ICMS40; CSOSN 102, 300, 400 and 500 share ICMSSN102; 900
    ''' uses ICMSSN900 with pICMS. For 00, 20 and 90 with a positive rate it also sets _valorIcms to
    ''' that percentage of totalConta via CalculaPorcentagem. Any other group throws.
    ''' </summary>
    Private Function XmlGrupoIcms(totalConta As Double) As String
        Try
            Me.Inicializar()
            Dim xml As String = ""
            Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                Case GwCadastro.GrupoIcmsEnum._00_Tributada_integralmente
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS00>" & vbCrLf
                    ' Orig is the first character of OrigemMercadoria.
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>"
                    xml &= "<CST>00</CST>"
                    xml &= "<pICMS>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.Icms00PICMS, 2) & "</pICMS>"
                    xml &= "</ICMS00>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                    If cadastro.Produtos.GrupoFiscal.Icms00PICMS > 0 Then
                        _valorIcms = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalConta, cadastro.Produtos.GrupoFiscal.Icms00PICMS), True)
                    End If
                Case GwCadastro.GrupoIcmsEnum._20_Com_redução_de_base_de_cálculo
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS00>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CST>" & "20" & "</CST>" & vbCrLf
                    xml &= "<pICMS>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.Icms20_pICMS, 2) & "</pICMS>" & vbCrLf
                    xml &= "</ICMS00>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                    If cadastro.Produtos.GrupoFiscal.Icms20_pICMS > 0 Then
                        _valorIcms = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalConta, cadastro.Produtos.GrupoFiscal.Icms20_pICMS), True)
                    End If
                Case GwCadastro.GrupoIcmsEnum._40_Isenta
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS40>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CST>" & "40" & "</CST>" & vbCrLf
                    xml &= "</ICMS40>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._41_Não_tributada
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS40>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CST>" & "41" & "</CST>" & vbCrLf
                    xml &= "</ICMS40>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._60_ICMS_cobrado_anteriormente_por_substituição_tributária
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS40>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CST>" & "60" & "</CST>" & vbCrLf
                    xml &= "</ICMS40>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._90_Outros
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMS00>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CST>" & "90" & "</CST>" & vbCrLf
                    xml &= "<pICMS>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.Icms90_pICMS, 2) & "</pICMS>" & vbCrLf
                    xml &= "</ICMS00>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                    If cadastro.Produtos.GrupoFiscal.Icms90_pICMS > 0 Then
                        _valorIcms = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(totalConta, cadastro.Produtos.GrupoFiscal.Icms90_pICMS), True)
                    End If
                Case GwCadastro.GrupoIcmsEnum._102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMSSN102>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CSOSN>" & "102" & "</CSOSN>" & vbCrLf
                    xml &= "</ICMSSN102>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._300_Imune
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMSSN102>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CSOSN>" & "300" & "</CSOSN>" & vbCrLf
                    xml &= "</ICMSSN102>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._400_Não_tributada_pelo_Simples_Nacional
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMSSN102>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CSOSN>" & "400" & "</CSOSN>" & vbCrLf
                    xml &= "</ICMSSN102>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case GwCadastro.GrupoIcmsEnum._500_ICMS_cobrado_anteriormente_por_substituição_tributária_substituído_ou_por_antecipação
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMSSN102>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CSOSN>" & "500" & "</CSOSN>" & vbCrLf
                    xml &= "</ICMSSN102>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                ' CSOSN 900 writes a rate but leaves _valorIcms at 0, so the PIS and COFINS bases
                ' are not reduced.
                Case GwCadastro.GrupoIcmsEnum._900_Outros
                    xml &= "<ICMS>" & vbCrLf
                    xml &= "<ICMSSN900>" & vbCrLf
                    xml &= "<Orig>" & Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1) & "</Orig>" & vbCrLf
                    xml &= "<CSOSN>" & "900" & "</CSOSN>" & vbCrLf
                    xml &= "<pICMS>" & utilitarios.FormataMoedaMysql(cadastro.Produtos.GrupoFiscal.CSOSN900_pICMS, 2) & "</pICMS>" & vbCrLf
                    xml &= "</ICMSSN900>" & vbCrLf
                    xml &= "</ICMS>" & vbCrLf
                Case Else
                    Throw New Exception("Grupo icms não autorizado pelo sefaz: " & cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto)
            End Select
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Only DELIVERY produces an &lt;entrega&gt; block, taken from the order's first sale row;
    ''' other modules return ''. Street, number, district and city must all be non-empty. Each is
    ''' cut to 60 characters, the complement is optional, and UF comes from the licence address.
    ''' </summary>
    Private Function XmlLocalEntrega() As String
        Try
            Me.Inicializar()
            Dim texto As String = ""
            Dim dtPedido As New DataTable
            Select Case _modulo
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                Case ModuloVenda.DELIVERY
                    dtPedido = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' order by id asc limit 0,1", 0, "", "evrafen")
            End Select
            If dtPedido.Rows.Count > 0 Then
                If dtPedido.Rows(0)("endereco") <> "" And dtPedido.Rows(0)("endereco_numero") <> "" And dtPedido.Rows(0)("bairro") <> "" And dtPedido.Rows(0)("cidade") <> "" Then
                    texto = "<entrega>" & vbCrLf
                    texto &= "<xLgr>" & Mid(dtPedido.Rows(0)("endereco"), 1, 60) & "</xLgr>" & vbCrLf
                    texto &= "<nro>" & Mid(dtPedido.Rows(0)("endereco_numero"), 1, 60) & "</nro>" & vbCrLf
                    If dtPedido.Rows(0)("complemento_endereco") <> "" Then
                        texto &= "<xCpl>" & Mid(dtPedido.Rows(0)("complemento_endereco"), 1, 60) & "</xCpl>" & vbCrLf
                    End If
                    texto &= "<xBairro>" & Mid(dtPedido.Rows(0)("bairro"), 1, 60) & "</xBairro>" & vbCrLf
                    texto &= "<xMun>" & Mid(dtPedido.Rows(0)("cidade"), 1, 60) & "</xMun>" & vbCrLf
                    texto &= "<UF>" & licenca.Cliente(0).Endereco.Uf & "</UF>" & vbCrLf
                    texto &= "</entrega>" & vbCrLf
                End If
            End If
            Return texto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps the stored modulo text by exact match. Any other text reaches the end without a Return
    ''' and yields ModuloVenda's default value.
    ''' </summary>
    Public Function ObtemModuloVendaVariavel(modulo As String) As ModuloVenda
        Try
            Me.Inicializar()
            Select Case modulo
                Case "BALCAO"
                    Return ModuloVenda.BALCAO
                Case "CARTAO"
                    Return ModuloVenda.CARTAO
                Case "MESA"
                    Return ModuloVenda.MESA
                Case "DELIVERY"
                    Return ModuloVenda.DELIVERY
                Case "BILHETERIA"
                    Return ModuloVenda.BILHETERIA
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds &lt;dest&gt; from row 0 of the sale. Only a non-empty cpf_cnpj accepted by
    ''' ValidacaoCPFCNPJ is sent: 11 characters go out as CPF, any other length as CNPJ passed
    ''' through PreencheValorComCaracter with '0' and 14. The name is trimmed and limited to 60
    ''' characters, or NAO INFORMADO when blank. Otherwise the block is just
    ''' &lt;dest&gt;&lt;/dest&gt;.
    ''' </summary>
    Private Function XmlDestinatario() As String
        Try
            Me.Inicializar()
            Dim temDestinatario As Boolean = False
            Dim xml As String = "<dest>"
            If _dtDadosVendas.Rows.Count > 0 And _dtDadosVendas.Rows(0)("cpf_cnpj") <> "" Then
                temDestinatario = True
                If utilitarios.ValidacaoCPFCNPJ(_dtDadosVendas.Rows(0)("cpf_cnpj")) Then
                    If _dtDadosVendas.Rows(0)("cpf_cnpj").Length < 11 Then
                        _dtDadosVendas.Rows(0)("cpf_cnpj").Length = ""
                    End If
                    If _dtDadosVendas.Rows(0)("cpf_cnpj").Length = 11 Then
                        xml &= "<CPF>" & utilitarios.PreencheValorComCaracter(_dtDadosVendas.Rows(0)("cpf_cnpj"), "0", 11) & "</CPF>" & vbCrLf
                    Else
                        xml &= "<CNPJ>" & utilitarios.PreencheValorComCaracter(_dtDadosVendas.Rows(0)("cpf_cnpj"), "0", 14) & "</CNPJ>" & vbCrLf
                    End If
                    If Trim(_dtDadosVendas.Rows(0)("nome_completo_cliente")) <> "" Then
                        xml &= "<xNome>" & Trim(utilitarios.TrataTextoSemAcentuacaoComLimitador(_dtDadosVendas.Rows(0)("nome_completo_cliente"), 60)) & "</xNome>" & vbCrLf
                    Else
                        xml &= "<xNome>" & "NAO INFORMADO" & "</xNome>" & vbCrLf
                        'publica problema de não entrado nome ou comanda não encontrada
                    End If
                Else
                    'publica mensagem que foi informado um cpf ou cnpj invalidado ou foi informado um nome de cliente invalido
                End If
            End If
            xml &= "</dest>"
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds &lt;emit&gt;. Homologation uses the first 14 characters of the test client CNPJ plus
    ''' the IE and optional IM from configuracao. Production uses the CNPJ, IE and IM from
    ''' config.Caixa when HabilitarMultiSat is on, otherwise the licence data. IM is written only
    ''' when present, and indRatISSQN is always S.
    ''' </summary>
    Private Function XmlEmitente() As String
        Try
            Me.Inicializar()
            Dim xml As String = ""
            If configuracao.SatHomologacao Then
                xml = "<emit>" & vbCrLf
                xml &= "<CNPJ>" & Mid(configuracao.SatCnpjClienteHomologacao, 1, 14) & "</CNPJ>" & vbCrLf
                xml &= "<IE>" & configuracao.SatIeHomologacao & "</IE>" & vbCrLf
                If configuracao.SatImHomologacao <> "" Then
                    xml &= "<IM>" & configuracao.SatImHomologacao & "</IM>" & vbCrLf
                End If
                xml &= "<indRatISSQN>" & "S" & "</indRatISSQN>" & vbCrLf
                xml &= "</emit>" & vbCrLf
            Else
                xml = "<emit>" & vbCrLf
                If config.Caixa.HabilitarMultiSat Then
                    xml &= "<CNPJ>" & config.Caixa.CnpjMultiSat & "</CNPJ>" & vbCrLf
                    xml &= "<IE>" & config.Caixa.IeMultiSat & "</IE>" & vbCrLf
                    If Not String.IsNullOrEmpty(config.Caixa.ImMultiSat) Then
                        xml &= "<IM>" & config.Caixa.ImMultiSat & "</IM>" & vbCrLf
                    End If
                Else
                    xml &= "<CNPJ>" & licenca.Cliente(0).DadosFiscais.Cnpj & "</CNPJ>" & vbCrLf
                    xml &= "<IE>" & licenca.Cliente(0).DadosFiscais.InscricaoEstadual & "</IE>" & vbCrLf
                    If licenca.Cliente(0).DadosFiscais.InscricaoMunicipal <> "" Then
                        xml &= "<IM>" & licenca.Cliente(0).DadosFiscais.InscricaoMunicipal & "</IM>" & vbCrLf
                    End If
                End If
                xml &= "<indRatISSQN>" & "S" & "</indRatISSQN>" & vbCrLf
                xml &= "</emit>" & vbCrLf
            End If
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds &lt;ide&gt;. Homologation uses the whole test CNPJ, not cut to 14 characters as in
    ''' cancellation, and the test signature; production uses a fixed 14-digit CNPJ and
    ''' SatCodigoVinculacao. numeroCaixa is this terminal's, from the licence. Inicializar is not
    ''' called here, so configuracao must already be loaded, as EmissaoCupomFiscal does.
    ''' </summary>
    Private Function XmlIdentificacao() As String
        Try
            Dim xml As String = ""
            If configuracao.SatHomologacao Then
                xml = "<ide>" & vbCrLf
                xml &= "<CNPJ>" & configuracao.SatCnpjHomologacao & "</CNPJ>" & vbCrLf
                xml &= "<signAC>" & configuracao.SatAssinaturaHomologacao & "</signAC>" & vbCrLf
                xml &= "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(licenca.Cliente(0).DadosFiscais.NumeroCaixa, "0", 3) & "</numeroCaixa>" & vbCrLf
                xml &= "</ide>" & vbCrLf
            Else
                xml = "<ide>" & vbCrLf
                xml &= "<CNPJ>" & "00000000000000" & "</CNPJ>" & vbCrLf
                xml &= "<signAC>" & configuracao.SatCodigoVinculacao & "</signAC>" & vbCrLf
                xml &= "<numeroCaixa>" & utilitarios.PreencheValorComCaracter(licenca.Cliente(0).DadosFiscais.NumeroCaixa, "0", 3) & "</numeroCaixa>" & vbCrLf
                xml &= "</ide>" & vbCrLf
            End If
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the document. versaoDadosEnt is InformacoesSat.VersaoXml, which EmissaoCupomFiscal
    ''' makes sure is non-empty before this call.
    ''' </summary>
    Private Function XmlCabecalho() As String
        Try
            Dim xml As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
            xml &= "<CFe>" & vbCrLf
            xml &= "<infCFe" & " versaoDadosEnt=""" & InformacoesSat.VersaoXml & """>" & vbCrLf
            Return xml
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills InformacoesSat from the gw_sat_status row for a serial number, as last written by
    ''' ConsultaStatusOperacional, without contacting the device. DataHoraAtual is the server clock
    ''' at this moment, not the stored datahora_atual. Returns False when no row exists.
    ''' </summary>
    Public Function GetDadosSatBd(numeroSerie As String) As Boolean
        Try
            Me.Inicializar()
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_sat_status where numero_serie='" & numeroSerie & "'", 0, "", "evrafen")
            If (dt.Rows.Count > 0) Then
                utilitarios.ObterDataHoraServidor(False)
                With InformacoesSat
                    .DataEmissaoCertificado = dt.Rows(0)("data_emissao_cert")
                    .DataHoraAtual = utilitarios.DataHoraServidor
                    .DataVencimentoCerficado = dt.Rows(0)("data_vencimento_cert")
                    .DiasSemConexao = dt.Rows(0)("dias_sem_conexao")
                    .Dns1 = dt.Rows(0)("dns1")
                    .Dns2 = dt.Rows(0)("dns2")
                    .EstadoOperacional = dt.Rows(0)("estado")
                    .Gateway = dt.Rows(0)("gateway")
                    .Ip = dt.Rows(0)("ip")
                    .ListaFinal = dt.Rows(0)("lista_final")
                    .ListaInicial = dt.Rows(0)("lista_inicial")
                    .Mac = dt.Rows(0)("mac")
                    .Mascara = dt.Rows(0)("mascara")
                    .MemoriaTotal = dt.Rows(0)("memoria_total")
                    .MemoriaUsada = dt.Rows(0)("memoria_usada")
                    .NivelBateria = dt.Rows(0)("nivel_bateria")
                    .NumeroSerie = dt.Rows(0)("numero_serie")
                    .StatusLan = dt.Rows(0)("status_lan")
                    .TipoLan = dt.Rows(0)("tipo_lan")
                    .UltimaComunicaoSefaz = dt.Rows(0)("ultima_comunicacao")
                    .UltimaTransmissaoSefaz = dt.Rows(0)("ultima_transmissao")
                    .UltimoCancelamento = dt.Rows(0)("ultima_transmissao")
                    .VersaoSoftware = dt.Rows(0)("versao_software")
                    .VersaoXml = dt.Rows(0)("versao_xml")
                End With
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Queries the device status, fills InformacoesSat from the pipe-separated reply and upserts it
    ''' into gw_sat_status keyed by serial number. Returns False when TrataErroSat rejects the
    ''' reply, and throws when fewer than 27 fields come back.
    ''' </summary>
    Public Function ConsultaStatusOperacional() As Boolean
        Try
            Me.Inicializar()
            Dim retornoSat As IntPtr
            Dim arrayRetorno As String()
            Dim dt As New DataTable
            Dim sessao As Integer = 0
            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If
            'obtem as configurações
            configuracao.ObterConfiguracaoSistema(_idLoja)
            If configuracao.SatCodigoAtivacao = "" Then
                Throw New Exception("Código de ativação não foi informado!")
            End If
            _numeroSessaSat = GeraNumeroSessaoSat()
            retornoSat = ConsultarStatusOperacional(_numeroSessaSat, configuracao.SatCodigoAtivacao)
            _resposta = Marshal.PtrToStringAnsi(retornoSat)
            If TrataErroSat() Then
                arrayRetorno = Split(_resposta, "|")
                If arrayRetorno.Length < 27 Then
                    Throw New Exception("Não foi possível obter os dados do sat!")
                End If
                InformacoesSat.NumeroSerie = arrayRetorno(5)
                InformacoesSat.TipoLan = arrayRetorno(6)
                InformacoesSat.Ip = arrayRetorno(7)
                InformacoesSat.Mac = arrayRetorno(8)
                InformacoesSat.Mascara = arrayRetorno(9)
                InformacoesSat.Gateway = arrayRetorno(10)
                InformacoesSat.Dns1 = arrayRetorno(11)
                InformacoesSat.Dns2 = arrayRetorno(12)
                InformacoesSat.StatusLan = arrayRetorno(13)
                InformacoesSat.NivelBateria = arrayRetorno(14)
                InformacoesSat.MemoriaTotal = arrayRetorno(15)
                InformacoesSat.MemoriaUsada = arrayRetorno(16)
                'ajusta data e hora
                InformacoesSat.DataHoraAtual = CDate(Mid(arrayRetorno(17), 7, 2) & "/" & Mid(arrayRetorno(17), 5, 2) & "/" & Mid(arrayRetorno(17), 1, 4) & " " & Mid(arrayRetorno(17), 9, 2) & ":" & Mid(arrayRetorno(17), 11, 2) & ":" & Mid(arrayRetorno(17), 13, 2))
                InformacoesSat.VersaoSoftware = arrayRetorno(18)
                'Trata versão XML
                Dim arrayVersao As String()
                ' The layout version is the first character of the part before the dot plus the
                ' part after it, so '00.07' becomes '0.07'.
                arrayVersao = Split(arrayRetorno(19), ".")
                InformacoesSat.VersaoXml = Mid(arrayVersao(0), 1, 1) & "." & arrayVersao(1)
                InformacoesSat.UltimoCupomEmitido = arrayRetorno(20)
                InformacoesSat.ListaInicial = arrayRetorno(21)
                InformacoesSat.ListaFinal = arrayRetorno(22)
                ' The last transmission is taken only when it forms a valid date; the other dates
                ' are converted without a check and throw on bad text.
                If IsDate(Mid(arrayRetorno(23), 7, 2) & "/" & Mid(arrayRetorno(23), 5, 2) & "/" & Mid(arrayRetorno(23), 1, 4) & " " & Mid(arrayRetorno(23), 9, 2) & ":" & Mid(arrayRetorno(23), 11, 2) & ":" & Mid(arrayRetorno(23), 13, 2)) Then
                    InformacoesSat.UltimaTransmissaoSefaz = CDate(Mid(arrayRetorno(23), 7, 2) & "/" & Mid(arrayRetorno(23), 5, 2) & "/" & Mid(arrayRetorno(23), 1, 4) & " " & Mid(arrayRetorno(23), 9, 2) & ":" & Mid(arrayRetorno(23), 11, 2) & ":" & Mid(arrayRetorno(23), 13, 2))
                End If
                InformacoesSat.UltimaComunicaoSefaz = CDate(Mid(arrayRetorno(24), 7, 2) & "/" & Mid(arrayRetorno(24), 5, 2) & "/" & Mid(arrayRetorno(24), 1, 4) & " " & Mid(arrayRetorno(24), 9, 2) & ":" & Mid(arrayRetorno(24), 11, 2) & ":" & Mid(arrayRetorno(24), 13, 2))
                InformacoesSat.DataEmissaoCertificado = CDate(Mid(arrayRetorno(25), 7, 2) & "/" & Mid(arrayRetorno(25), 5, 2) & "/" & Mid(arrayRetorno(25), 1, 4))
                InformacoesSat.DataVencimentoCerficado = CDate(Mid(arrayRetorno(26), 7, 2) & "/" & Mid(arrayRetorno(26), 5, 2) & "/" & Mid(arrayRetorno(26), 1, 4))
                utilitarios.ObterDataHoraServidor(False)
                ' Whole days between the server clock and the last SEFAZ communication.
                Dim dias_sem_conexao As TimeSpan = utilitarios.DataHoraServidor.Subtract(InformacoesSat.UltimaComunicaoSefaz)
                InformacoesSat.DiasSemConexao = dias_sem_conexao.Days
                ' Field 27 is the lock state, turned into text for display and storage; unknown
                ' values get a generic label.
                Select Case arrayRetorno(27)
                    Case "0"
                        InformacoesSat.EstadoOperacional = "DESBLOQUEADO"
                    Case "1"
                        InformacoesSat.EstadoOperacional = "BLOQUEIO SEFAZ"
                    Case "2"
                        InformacoesSat.EstadoOperacional = "BLOQUEIO CONTRIBUINTE"
                    Case "3"
                        InformacoesSat.EstadoOperacional = "BLOQUEIO AUTÔNOMO"
                    Case "4"
                        InformacoesSat.EstadoOperacional = "BLOQUEIO PARA DESATIVAÇÃO"
                    Case Else
                        InformacoesSat.EstadoOperacional = "NÃO ESPECIFICADO NO LAYOUT"
                End Select
                'salva os dados no servidor
                'procura um SAT com o mesmo numero de série
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_sat_status where numero_serie='" & InformacoesSat.NumeroSerie & "'", 0, "", "evrafen")
                ' A new serial is inserted, then selected again to get its id; a second miss
                ' throws.
                If dt.Rows.Count <= 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_sat_status (numero_serie) values ('" & InformacoesSat.NumeroSerie & "')", 0, "", "evrafen")
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_sat_status where numero_serie='" & InformacoesSat.NumeroSerie & "'", 0, "", "evrafen")
                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Não foi possível selecionar os dados no modem na tabela!")
                    End If
                End If
                ' Overwrites every status column of that row, including the store id from the
                ' licence.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_sat_status set idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "',tipo_lan='" & InformacoesSat.TipoLan & "',ip='" & InformacoesSat.Ip & "',mac='" & InformacoesSat.Mac & "',mascara='" & InformacoesSat.Mascara & "',gateway='" & InformacoesSat.Gateway & "',dns1='" & InformacoesSat.Dns1 & "',dns2='" & InformacoesSat.Dns2 & "',status_lan='" & InformacoesSat.StatusLan & "',nivel_bateria='" & InformacoesSat.NivelBateria & "',memoria_total='" & InformacoesSat.MemoriaTotal & "',memoria_usada='" & InformacoesSat.MemoriaUsada & "',datahora_atual='" & utilitarios.FormataDataHoraMysql(InformacoesSat.DataHoraAtual) & "',versao_software='" & InformacoesSat.VersaoSoftware & "',versao_xml='" & InformacoesSat.VersaoXml & "',ultimo_cupom='" & InformacoesSat.UltimoCupomEmitido & "',lista_inicial='" & InformacoesSat.ListaInicial & "',lista_final='" & InformacoesSat.ListaFinal & "',ultima_transmissao='" & utilitarios.FormataDataHoraMysql(InformacoesSat.UltimaTransmissaoSefaz) & "',ultima_comunicacao='" & utilitarios.FormataDataHoraMysql(InformacoesSat.UltimaComunicaoSefaz) & "',data_emissao_cert='" & utilitarios.FormataDataMysql(InformacoesSat.DataEmissaoCertificado) & "',data_vencimento_cert='" & utilitarios.FormataDataMysql(InformacoesSat.DataVencimentoCerficado) & "',estado='" & InformacoesSat.EstadoOperacional & "',dias_sem_conexao='" & InformacoesSat.DiasSemConexao & "' where id='" & dt.Rows(0)("id") & "'", 0, "", "evrafen")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Requests the device log and, when accepted, puts the last SAT-AC error line into Ocorrencia
    ''' via TratamentoLogModemSat. With multi-SAT the activation code comes from config.Caixa and
    ''' the store is not switched; otherwise the store's configuracao supplies it. _resposta is
    ''' overwritten, so a caller that arrives here through TrataErroSat afterwards sees the log
    ''' reply, not its own.
    ''' </summary>
    Public Function ExtrairLog() As Boolean
        Try
            Me.Inicializar()
            Dim retornoSat As IntPtr
            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' config is not loaded here, so HabilitarMultiSat reflects whatever an earlier
            ' ObterConfiguracao left.
            If config.Caixa.HabilitarMultiSat Then
                _numeroSessaSat = GeraNumeroSessaoSat()
                retornoSat = ExtrairLogs(_numeroSessaSat, config.Caixa.SatCodigoAtivacao)
            Else
                If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                    Throw New Exception("Não foi possível alterar os dados da empresa!")
                End If
                _numeroSessaSat = GeraNumeroSessaoSat()
                'obtem as configurações
                configuracao.ObterConfiguracaoSistema(_idLoja)
                retornoSat = ExtrairLogs(_numeroSessaSat, configuracao.SatCodigoAtivacao)
            End If
            _resposta = Marshal.PtrToStringAnsi(retornoSat)
            If TrataErroSat() Then
                'deserializar o log
                _ocorrencia = TratamentoLogModemSat()
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Field 5 of the log reply is base64 text. After decoding, lines are scanned from last to
    ''' first, and the first line found whose pipe fields 1 and 2 are SAT-AC and erro returns field
    ''' 3 re-encoded, or 'Erro desconhecido' when that field is empty. That result replaces the
    ''' decoded text in _conteudoXmlCupomFiscal. With no such line the function returns Nothing.
    ''' </summary>
    Private Function TratamentoLogModemSat() As String
        Try
            Dim encodingDestino As System.Text.Encoding = System.Text.Encoding.GetEncoding("windows-1252")
            Dim encodingOrigem As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
            Dim arrayRetorno As String()
            arrayRetorno = Split(_resposta, "|")
            Dim arrayLinha As String()
            Dim arrayConteudo As String()
            Dim valorImposto As Double = 0
            If arrayRetorno.Length < 6 Then
                Throw New Exception("Retorno do log inválido! " & _resposta)
            End If
            'decodifica os dados do Sat que é uma base 64
            If DecodificarXmlSatBase64(arrayRetorno(5)) = False Then
                Throw New Exception("Não foi possível obter os dados do cupom fiscal na decodificação 64!")
            End If
            arrayLinha = Split(_conteudoXmlCupomFiscal, vbLf)
            If arrayLinha.Length <= 0 Then
                Throw New Exception("Nenhuma registro encontrado!")
            End If
            ' Scanning backwards makes the most recent error win.
            For contParaSaberSeTeveImposto As Integer = arrayLinha.Length - 1 To 0 Step -1 '#irá p/ do ultimo para o primeiro registro
                arrayConteudo = Split(arrayLinha(contParaSaberSeTeveImposto), "|")
                If arrayConteudo.Length >= 4 Then
                    If arrayConteudo(1) = "SAT-AC" And arrayConteudo(2) = "erro" Then
                        If arrayConteudo(3) <> "" Then
                            ' Same re-encoding as TrataErroSat: bytes from Encoding.Default are
                            ' converted from UTF-8 to windows-1252 and decoded as windows-1252.
                            _conteudoXmlCupomFiscal = encodingDestino.GetString(Encoding.Convert(encodingOrigem, encodingDestino, Encoding.Default.GetBytes(arrayConteudo(3))))
                        Else
                            _conteudoXmlCupomFiscal = "Erro desconhecido!"
                        End If
                        Return _conteudoXmlCupomFiscal
                    End If
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Associates the software signature with the device. The CNPJ argument is two CNPJs joined:
    ''' test software plus test client in homologation, a fixed 14-digit CNPJ plus the multi-SAT
    ''' CNPJ when multi-SAT is on, otherwise configuracao.CnpjSoftwareCliente as it stands. The
    ''' signature is the test one in homologation and SatCodigoVinculacao otherwise. The result is
    ''' TrataErroSat's verdict on the reply.
    ''' </summary>
    Public Function VincularSat() As Boolean
        Try
            Me.Inicializar()
            Dim retornoSat As IntPtr
            If _idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da loja!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If licenca.AlteraDadosEmpresa(_idLoja) = False Then
                Throw New Exception("Não foi possível alterar os dados da empresa!")
            End If
            'obtem as configurações
            configuracao.ObterConfiguracaoSistema(_idLoja)
            config.ObterConfiguracao(0)
            _numeroSessaSat = GeraNumeroSessaoSat()
            If configuracao.SatHomologacao Then
                retornoSat = AssociarAssinatura(_numeroSessaSat, configuracao.SatCodigoAtivacao, configuracao.SatCnpjHomologacao & configuracao.SatCnpjClienteHomologacao, configuracao.SatAssinaturaHomologacao)
            Else
                If config.Caixa.HabilitarMultiSat Then
                    retornoSat = AssociarAssinatura(_numeroSessaSat, configuracao.SatCodigoAtivacao, "00000000000000" & config.Caixa.CnpjMultiSat, configuracao.SatCodigoVinculacao)
                Else
                    retornoSat = AssociarAssinatura(_numeroSessaSat, configuracao.SatCodigoAtivacao, configuracao.CnpjSoftwareCliente, configuracao.SatCodigoVinculacao)
                End If
            End If
            _resposta = Marshal.PtrToStringAnsi(retornoSat)
            Return TrataErroSat()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Allocates a session number by inserting into gw_sat_numero, reading the newest id for this
    ''' terminal and deleting that terminal's older rows, which leaves one row per terminal. Once
    ''' the newest id reaches 999999, the whole table is emptied, AUTO_INCREMENT is reset to 1 and
    ''' the insert repeats, so returned values are at most 999998. If the newest id is 1200, rows
    ''' below 1200 for the terminal are deleted and 1200 is returned.
    ''' </summary>
    Public Function GeraNumeroSessaoSat() As Integer
        Try
            Me.Inicializar()
            Dim dt As New DataTable
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
ReGeraNumerosessao:
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_sat_numero (numero_caixa) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "')", 0, "", "evrafen")
            ' The id is read back by terminal, not taken from the insert, and the newest row for
            ' this terminal wins.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_sat_numero where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' order by id desc limit 0,1", 0, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o numero da sessão!")
            End If
            ' The reset empties rows for every terminal, not only this one.
            If dt.Rows(0)("id") >= 999999 Then
                'limpa a tabela 
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_sat_numero", 0, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_sat_numero AUTO_INCREMENT = 1", 0, "", "evrafen")
                GoTo ReGeraNumerosessao
            End If
            utilitarios.RealizaConecaoMysqlDataTable("delete from gw_sat_numero where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and id<'" & dt.Rows(0)("id") & "'", 0, "", "evrafen")
            Return dt.Rows(0)("id")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Pings the device with ConsultarSAT under a fresh session and returns True when TrataErroSat
    ''' accepts the reply.
    ''' </summary>
    Public Function SatAtivo() As Boolean
        Try
            Me.Inicializar()
            Dim retornoSat As IntPtr
            retornoSat = ConsultarSAT(GeraNumeroSessaoSat())
            _resposta = Marshal.PtrToStringAnsi(retornoSat)
            Return TrataErroSat()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Decides whether the reply in _resposta means success. Field 1 must be numeric. With more
    ''' than three fields, Ocorrencia gets field 3, else field 2, else 'Erro desconhecido', after
    ''' re-encoding. Texts naming an unspecified or unknown error trigger ExtrairLog and return
    ''' False whatever the code. Otherwise exactly 16 codes return True: 04000, 04004, 04006, 05000
    ''' to 10000 and 12000 to 18000 in steps of 1000. Every other code, listed or not, returns
    ''' False.
    ''' </summary>
    Public Function TrataErroSat() As Boolean
        Try
            'pos erro,mensagemodemsat,mensagemSefaz
            Me.Inicializar()
            Dim encodingDestino As System.Text.Encoding = System.Text.Encoding.GetEncoding("windows-1252")
            Dim encodingOrigem As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
            ' An empty reply throws instead of returning False.
            If _resposta = "" Then
                Throw New Exception("Código de retorno vazio!")
            End If
            Dim arrayRetorno As String()
            arrayRetorno = Split(_resposta, "|")
            If arrayRetorno.Length < 2 Then
                Throw New Exception("Arquivo de retorno não possui parametros suficientes Qtd: " & arrayRetorno.Length & " Resp: " & _resposta)
            End If
            If IsNumeric(arrayRetorno(1)) = False Then
                Throw New Exception("O código de retorno não é numerico: " & arrayRetorno(1))
            End If
            'trata conteúdo
            If arrayRetorno.Length > 3 Then
                ' With only two or three fields, Ocorrencia keeps its earlier value.
                If arrayRetorno(3) <> "" Then
                    arrayRetorno(3) = encodingDestino.GetString(Encoding.Convert(encodingOrigem, encodingDestino, Encoding.Default.GetBytes(arrayRetorno(3))))
                    _ocorrencia = arrayRetorno(3)
                Else
                    'verifica se existe o elemento 2 do array
                    If arrayRetorno(2) <> "" Then
                        arrayRetorno(2) = encodingDestino.GetString(Encoding.Convert(encodingOrigem, encodingDestino, Encoding.Default.GetBytes(arrayRetorno(2))))
                        _ocorrencia = arrayRetorno(2)
                    Else
                        ' This fallback text itself matches the check below. In '123|06000||'
                        ' there are four fields and both fields 3 and 2 are empty, so Ocorrencia
                        ' becomes 'Erro desconhecido', ExtrairLog runs, and the result is False
                        ' even though 06000 is an accepted code.
                        _ocorrencia = "Erro desconhecido"
                    End If
                End If
                ' ExtrairLog runs TrataErroSat on its own reply and replaces both _resposta and
                ' Ocorrencia.
                If InStr(_ocorrencia, "Erro não especificado") > 0 Or InStr(_ocorrencia, "Erro desconhecido") > 0 Or InStr(_ocorrencia, "Rejeição: Erro não identificado") > 0 Then
                    'Limpar log do sat 
                    ExtrairLog()
                    Return False
                End If
            End If
            Select Case arrayRetorno(1)
                Case "04000"
                    Return True
                Case "04001"
                    Return False
                Case "04002"
                    Return False
                Case "04003"
                    Return False
                Case "04004"
                    Return True
                Case "04005"
                    Return False
                Case "04006"
                    Return True
                Case "04007"
                    Return False
                Case "04098"
                    Return False
                Case "04099"
                    Return False
                Case "04129"
                    Return False
                Case "04200"
                    Return False
                Case "04219"
                    Return False
                Case "04239"
                    Return False
                Case "04241"
                    Return False
                Case "04250"
                    Return False
                Case "04251"
                    Return False
                Case "04255"
                    Return False
                Case "05000"
                    Return True
                Case "05001"
                    Return False
                Case "05002"
                    Return False
                Case "05003"
                    Return False
                Case "05098"
                    Return False
                Case "05099"
                    Return False
                Case "06000"
                    Return True
                Case "06001"
                    Return False
                Case "06002"
                    Return False
                Case "06003"
                    Return False
                Case "06004"
                    Return False
                Case "06005"
                    Return False
                Case "06006"
                    Return False
                Case "06007"
                    Return False
                Case "06008"
                    Return False
                Case "06009"
                    Return False
                Case "06010"
                    Return False
                Case "06098"
                    Return False
                Case "06099"
                    Return False
                Case "07000"
                    Return True
                Case "07001"
                    Return False
                Case "07002"
                    Return False
                Case "07003"
                    Return False
                Case "07004"
                    Return False
                Case "07005"
                    Return False
                Case "07006"
                    Return False
                Case "07007"
                    Return False
                Case "07098"
                    Return False
                Case "07099"
                    Return False
                Case "08000"
                    Return True
                Case "08098"
                    Return False
                Case "08099"
                    Return False
                Case "09000"
                    Return True
                Case "09001"
                    Return False
                Case "09002"
                    Return False
                Case "09098"
                    Return False
                Case "09099"
                    Return False
                Case "10000"
                    Return True
                Case "10001"
                    Return False
                Case "10098"
                    Return False
                Case "10099"
                    Return False
                Case "11001"
                    Return False
                Case "11002"
                    Return False
                Case "11003"
                    Return False
                Case "11098"
                    Return False
                Case "11099"
                    Return False
                Case "12000"
                    Return True
                Case "12001"
                    Return False
                Case "12002"
                    Return False
                Case "12098"
                    Return False
                Case "12099"
                    Return False
                Case "13000"
                    Return True
                Case "13001"
                    Return False
                Case "13002"
                    Return False
                Case "13003"
                    Return False
                Case "13004"
                    Return False
                Case "13007"
                    Return False
                Case "13098"
                    Return False
                Case "13099"
                    Return False
                Case "14000"
                    Return True
                Case "14001"
                    Return False
                Case "14002"
                    Return False
                Case "14003"
                    Return False
                Case "14004"
                    Return False
                Case "14098"
                    Return False
                Case "14099"
                    Return False
                Case "15000"
                    Return True
                Case "15001"
                    Return False
                Case "15002"
                    Return False
                Case "15098"
                    Return False
                Case "15099"
                    Return False
                Case "16000"
                    Return True
                Case "16001"
                    Return False
                Case "16002"
                    Return False
                Case "16003"
                    Return False
                Case "16004"
                    Return False
                Case "16098"
                    Return False
                Case "16099"
                    Return False
                Case "17000"
                    Return True
                Case "17001"
                    Return False
                Case "17002"
                    Return False
                Case "17003"
                    Return False
                Case "17004"
                    Return False
                Case "17098"
                    Return False
                Case "17099"
                    Return False
                Case "18000"
                    Return True
                Case "18001"
                    Return False
                Case "18002"
                    Return False
                Case "18098"
                    Return False
                Case "18099"
                    Return False
                ' Codes not in the table, such as 11000, return False.
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Polls the gerenciador with RETORNO requests for this terminal until a msg arrives, calling
    ''' Application.DoEvents each turn so the UI keeps processing. The first non-empty msg decides:
    ''' for GERENCIADOR_ATIVO only 'ATIVO' gives True, VINCULACAO defers to
    ''' TrataRespostaSatVinculacao, and any other setor gives True. With comTimeOut, more than 5
    ''' seconds without a msg returns False with 'TimeOut expirado!'; without it the loop waits
    ''' indefinitely. Any exception returns False.
    ''' </summary>
    Public Function ObtemRespostaGerenciador(comTimeOut As Boolean, setorResposta As SetorRespostaSat) As Boolean
        Try
            Me.Inicializar()
            Dim arquivoFiscal As New XmlDocument
            Dim nodeList As XmlNodeList
            Dim retornoApi As RespostaServidorFiscal
            Dim dataHoraInicial As Date = Now
            Dim requisicao As RequisicaoServidorFiscal
            requisicao = New RequisicaoServidorFiscal(OpcaoSolicitacaoGerenciadorFiscalEnum.RETORNO, licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            _resposta = ""
            _mensagemFisco = ""
            Do While _resposta = ""
                Application.DoEvents()
                ' There is no pause between requests; each turn is a full HTTP round trip.
                retornoApi = GerenciadorSat(requisicao)
                'tratar as mensagens 
                If retornoApi.msgsefaz <> "" Then
                    _mensagemFisco = retornoApi.msgsefaz
                End If
                If retornoApi.msg <> "" Then
                    _resposta = retornoApi.msg
                End If
                If _resposta <> "" Then
                    Select Case setorResposta
                        Case SetorRespostaSat.GERENCIADOR_ATIVO
                            If _resposta = "ATIVO" Then
                                Return True
                            End If
                            Return False
                        Case SetorRespostaSat.VINCULACAO
                            Return TrataRespostaSatVinculacao()
                        Case Else
                            Return True
                    End Select
                End If
                If comTimeOut Then
                    If (DateDiff(DateInterval.Second, dataHoraInicial, Now)) > 5 Then
                        _resposta = "TimeOut expirado!"
                        Return False
                    End If
                End If
            Loop
            If _resposta <> "OK" Then
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Function TrataRespostaSatVinculacao() As Boolean
        Try
            ' UCase turns the expected text into capitals, so the reply must equal 'ASSINATURA DO
            ' AC REGISTRADA' exactly.
            If _resposta = UCase("Assinatura do AC Registrada") Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends a GERENCIADOR_ATIVO request through the shared mdl_global.RequisicaoGerenciador and,
    ''' when the service accepts it, waits about 5 seconds for 'ATIVO'. Any exception, including a
    ''' base URL that was never set, yields False.
    ''' </summary>
    Public Function VerificaGerenciadorSatAtivo() As Boolean
        Try
            Me.Inicializar()
            licenca.ObterDadosLicenca()
            mdl_global.RequisicaoGerenciador = New RequisicaoServidorFiscal(OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO, licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            If GerenciadorSat(mdl_global.RequisicaoGerenciador).retorno = RetornoSucessoEnumm.SUCESSO Then
                Return ObtemRespostaGerenciador(True, SetorRespostaSat.GERENCIADOR_ATIVO)
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends one request to the gerenciador by HTTP GET and returns the parsed reply. The request
    ''' is serialized to JSON and placed in the query string. RETORNO goes to
    ''' /gwApiPdv/api/fiscal/resposta/?resp=…&amp;comp=, and every other request goes to
    ''' /gwApiPdv/api/fiscal/requisicao/?req=…, both on CaminhoCompletoServidorSat. On an ERRO reply
    ''' the msg is appended to Ocorrencia and stored in _resposta, which ends the polling loop in
    ''' ObtemRespostaGerenciador.
    ''' </summary>
    Public Function GerenciadorSat(requisicao As RequisicaoServidorFiscal) As RespostaServidorFiscal
        Dim requestJson As String
        Dim response As WebResponse
        Dim request As HttpWebRequest
        Dim responseReader As StreamReader
        Dim responseData As String
        Try
            Me.Inicializar()
            requestJson = JsonConvert.SerializeObject(requisicao)
            mdl_global.UtilitariosGlobal.ObterConfigServidor()
            Select Case requisicao.solicitacao
                Case OpcaoSolicitacaoGerenciadorFiscalEnum.RETORNO
                    request = WebRequest.Create(_caminhoCompletoServidorSat & "/gwApiPdv/api/fiscal/resposta/?resp=" & requestJson & "&comp=")
                Case Else
                    request = WebRequest.Create(_caminhoCompletoServidorSat & "/gwApiPdv/api/fiscal/requisicao/?req=" & requestJson)
            End Select
            'aguarda resposta do servidor
            request.Proxy = Nothing
            response = request.GetResponse
            Try
                responseReader = New StreamReader(response.GetResponseStream)
                responseData = responseReader.ReadToEnd()
            Finally
                response.Close()
            End Try
            'obtem a variavel de retorno
            Dim retornoApi As RespostaServidorFiscal
            retornoApi = JsonConvert.DeserializeObject(Of RespostaServidorFiscal)(responseData)
            If retornoApi.retorno = RetornoSucessoEnumm.ERRO Then
                _ocorrencia &= retornoApi.msg
                _resposta = retornoApi.msg
            End If
            Return retornoApi
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fetches the store's binding code from
    ''' GwEnum.Urls.UrlProvedorBase/api/sistema/ChaveSat/&lt;idLoja&gt;. The body is read as a JSON
    ''' string literal, so it must arrive quoted. The result is kept only in CodigoVinculacao, not
    ''' written to configuracao, and anything other than exactly 344 characters throws.
    ''' </summary>
    Public Function ObterCodigoVinculacao(idLoja As Long) As Boolean
        Try
            Me.Inicializar()
            If Me.licenca.ObterDadosLicenca = False Then
                Throw New Exception("Erro ao obter os dados da licença!")
            End If
            Dim rs As RestResponse
            Dim rq As New RestRequest
            rq.Method = Method.GET
            Dim uri As String = GwEnum.Urls.UrlProvedorBase & "/api/sistema/ChaveSat/" & idLoja
            rs = utilitarios.WebService(uri, rq)
            Me._codigoVinculacao = JsonConvert.DeserializeObject(Of String)(rs.Content)
            'Verifica se código é valido(344 caracteres)
            If Len(Me._codigoVinculacao) <> 344 Then
                Throw New Exception("Erro ao obter o código de vinculação diferente de 344 caracteres!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
