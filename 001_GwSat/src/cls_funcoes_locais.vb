' Reads a fiscal request that is left in a per-terminal INI file (Sat\GwSatReq<n>.ini), runs the
' matching NFC-e or SAT operation, and writes the outcome to Sat\GwSatResp<n>.ini.
' ObtemDadosRequisicao fills the shared Requisicao object and then blanks the request file.
' EfetuaRequisicaoSolicitada switches on Requisicao.Soliciatcao and calls one operation method,
' which leaves a result text in _ocorrencia. GravaRetornoTerminal writes the boolean result and
' the messages, so the calls must run in this order: read, execute, respond. Operations work
' through the shared licenca, fiscal and configuracao objects. Most methods rethrow any failure as
' a new plain Exception that carries only the original message.
Imports GwSat.mdl_forms

Public Class cls_funcoes_locais
    ''' <summary>
    ''' Created only when a SAT coupon is first issued successfully, then reused to look up the
    ''' table number of later orders.
    ''' </summary>
    Private vendas As TorvaBex.Vendas
    ''' <summary>
    ''' Reset to "" at the start of every dispatch, then overwritten by the chosen operation with
    ''' its result text, or with the exception message just before the exception is rethrown.
    ''' </summary>
    Private _ocorrencia As String
    ''' <summary>
    ''' Only NFCeSatCupomFiscal assigns this, and only on success ("OK"). Other operations leave
    ''' whatever value an earlier request stored.
    ''' </summary>
    Private _msgSefazRetorno As String
    ''' <summary>
    ''' One instance is reused for every request. ObtemDadosRequisicao overwrites each field it
    ''' reads on every non-empty request, but an empty setorVenda leaves SetorVenda from the
    ''' previous request in place.
    ''' </summary>
    Public Requisicao As cls_requisicao = New cls_requisicao()
    Dim _dtDadosGrid As DataTable

    Public Property DtDadosGrid() As DataTable
        Get
            Return Me._dtDadosGrid
        End Get
        Set(value As DataTable)
            Me._dtDadosGrid = value
        End Set
    End Property

    Public Property MsgSefazRetorno() As String
        Get
            Return Me._msgSefazRetorno
        End Get
        Set(value As String)
            Me._msgSefazRetorno = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the text the last operation produced. Depending on the request, this is a message,
    ''' "ATIVO", the SAT serial number, or the vinculação code.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return Me._ocorrencia
        End Get
        Set(value As String)
            Me._ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Writes four keys to section Operacao of the terminal's response file. Both status keys come
    ''' from the single resposta flag, and both messages are reduced to one quoted line before they
    ''' are written.
    ''' </summary>
    Public Sub GravaRetornoTerminal(numeroTerminal As Integer, resposta As Boolean, mensagem As String, mensagemSefaz As String)
        Try
            ' The SAT_OBTER_CODIGO_VINCULACAO message keeps its accents and line breaks and is
            ' only wrapped in quotes. Every other message loses accents and CRLF pairs, so the
            ' value fits on a single INI line.
            If Not Requisicao.Soliciatcao = GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_OBTER_CODIGO_VINCULACAO Then
                mensagem = Replace(utilitarios.RemoveAcentuacao(mensagem), vbCrLf, "")
            End If
            ' mensagem is quoted even when empty, which writes "" (two quote marks). mensagemSefaz
            ' below is quoted only when it has text. For example, ERRO X becomes "ERRO X".
            mensagem = """" + mensagem + """"
            mensagemSefaz = Replace(utilitarios.RemoveAcentuacao(mensagemSefaz), vbCrLf, "")
            If Not mensagemSefaz = "" Then
                mensagemSefaz = """" + mensagemSefaz + """"
            End If
            ' A Nothing string compares equal to "" in VB, so a Nothing mensagemSefaz skips the
            ' quoting above and is turned into an empty value here before being written.
            If IsNothing(mensagemSefaz) Then
                mensagemSefaz = ""
            End If
            ' The file name embeds the terminal number, e.g. terminal 3 writes to
            ' Sat\GwSatResp3.ini. resposta True gives RESPOSTA=OK and retorno=1; False gives ERROR
            ' and 2.
            utilitarios.GravaArquivoINI("Sat\GwSatResp" & numeroTerminal & ".ini", "Operacao", "RESPOSTA", IIf(resposta, "OK", "ERROR"))
            utilitarios.GravaArquivoINI("Sat\GwSatResp" & numeroTerminal & ".ini", "Operacao", "retorno", IIf(resposta, "1", "2"))
            utilitarios.GravaArquivoINI("Sat\GwSatResp" & numeroTerminal & ".ini", "Operacao", "msg", mensagem)
            utilitarios.GravaArquivoINI("Sat\GwSatResp" & numeroTerminal & ".ini", "Operacao", "msgsefaz", mensagemSefaz)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an empty value to each of these request keys rather than removing them. Once
    ''' solicitacao is blank, ObtemDadosRequisicao returns False on later calls until a new request
    ''' is written to the file.
    ''' </summary>
    Public Sub LimpaSolicitacoesRealizadas(numeroTerminal As Integer)
        Try
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "solicitacao", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroCaixa", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroPedido", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "codigoOperador", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "nomeOperador", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "setorVenda", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "valorServico", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "novoCodigo", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "sessao", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "codigoAtivacao", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "serie", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "inicio", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "final", "")
            utilitarios.GravaArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "motivo", "")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only shows the exception message in a critical message box. If showing the box itself fails,
    ''' a second box shows that error and End stops the application.
    ''' </summary>
    Public Sub GravaErro(exEntrada As Exception)
        Try
            MsgBox(exEntrada.Message, MsgBoxStyle.Critical, "Cydarel")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Terminates the application at once with End. Code after the call in the caller does not run.
    ''' </summary>
    Public Sub FecharForms()
        Try
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Routes the loaded request to one operation and returns its result. A Soliciatcao value that
    ''' no Case matches falls out of the Select, so the function returns the Boolean default False
    ''' with Ocorrencia left as "".
    ''' </summary>
    Public Function EfetuaRequisicaoSolicitada() As Boolean
        Try
            ' Cleared first so that text from a previous request is never reported for this one.
            _ocorrencia = ""
            Select Case Requisicao.Soliciatcao
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_SERVICO_ATIVO
                    Return NFeServicoAtivo()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_EMISSAO_CUPOM
                    Return NFCeSatCupomFiscal()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_CANCELAMENTO_CUPOM
                    Return NFCeCancelamentoCupomFiscal()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.NFE_INUTILIZACAO
                    Return NFCeInutilizacaoCupomFiscal()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_ATIVO
                    Return SatAtivo()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CANCELAMENTO_CUPOM
                    Return SatCancelamentoCupomFiscal()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CUPOM_FISCAL
                    Return SatCupomFiscal()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_STATUS_OPERACIONAL
                    Return SatSatatus()
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_VINCULACAO
                    Return SatVinculacao()
                ' Answered locally, without using the fiscal objects, so the caller can check that
                ' this process is responding.
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.GERENCIADOR_ATIVO
                    _ocorrencia = "ATIVO"
                    Return True
                Case GwFiscal.OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_OBTER_CODIGO_VINCULACAO
                    Return SatObtemCodigoVinculacao()
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Validates the numbering range and operator data, then asks fiscal.NFCe to void the series
    ''' range. Success and failure both return the NFCe object's own Ocorrencia text.
    ''' </summary>
    Public Function NFCeInutilizacaoCupomFiscal() As Boolean
        Try
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            ' Only negative values are rejected, so zero passes these three checks. Zero is also
            ' what ObtemDadosRequisicao stores when SERIE, INICIO or FINAL is missing or
            ' non-numeric.
            If Requisicao.Serie < 0 Then
                Throw New Exception("Numero de série inválido!")
            End If
            If Requisicao.Inicio < 0 Then
                Throw New Exception("Numero inicial da nota inválido!")
            End If
            If Requisicao.Final < 0 Then
                Throw New Exception("Numero final da nota inválido!")
            End If
            If Not Requisicao.CodigoOperador > 0 Then
                Throw New Exception("Código do operador inválido!")
            End If
            If Requisicao.NomeOperador = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If
            ' A default reason is supplied when the request has none, so this operation never
            ' passes an empty Motivo.
            If Requisicao.Motivo = "" Then
                Requisicao.Motivo = "INUTILIZAÇÃO DA NOTA FISCAL"
            End If
            ' These properties live on the shared fiscal.NFCe object, so they must be set before
            ' InutilizacaoNumeracao runs. They stay set for whatever NFC-e call comes next.
            fiscal.NFCe.CodigoOperador = Requisicao.CodigoOperador
            fiscal.NFCe.NomeOperador = Requisicao.NomeOperador
            fiscal.NFCe.NumeroPedido = Requisicao.NumeroPedido
            fiscal.NFCe.TipoDocumento = GwFiscal.TipoEmissorSistema.NFCE
            If fiscal.NFCe.InutilizacaoNumeracao(Requisicao.Serie, Requisicao.Inicio, Requisicao.Final, Requisicao.Motivo, GwFiscal.TipoEmissorSistema.NFCE, False) Then
                _ocorrencia = fiscal.NFCe.Ocorrencia
                Return True
            Else
                _ocorrencia = fiscal.NFCe.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels an NFC-e coupon by order number. The return value of CancelamentoCupomFiscal is not
    ''' examined, so this method returns True with "OK" unless that call throws; a failed
    ''' cancellation only reaches the caller as an exception.
    ''' </summary>
    Public Function NFCeCancelamentoCupomFiscal() As Boolean
        Try
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If Not Requisicao.NumeroPedido > 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If
            If Not Requisicao.CodigoOperador > 0 Then
                Throw New Exception("Código do operador inválido!")
            End If
            If Requisicao.NomeOperador = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If
            fiscal.NFCe.CodigoOperador = Requisicao.CodigoOperador
            fiscal.NFCe.NomeOperador = Requisicao.NomeOperador
            fiscal.NFCe.NumeroPedido = Requisicao.NumeroPedido
            fiscal.NFCe.TipoDocumento = GwFiscal.TipoEmissorSistema.NFCE
            ' The store id comes from the first licensed client, Cliente(0), after
            ' ObterDadosLicenca has refreshed the licence data. Motivo is passed as read and may
            ' be empty here, unlike in the numbering void.
            Call fiscal.CancelamentoCupomFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, Requisicao.NumeroPedido, Requisicao.Motivo, Requisicao.CodigoOperador, Requisicao.NomeOperador, "")
            _ocorrencia = "OK"
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues an NFC-e for the requested order. It maps the sale sector to the fiscal module,
    ''' builds a cls_fiscal_parametro from the request, and reports fiscal.Ocorrencia on failure or
    ''' "OK" on success.
    ''' </summary>
    Public Function NFCeSatCupomFiscal() As Boolean
        Try
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If Not Requisicao.NumeroPedido > 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If
            If Not Requisicao.CodigoOperador > 0 Then
                Throw New Exception("Código do operador inválido!")
            End If
            If Requisicao.NomeOperador = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If
            fiscal.NFCe.CodigoOperador = Requisicao.CodigoOperador
            fiscal.NFCe.NomeOperador = Requisicao.NomeOperador
            fiscal.NFCe.NumeroPedido = Requisicao.NumeroPedido
            fiscal.NFCe.TipoDocumento = GwFiscal.TipoEmissorSistema.NFCE
            fiscal.NFCe.MesaCartao = Requisicao.MesaCartao
            ' Only these five sectors are mapped. Any other SetorVenda value leaves
            ' ModuloVendaCupom holding the module set by an earlier call on the shared fiscal.NFCe
            ' object.
            Select Case Requisicao.SetorVenda
                Case SetorVendaEnum.BALCAO
                    fiscal.NFCe.ModuloVendaCupom = GwFiscal.ModuloVenda.BALCAO
                Case SetorVendaEnum.BILHETERIA
                    fiscal.NFCe.ModuloVendaCupom = GwFiscal.ModuloVenda.BILHETERIA
                Case SetorVendaEnum.CARTAO
                    fiscal.NFCe.ModuloVendaCupom = GwFiscal.ModuloVenda.CARTAO
                Case SetorVendaEnum.DELIVERY
                    fiscal.NFCe.ModuloVendaCupom = GwFiscal.ModuloVenda.DELIVERY
                Case SetorVendaEnum.MESA
                    fiscal.NFCe.ModuloVendaCupom = GwFiscal.ModuloVenda.MESA
            End Select
            ' .Modulo is read back from fiscal.NFCe.ModuloVendaCupom, so the sector mapping above
            ' decides the module sent to EmitirCupom. On failure the message comes from
            ' fiscal.Ocorrencia, not from fiscal.NFCe.
            If Not fiscal.EmitirCupom(New GwFiscal.cls_fiscal_parametro() With {.Acrescimo = Requisicao.Acrescimo, .CodigoOperador = Requisicao.CodigoOperador, .Desconto = Requisicao.Desconto, .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja, .MesaCartao = Requisicao.MesaCartao, .Modulo = fiscal.NFCe.ModuloVendaCupom, .ModuloFiscal = GwFiscal.TipoEmissorSistema.NFCE, .NomeOperador = Requisicao.NomeOperador, .NumeroCaixa = Requisicao.NumeroCaixa, .NumeroPedido = Requisicao.NumeroPedido}) Then
                _ocorrencia = fiscal.Ocorrencia
                Return False
            Else
                _ocorrencia = "OK"
                _msgSefazRetorno = "OK"
                Return True
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks the NFC-e service for its status without refreshing the licence or reading any
    ''' Requisicao field. Ocorrencia takes the NFCe text in both outcomes.
    ''' </summary>
    Public Function NFeServicoAtivo() As Boolean
        Try
            If fiscal.NFCe.StatusServico() Then
                _ocorrencia = fiscal.NFCe.Ocorrencia
                Return True
            Else
                _ocorrencia = fiscal.NFCe.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' On success Ocorrencia receives the SAT serial number, not a message. It reads Cliente(0)
    ''' without calling ObterDadosLicenca first, so it relies on licence data that was loaded
    ''' earlier.
    ''' </summary>
    Public Function SatSatatus() As Boolean
        Try
            fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If fiscal.Sat.ConsultaStatusOperacional Then
                _ocorrencia = fiscal.Sat.InformacoesSat.NumeroSerie
                Return True
            Else
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The order number is checked before the licence is loaded, and operator data is not required,
    ''' unlike the NFC-e operations. A successful cancel reports a fixed success text.
    ''' </summary>
    Public Function SatCancelamentoCupomFiscal() As Boolean
        Try
            If Not Requisicao.NumeroPedido > 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            fiscal.Sat.NumeroPedido = Requisicao.NumeroPedido
            If fiscal.Sat.CancelamentoCupomFiscal(Requisicao.NumeroPedido) Then
                _ocorrencia = "CANCELAMENTO CONCLUÍDO COM SUCESSO"
                Return True
            Else
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Issues a SAT coupon for the requested order. After a successful emission it records the
    ''' fiscal data through GravaDadosFiscal, using fields taken from the SAT XML response; a failed
    ''' emission only reports the SAT error.
    ''' </summary>
    Public Function SatCupomFiscal() As Boolean
        Try
            If Not licenca.ObterDadosLicenca() Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If
            If Not Requisicao.NumeroPedido > 0 Then
                Throw New Exception("Numero do pedido inválido!")
            End If
            If Not Requisicao.CodigoOperador > 0 Then
                Throw New Exception("Código do operador inválido!")
            End If
            If Requisicao.NomeOperador = "" Then
                Throw New Exception("Nome do operador inválido!")
            End If
            fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            fiscal.Sat.NumeroPedido = Requisicao.NumeroPedido
            fiscal.Sat.MesaCartao = Requisicao.MesaCartao
            ' As in the NFC-e path, a SetorVenda outside these five cases keeps the module last
            ' stored on the shared fiscal.Sat object.
            Select Case Requisicao.SetorVenda
                Case SetorVendaEnum.BALCAO
                    fiscal.Sat.Modulo = GwFiscal.ModuloVenda.BALCAO
                Case SetorVendaEnum.BILHETERIA
                    fiscal.Sat.Modulo = GwFiscal.ModuloVenda.BILHETERIA
                Case SetorVendaEnum.CARTAO
                    fiscal.Sat.Modulo = GwFiscal.ModuloVenda.CARTAO
                Case SetorVendaEnum.DELIVERY
                    fiscal.Sat.Modulo = GwFiscal.ModuloVenda.DELIVERY
                Case SetorVendaEnum.MESA
                    fiscal.Sat.Modulo = GwFiscal.ModuloVenda.MESA
            End Select
            ' Desconto and Acrescimo are converted to Double for the SAT object. Both are 0 when
            ' the request file held no numeric value for them.
            fiscal.Sat.DescontoCupom = Convert.ToDouble(Requisicao.Desconto)
            fiscal.Sat.AcrescimoCupom = Convert.ToDouble(Requisicao.Acrescimo)
            If fiscal.Sat.EmissaoCupomFiscal() Then
                If IsNothing(vendas) Then vendas = New TorvaBex.Vendas
                ' The table or card number from the request is replaced here by the table number
                ' looked up from the order. That looked-up value is the one passed to
                ' GravaDadosFiscal.
                fiscal.Sat.MesaCartao = vendas.MesaObterNumeroMesaPeloNumeroPedido(Requisicao.NumeroPedido, False)
                ' The store and cash-register numbers come from the licence, not from the
                ' request's NumeroCaixa. The emission date-time, CF-e number, SAT serial, total
                ' and Id come from fiscal.Sat.XmlSat, and the stored link is LinkDownloadServidor
                ' concatenated with nomeArquivoFiscal.
                fiscal.GravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, fiscal.Sat.NumeroPedido, 0, Requisicao.CodigoOperador, Requisicao.NomeOperador, fiscal.Sat.XmlSat.informacao.identificacao.dataHoraEmissao, DateTime.Now.Date, GwFiscal.TipoEmissorSistema.SAT, "", fiscal.Sat.XmlSat.informacao.identificacao.nCFe, fiscal.Sat.XmlSat.informacao.identificacao.nserieSAT, fiscal.Sat.XmlSat.informacao.total.valorCupom, GwFiscal.StatusOperacao.EMITIDO, fiscal.Sat.XmlSat.informacao.Id, fiscal.Sat.LinkDownloadServidor + fiscal.Sat.nomeArquivoFiscal, fiscal.Sat.Modulo, fiscal.Sat.MesaCartao)
                _ocorrencia = "EMITIDO COM SUCESSO"
                Return True
            Else
                ' The SAT error text is prefixed with a fixed description, so the terminal
                ' receives both.
                _ocorrencia = "Ocorreu um erro na geração do cupom fiscal: " & fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Links the SAT to the licensed store. Ocorrencia carries the SAT object's text whether
    ''' linking succeeds or fails.
    ''' </summary>
    Public Function SatVinculacao() As Boolean
        Try
            fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If fiscal.Sat.VincularSat Then
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return True
            Else
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Requests the vinculação code. On success Ocorrencia holds the code itself, which
    ''' GravaRetornoTerminal writes without stripping accents or line breaks.
    ''' </summary>
    Public Function SatObtemCodigoVinculacao() As Boolean
        Try
            Dim idLoja As Long = licenca.Cliente(0).DadosFiscais.IdLoja
            ' With multi-SAT enabled, the configured store id replaces the licence one. For
            ' example, HabilitarMultiSat True with IdlojaMultiSat 7 requests the code for store 7
            ' whatever Cliente(0) holds.
            If configuracao.Caixa.HabilitarMultiSat Then
                idLoja = configuracao.Caixa.IdlojaMultiSat
            End If
            If fiscal.Sat.ObterCodigoVinculacao(idLoja) Then
                _ocorrencia = fiscal.Sat.CodigoVinculacao
                Return True
            Else
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the SAT responds for the licensed store, passing the SAT object's text back
    ''' in both outcomes.
    ''' </summary>
    Public Function SatAtivo() As Boolean
        Try
            fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If fiscal.Sat.SatAtivo Then
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return True
            Else
                _ocorrencia = fiscal.Sat.Ocorrencia
                Return False
            End If
        Catch ex As Exception
            _ocorrencia = ex.Message
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Polls the terminal's request file and returns False when solicitacao is blank, meaning
    ''' nothing is pending. Otherwise it loads every field into Requisicao, blanks the file, and
    ''' returns True; every value is re-read from disk by LeArquivoINI.
    ''' </summary>
    Public Function ObtemDadosRequisicao(numeroTerminal As Integer) As Boolean
        Try
            ' Keeps the raw request text so the error thrown below can show what was rejected.
            Dim dados As String = ""
            dados = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "solicitacao")
            If Not utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "solicitacao") = "" Then
                Try
                    ' The nested Try makes an unrecognised request blank the file before throwing.
                    ' Without that, solicitacao would stay filled and the same bad request would
                    ' be read again on every poll.
                    Me.Requisicao.Soliciatcao = fiscal.Sat.ObterRequisicaoRetornoVariavel(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "solicitacao"))
                Catch ex As Exception
                    LimpaSolicitacoesRealizadas(numeroTerminal)
                    Throw New Exception("Solictação requisitada não homologada! " & dados)
                End Try
                Requisicao.CodigoAtivacao = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "codigoAtivacao")
                ' Each numeric field follows this pattern: if IsNumeric accepts the text, the
                ' string is converted implicitly on assignment, otherwise 0 is stored. For
                ' example, "12" gives 12, while "" or "abc" gives 0.
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "MESACARTAO")) Then
                    Me.Requisicao.MesaCartao = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "MESACARTAO")
                Else
                    Me.Requisicao.MesaCartao = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "SERIE")) Then
                    Me.Requisicao.Serie = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "SERIE")
                Else
                    Me.Requisicao.Serie = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "INICIO")) Then
                    Me.Requisicao.Inicio = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "INICIO")
                Else
                    Me.Requisicao.Inicio = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "FINAL")) Then
                    Me.Requisicao.Final = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "FINAL")
                Else
                    Me.Requisicao.Final = 0
                End If
                ' Motivo and NomeOperador are copied as plain text and may be empty. The operation
                ' methods decide whether an empty value is rejected or replaced.
                Requisicao.Motivo = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "MOTIVO")
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "desconto")) Then
                    Me.Requisicao.Desconto = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "desconto")
                Else
                    Me.Requisicao.Desconto = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "acrescimo")) Then
                    Me.Requisicao.Acrescimo = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "acrescimo")
                Else
                    Me.Requisicao.Acrescimo = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "codigoOperador")) Then
                    Me.Requisicao.CodigoOperador = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "codigoOperador")
                Else
                    Me.Requisicao.CodigoOperador = 0
                End If
                Requisicao.NomeOperador = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "nomeOperador")
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "novoCodigo")) Then
                    Me.Requisicao.NovoCodigo = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "novoCodigo")
                Else
                    Me.Requisicao.NovoCodigo = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroCaixa")) Then
                    Me.Requisicao.NumeroCaixa = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroCaixa")
                Else
                    Me.Requisicao.NumeroCaixa = 0
                End If
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroPedido")) Then
                    Me.Requisicao.NumeroPedido = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "numeroPedido")
                Else
                    Me.Requisicao.NumeroPedido = 0
                End If
                ' Marks Requisicao as loaded. Nothing in this class sets PossuiDados back to
                ' False.
                Me.Requisicao.PossuiDados = True
                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "SESSAO")) Then
                    Me.Requisicao.Sessao = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "SESSAO")
                Else
                    Me.Requisicao.Sessao = 0
                End If

                ' An empty setorVenda skips the mapping and keeps the previous SetorVenda. A
                ' non-empty value outside the five names blanks the request file and throws, so
                ' the bad request is not read again.
                dados = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "setorVenda")
                If Not utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "setorVenda") = "" Then
                    Select Case utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "setorVenda")
                        Case "MESA"
                            Requisicao.SetorVenda = SetorVendaEnum.MESA
                        Case "CARTAO"
                            Requisicao.SetorVenda = SetorVendaEnum.CARTAO
                        Case "BALCAO"
                            Requisicao.SetorVenda = SetorVendaEnum.BALCAO
                        Case "DELIVERY"
                            Requisicao.SetorVenda = SetorVendaEnum.DELIVERY
                        Case "BILHETERIA"
                            Requisicao.SetorVenda = SetorVendaEnum.BILHETERIA
                        Case Else
                            LimpaSolicitacoesRealizadas(numeroTerminal)
                            Throw New Exception("Módulo de venda não homologado! " & dados)
                    End Select
                End If

                If IsNumeric(utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "valorServico")) Then
                    Me.Requisicao.ValorServico = utilitarios.LeArquivoINI("Sat\GwSatReq" & numeroTerminal & ".ini", "Operacao", "valorServico")
                Else
                    Me.Requisicao.ValorServico = 0
                End If
                ' Blanking the file only after every field has been read consumes the request
                ' once. Until a new request is written, the next call returns False.
                LimpaSolicitacoesRealizadas(numeroTerminal)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
