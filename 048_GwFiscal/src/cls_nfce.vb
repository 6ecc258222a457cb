' Builds, signs, transmits and records NFC-e consumer invoices for a point of sale. It can also
' cancel them, void number ranges and query service status with the tax authority web services.
' EmissaoNFCe drives emission: it loads licence and configuration and first tries to cancel any
' earlier document for the same order. It then fills the document section by section from the
' MySQL sales, payment and product tables, signs it, adds the QR code and transmits it; on
' authorization the XML with its protocol is written locally, copied into the store folders
' through cls_fiscal_sat and logged in the fiscal table. CancelamentoNFCe and
' InutilizacaoNumeracao follow the same steps: configure, call the service, check cStat with
' TrataRetorno, then save files and database rows. The instance keeps state for one document at a
' time in fields (the NFe object, tax accumulators, file names, result message), so callers set
' the order properties, call an entry point, then read Ocorrencia and DadosAutorizacao.
Imports MireVel.Configuracao
Imports GwLicenca.Gw
Imports CytaRio
Imports GwEnum
Imports GwCadastro
Imports NFe.Classes.Informacoes
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Destinatario
Imports NFe.Classes.Informacoes.Detalhe
Imports NFe.Classes.Informacoes.Detalhe.Tributacao
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual
Imports NFe.Classes.Informacoes.Detalhe.Tributacao.Federal
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports NFe.Classes.Informacoes.Pagamento
Imports NFe.Utils
Imports Newtonsoft.Json
Imports NFe.Classes.Informacoes.Emitente
Imports NFe.Servicos
Imports NFe.Servicos.Retorno
Imports System.Security.Cryptography.X509Certificates
Imports System.Math
Imports System.Text.RegularExpressions

''' <summary>
''' Callers set the order context through the public properties (mode, order or table/card number,
''' operator, document type) before calling EmissaoNFCe, CancelamentoNFCe or InutilizacaoNumeracao.
''' Most helpers read those fields directly instead of taking parameters.
''' </summary>
Public Class cls_nfce
    ''' <summary>
    ''' Created with the instance, unlike the collaborators below. It supplies MySQL access, the
    ''' server path prefix and NomeArquivoFiscal, which the file-saving steps set and the database
    ''' writes read right after.
    ''' </summary>
    Public utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' The document being built. InstanciaClasseNfce creates it, EmissaoNFCe fills it, and
    ''' TransmissaoDocumentoFiscal sets it to Nothing after a successful authorization. Anything
    ''' that reads it (totals, QR code, XML writing, fiscal log) must run before that point.
    ''' </summary>
    Public nfce As NFe.Classes.NFe
    ''' <summary>
    ''' These collaborators start as Nothing and are created by Inicializar. Every method that uses
    ''' them either calls Inicializar itself or is only reached from one that did.
    ''' </summary>
    Dim licenca As Licenca
    Dim configuracaoDll As MireVel.Configuracao.Funcoes
    Dim cadastro As Operacoes
    Dim sat As cls_fiscal_sat
    Dim funcoesLocais As cls_funcoes_locais

    ''' <summary>
    ''' Rebuilt from scratch on every ObterConfiguracao call. Each ServicosNFe instance and the
    ''' signing step read it, so ObterConfiguracao must run before any service call or signature.
    ''' </summary>
    Dim ConfigServicoNFCe As ConfiguracaoServico
    ''' <summary>
    ''' Both the normal and the contingency item detail are set to two lines here, and
    ''' ObterConfiguracao assigns the same two values again on each call.
    ''' </summary>
    Dim ConfigDanfeNFCe As New NFe.Danfe.Base.NFCe.ConfiguracaoDanfeNfce(NFe.Danfe.Base.NfceDetalheVendaNormal.DuasLinhas, NFe.Danfe.Base.NfceDetalheVendaContigencia.DuasLinhas, Nothing, False, 4.5, 4.5)

    ''' <summary>
    ''' Backing fields for the order-context properties. They keep their values between calls, so a
    ''' second operation on the same instance reuses whatever the previous caller set unless it is
    ''' overwritten.
    ''' </summary>
    Dim _numeroPedido As Integer
    Dim _moduloVendaCupom As ModuloVenda
    Dim _tipoDocumento As TipoEmissorSistema
    Dim _ocorrencia As String
    Dim _codigoOperador As Integer
    Dim _nomeOperador As String
    Dim _dataBaseSistema As DateTime
    Dim _motivoCancelamento As String

    ''' <summary>
    ''' Per-item scratch values. ObterVBCDocumento, ObterValorPis and ObterValorCofins reset and
    ''' refill them for one item, and ObterTotalizadorCupomFiscal adds them into the totals right
    ''' after each call. Icms00Calculo and Icms20Calculo also add to vICMS while items are built,
    ''' but the reset in ObterVBCDocumento replaces that before any total is summed.
    ''' </summary>
    Dim vICMS As Decimal = 0
    Dim vBC As Decimal = 0
    Dim vPis As Decimal = 0
    Dim vCofins As Decimal = 0
    ''' <summary>
    ''' ICMS value of the item being built. ImpostoNFCe zeroes it before calling IcmsEstadual, and
    ''' only the 00, 20 and 90 builders set it, so every other ICMS group leaves it at zero.
    ''' </summary>
    Dim _icmsDebito As Decimal = 0
    ''' <summary>
    ''' Full local path of the XML that cls_fiscal_sat copies next. AdicionaProtocoloDocumentoFiscal
    ''' sets it for an emission, and the cancellation and voiding savers set it to the file the
    ''' service layer saved.
    ''' </summary>
    Dim nomeArquivoLocal As String = ""

    Dim _mesaCartao As Integer
    ''' <summary>
    ''' Last successful authorization return. It is set only after the XML, the folder copies and
    ''' the fiscal log row have all been written.
    ''' </summary>
    Dim _dadosAutorizacao As RetornoNFeAutorizacao
    ''' <summary>
    ''' Download path of the last voiding XML. Only GravaRetornoInutilizacao writes it.
    ''' </summary>
    Dim _caminhoArquivoServidor As String

    ''' <summary>
    ''' Only read as the date argument of the optional fiscal log row written by
    ''' InutilizacaoNumeracao.
    ''' </summary>
    Dim _dataHoraAbertura As DateTime

    ''' <summary>
    ''' Creates each collaborator only if it is still Nothing, so repeated calls cost little and
    ''' every entry point starts with it. The objects, and any state they hold, live as long as this
    ''' instance.
    ''' </summary>
    Sub Inicializar()
        Try
            If IsNothing(licenca) Then : licenca = New Licenca : End If
            If IsNothing(configuracaoDll) Then : configuracaoDll = New MireVel.Configuracao.Funcoes : End If
            If IsNothing(cadastro) Then : cadastro = New Operacoes : End If
            If IsNothing(sat) Then : sat = New cls_fiscal_sat : End If
            If IsNothing(funcoesLocais) Then : funcoesLocais = New cls_funcoes_locais : End If
            ' ConfigDanfeNFCe already has a value from its field initializer, so this only
            ' rebuilds it after a caller has set it to Nothing.
            If IsNothing(ConfigDanfeNFCe) Then
                ConfigDanfeNFCe = New NFe.Danfe.Base.NFCe.ConfiguracaoDanfeNfce(NFe.Danfe.Base.NfceDetalheVendaNormal.DuasLinhas, NFe.Danfe.Base.NfceDetalheVendaContigencia.DuasLinhas, Nothing, False, 4.5, 4.5)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Passed as the date argument of the fiscal log row that InutilizacaoNumeracao writes when
    ''' gravarFiscal is True.
    ''' </summary>
    Public Property DataHoraAbertura As DateTime
        Get
            Return _dataHoraAbertura
        End Get
        Set(value As DateTime)
            _dataHoraAbertura = value
        End Set
    End Property
    ''' <summary>
    ''' Filled by GravaRetornoInutilizacao with the download path of the voiding XML. Emission and
    ''' cancellation do not change it.
    ''' </summary>
    Public Property CaminhoArquivoServidor As String
        Get
            Return _caminhoArquivoServidor
        End Get
        Set(value As String)
            _caminhoArquivoServidor = value
        End Set
    End Property


    ''' <summary>
    ''' Holds the full authorization return after a successful EmissaoNFCe, for callers that need
    ''' the protocol or receipt time. A failed emission leaves the previous value in place.
    ''' </summary>
    Public Property DadosAutorizacao As RetornoNFeAutorizacao
        Get
            Return _dadosAutorizacao
        End Get
        Set(value As RetornoNFeAutorizacao)
            _dadosAutorizacao = value
        End Set
    End Property

    ''' <summary>
    ''' Table or card number. For MESA and CARTAO it selects the sales, totals and payment rows
    ''' through MesaMontaSqlMesaCartao and is recorded in the fiscal log. ObtemFormaPagamento
    ''' rejects zero or negative values in those modes.
    ''' </summary>
    Public Property MesaCartao As Integer
        Get
            Return _mesaCartao
        End Get
        Set(value As Integer)
            _mesaCartao = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the cancellation reason in gw_fiscal. The justification sent to the service is
    ''' always the fixed text "CANCELAMENTO VENDA". When this is empty at the first successful
    ''' cancellation, it is set to that same text and keeps it for later calls.
    ''' </summary>
    Public Property MotivoCancelamento As String
        Get
            Return _motivoCancelamento
        End Get
        Set(value As String)
            _motivoCancelamento = value
        End Set
    End Property
    Public Property DataBaseSistema As DateTime
        Get
            Return _dataBaseSistema
        End Get
        Set(value As DateTime)
            _dataBaseSistema = value
        End Set
    End Property

    ''' <summary>
    ''' Written into the voiding and cancellation rows after TextoSql escaping, and passed to the
    ''' fiscal log.
    ''' </summary>
    Public Property NomeOperador As String
        Get
            Return _nomeOperador
        End Get
        Set(value As String)
            _nomeOperador = value
        End Set
    End Property

    ''' <summary>
    ''' Recorded as the operator code in the fiscal log, the voiding row and the cancellation
    ''' update.
    ''' </summary>
    Public Property CodigoOperador As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property

    ''' <summary>
    ''' Result message. It is "OK" on success; otherwise it holds the service xMotivo or the per-row
    ''' errors accumulated by CancelamentoNFCe. StatusServico sets it to the upper-cased service
    ''' message, and an emission without any message ends as "ERROR".
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' NFCE or NFE selects the model in ide, and dhSaiEnt is filled only for NFE. Its text filters
    ''' the BALCAO/DELIVERY cancellation query by emissor. GravaDadosDocumento picks the environment
    ''' only for NFCE.
    ''' </summary>
    Public Property TipoDocumento As TipoEmissorSistema
        Get
            Return _tipoDocumento
        End Get
        Set(value As TipoEmissorSistema)
            _tipoDocumento = value
        End Set
    End Property

    ''' <summary>
    ''' Selects how sales are found: by NumeroPedido for BALCAO and DELIVERY, and through
    ''' MesaMontaSqlMesaCartao with MesaCartao for MESA and CARTAO. Any other value leaves the
    ''' sales, payment and product tables empty, so those lookups end in their "no data" exceptions.
    ''' </summary>
    Public Property ModuloVendaCupom As ModuloVenda
        Get
            Return _moduloVendaCupom
        End Get
        Set(value As ModuloVenda)
            _moduloVendaCupom = value
        End Set
    End Property

    ''' <summary>
    ''' Order number for BALCAO and DELIVERY. Emission, payment lookup and cancellation require it
    ''' to be greater than zero in those modes.
    ''' </summary>
    Public Property NumeroPedido As Integer
        Get
            Return _numeroPedido
        End Get
        Set(value As Integer)
            _numeroPedido = value
        End Set
    End Property
    ''' <summary>
    ''' Loads licence and stored configuration, then builds a new ConfiguracaoServico for NFC-e. It
    ''' sets the certificate file and password, state code, XML and schema folders, environment, TLS
    ''' 1.2 and the value 400 for every service version. Any missing piece throws; the catch
    ''' rethrows only the message text.
    ''' </summary>
    Sub ObterConfiguracao()
        Try
            Inicializar()
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If
            If configuracaoDll.ObterConfiguracao(0) = False Then : Throw New Exception("Não foi possível obter os dados de configuração!") : End If

            ' Fills CaminhoCompletoServidorWamp, the prefix used below to download a certificate
            ' file that is not yet present locally.
            utilitarios.ObterConfigServidor()

            Dim ArrayDados As String()

            ConfigServicoNFCe = New ConfiguracaoServico()
            ' Because CertificadoTipo is assigned Arquivo here, the test that follows takes the
            ' file-based branch. The certificate is then loaded from a local file with a password.
            configuracaoDll.Geral.CertificadoTipo = MireVel.TipoCertificadoEnum.Arquivo
            ConfigServicoNFCe.Certificado.TipoCertificado = 1

            If configuracaoDll.Geral.CertificadoTipo = MireVel.TipoCertificadoEnum.Arquivo Then

                ' The per-terminal certificate is used only when the multi-certificate option is
                ' on and its path is filled; otherwise the general certificate applies. The path
                ' is split on "Certificados/" and the second piece names the local file:
                ' "x/Certificados/loja.pfx" gives "loja.pfx" under StartupPath\Certificado. A path
                ' without that marker throws.
                If configuracaoDll.Caixa.NfceHabilitaMult = True And (Not String.IsNullOrEmpty(configuracaoDll.Caixa.NFCeCertificadoMult)) Then
                    ConfigServicoNFCe.Certificado.Senha = configuracaoDll.Caixa.NFCeSenhaCertificadoMult
                    If Not String.IsNullOrEmpty(configuracaoDll.Caixa.NFCeCertificadoMult) Then
                        ArrayDados = Split(configuracaoDll.Caixa.NFCeCertificadoMult, "Certificados/", -1)
                        If ArrayDados.Length <= 1 Then : Throw New Exception("Não foi possível selecionar o certificado!") : End If
                        ArrayDados(1) = Replace(ArrayDados(1), "Certificados/", "")
                        ' The file is downloaded only when no local copy with that name exists. A
                        ' certificate replaced on the server under the same name is therefore not
                        ' fetched again while the old local file remains.
                        If IO.File.Exists(Application.StartupPath & "\Certificado\" & ArrayDados(1)) = False Then
                            If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & configuracaoDll.Caixa.NFCeCertificadoMult, Application.StartupPath & "\Certificado\" & ArrayDados(1)) = False Then
                                Throw New Exception("Erro ao realizar o download do certificado!")
                            End If
                        End If
                        ConfigServicoNFCe.Certificado.Arquivo = Application.StartupPath & "\Certificado\" & ArrayDados(1)
                    End If
                Else
                    ConfigServicoNFCe.Certificado.Senha = configuracaoDll.Geral.CertificadoSenha
                    ' The general path is split on "=" and only the second piece is kept, without
                    ' "Certificados/": "a=Certificados/loja.pfx" gives "loja.pfx". When the
                    ' configured path is empty, no certificate file is set at all.
                    If Not String.IsNullOrEmpty(configuracaoDll.Geral.CertificadoCaminho) Then
                        ArrayDados = Split(configuracaoDll.Geral.CertificadoCaminho, "=", -1)
                        If ArrayDados.Length <= 1 Then : Throw New Exception("Não foi possível selecionar o certificado!") : End If
                        ArrayDados(1) = Replace(ArrayDados(1), "Certificados/", "")
                        If IO.File.Exists(Application.StartupPath & "\Certificado\" & ArrayDados(1)) = False Then
                            If utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp & configuracaoDll.Geral.CertificadoCaminho, Application.StartupPath & "\Certificado\" & ArrayDados(1)) = False Then
                                Throw New Exception("Erro ao realizar o download do certificado!")
                            End If
                        End If
                        ConfigServicoNFCe.Certificado.Arquivo = Application.StartupPath & "\Certificado\" & ArrayDados(1)
                    End If
                End If

            Else
                If configuracaoDll.Geral.CertificadoSerial = "" Then
                    Throw New Exception("Certificado não foi configurado,operação cancelada!")
                End If
                ConfigServicoNFCe.Certificado.Serial = configuracaoDll.Geral.CertificadoSerial
            End If

            ConfigServicoNFCe.Certificado.ManterDadosEmCache = False
            ConfigServicoNFCe.ModeloDocumento = DFe.Classes.Flags.ModeloDocumento.NFCe
            ConfigServicoNFCe.TimeOut = 9000

            ' The state must be a two-letter abbreviation. It is converted to the numeric state
            ' code stored in cUF; any other length stops configuration with the offending value in
            ' the message.
            If Not Len(licenca.Cliente(0).Endereco.Estado) = 2 Then
                Throw New Exception("Estado não informado ou fora do padrão: " & licenca.Cliente(0).Endereco.Estado)
            End If

            ConfigServicoNFCe.cUF = utilitarios.ObterCodigoEstado2Digitos(licenca.Cliente(0).Endereco.Estado)
            ' With SalvarXmlServicos True, the service layer writes its XML into
            ' DiretorioSalvarXml. GravaRetornoCancelamento and GravaRetornoInutilizacao build
            ' their local paths in this same folder and expect those files to be there.
            ConfigServicoNFCe.DiretorioSalvarXml = Application.StartupPath & "\Sat\NFeNFCe"
            ConfigServicoNFCe.DiretorioSchemas = Application.StartupPath & "\Sat\NFeNFCe\Schemas"
            ConfigServicoNFCe.SalvarXmlServicos = True

            ' The same NfceHomologacao flag also drives ide.tpAmb, the test recipient, the emitter
            ' name and the first item description. That keeps every part of the document on one
            ' environment.
            If configuracaoDll.Geral.NfceHomologacao Then : ConfigServicoNFCe.tpAmb = DFe.Classes.Flags.TipoAmbiente.Homologacao : Else : ConfigServicoNFCe.tpAmb = DFe.Classes.Flags.TipoAmbiente.Producao : End If

            ConfigServicoNFCe.tpEmis = 1
            ConfigServicoNFCe.ProtocoloDeSeguranca = Net.SecurityProtocolType.Tls12

            ConfigDanfeNFCe.DetalheVendaContigencia = NFe.Danfe.Base.NfceDetalheVendaContigencia.DuasLinhas
            ConfigDanfeNFCe.DetalheVendaNormal = NFe.Danfe.Base.NfceDetalheVendaNormal.DuasLinhas

            ' EmissaoNFCe copies VersaoNFeAutorizacao into infNFe.versao, and
            ' ObtemInformacoesDestinatario passes it to the dest constructor. Changing it here
            ' changes the document layout as well.
            ConfigServicoNFCe.VersaoNfceAministracaoCSC = 400
            ConfigServicoNFCe.VersaoNFeAutorizacao = 400
            ConfigServicoNFCe.VersaoNfeConsultaCadastro = 400
            ConfigServicoNFCe.VersaoNfeConsultaDest = 400
            ConfigServicoNFCe.VersaoNfeConsultaProtocolo = 400
            ConfigServicoNFCe.VersaoNFeDistribuicaoDFe = 400
            ConfigServicoNFCe.VersaoNfeDownloadNF = 400
            ConfigServicoNFCe.VersaoNfeInutilizacao = 400
            ConfigServicoNFCe.VersaoNfeRecepcao = 400
            ConfigServicoNFCe.VersaoNFeRetAutorizacao = 400
            ConfigServicoNFCe.VersaoNfeRetRecepcao = 400
            ConfigServicoNFCe.VersaoNfeStatusServico = 400
            ConfigServicoNFCe.VersaoRecepcaoEventoCceCancelamento = 400
            ConfigServicoNFCe.VersaoRecepcaoEventoEpec = 400
            ConfigServicoNFCe.VersaoRecepcaoEventoManifestacaoDestinatario = 400

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the authorized document into the fiscal log through FiscalGravaDadosFiscal. Receipt
    ''' time, protocol, digest and reason come from the protocol return; series, number, total and
    ''' Id come from nfce. It must run while nfce is still set and after
    ''' GravaArquivoDiretoriosPadroes, which sets NomeArquivoFiscal for the stored download link.
    ''' </summary>
    Sub GravaDadosDocumento(retorno As RetornoNFeAutorizacao)
        Try
            Inicializar()
            Dim idLancamento As Integer = 0
            Dim dt As New DataTable
            Dim hambienteTrabalho As HambienteTrabalhoEnum
            Dim modoVenda As ModuloVendaEnum

            ' Only NFCE sets the environment; any other document type leaves hambienteTrabalho at
            ' its default value.
            Select Case _tipoDocumento
                Case TipoEmissorSistema.NFCE
                    If configuracaoDll.Geral.NfceHomologacao Then : hambienteTrabalho = HambienteTrabalhoEnum.Homologacao : Else : hambienteTrabalho = HambienteTrabalhoEnum.Producao : End If
            End Select

            ' Modes outside these four, such as BILHETERIA, leave modoVenda at its default value
            ' in the log row.
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO : modoVenda = ModuloVendaEnum.Balcao
                Case ModuloVenda.MESA : modoVenda = ModuloVendaEnum.Mesa
                Case ModuloVenda.CARTAO : modoVenda = ModuloVendaEnum.Cartao
                Case ModuloVenda.DELIVERY : modoVenda = ModuloVendaEnum.Delivery
            End Select

            ' The receipt timestamp is passed twice: once as date-time and once cut to its date.
            ' The document total vNF is converted to Double for this call.
            utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).DadosFiscais.RazaoSocial,
                                                          licenca.Cliente(0).DadosFiscais.NumeroCaixa, _numeroPedido, 0, _codigoOperador, _nomeOperador,
                                                          retorno.Retorno.protNFe.infProt.dhRecbto, retorno.Retorno.protNFe.infProt.dhRecbto.Date, EmissorFiscalEnum.Sat,
                                                          nfce.infNFe.ide.serie, nfce.infNFe.ide.nNF, "", Convert.ToDouble(nfce.infNFe.total.ICMSTot.vNF),
                                                          StatusOperacaoEnum.Autorizado, nfce.infNFe.Id, sat.LinkDownloadServidor & utilitarios.NomeArquivoFiscal, retorno.Retorno.protNFe.infProt.nProt,
                                                          retorno.Retorno.protNFe.infProt.digVal, hambienteTrabalho, retorno.Retorno.protNFe.infProt.xMotivo, modoVenda, _mesaCartao, 0, "", "")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the cancellation event XML that the service layer saved under \Sat\NFeNFCe and has
    ''' cls_fiscal_sat copy it into the local and server folders for cancelled documents, dated by
    ''' the event time. It leaves NomeArquivoFiscal set, and CancelamentoNFCe reads it right after
    ''' to store the server link.
    ''' </summary>
    Sub GravaRetornoCancelamento(idLancamento As Integer, retorno As RetornoRecepcaoEvento)
        Try
            Inicializar()
            If IsNothing(sat) Then : sat = New cls_fiscal_sat : End If
            ' The name is the event Id without "ID" plus "-procEventoNFe.xml", so Id "IDabc" gives
            ' "abc-procEventoNFe.xml". It has to match the name the service layer used when saving
            ' the event.
            utilitarios.NomeArquivoFiscal = Replace(retorno.ProcEventosNFe(0).evento.infEvento.Id, "ID", "") & "" & "-procEventoNFe.xml"
            nomeArquivoLocal = Application.StartupPath & "\Sat\NFeNFCe\" & utilitarios.NomeArquivoFiscal
            sat.ConteudoXmlCupomFiscal = nomeArquivoLocal
            sat.nomeArquivoFiscal = utilitarios.NomeArquivoFiscal
            sat.CriaDiretorioSATLocal(retorno.ProcEventosNFe(0).evento.infEvento.dhEvento.DateTime, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, StatusOperacao.Cancelado)
            ' The server path is fetched only when it is still empty; ObterConfiguracao normally
            ' has filled it already.
            If utilitarios.CaminhoCompletoServidorWamp = "" Then : utilitarios.ObterConfigServidor() : End If
            sat.CriaDiretorioServidorSAT(utilitarios.CaminhoCompletoServidorWamp, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, retorno.ProcEventosNFe(0).evento.infEvento.dhEvento.DateTime, StatusOperacao.Cancelado)
            sat.SalvaArquivosNosDiretorios(StatusOperacao.Cancelado, TipoEmissorSistema.NFCE)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for a number voiding: it rebuilds the name of the saved voiding XML, copies it
    ''' into the cancelled-document folders dated by the receipt time and derives the download path
    ''' kept in CaminhoArquivoServidor.
    ''' </summary>
    Sub GravaRetornoInutilizacao(retorno As RetornoNfeInutilizacao)
        Try
            Inicializar()
            ' The name joins state code, year, CNPJ and model with the series padded to 3 digits
            ' and both range ends padded to 9. Series 1 with range 5 to 7 therefore ends in
            ' "001000000005000000007-inu.xml". A missing series or range value throws at .Value.
            utilitarios.NomeArquivoFiscal = retorno.Retorno.infInut.cUF & retorno.Retorno.infInut.ano & retorno.Retorno.infInut.CNPJ & retorno.Retorno.infInut.mod & CLng(retorno.Retorno.infInut.serie.Value).ToString("000") & CLng(retorno.Retorno.infInut.nNFIni.Value).ToString("000000000") & CLng(retorno.Retorno.infInut.nNFFin.Value).ToString("000000000") & "-inu.xml"
            nomeArquivoLocal = Application.StartupPath & "\Sat\NFeNFCe\" & utilitarios.NomeArquivoFiscal
            sat.ConteudoXmlCupomFiscal = nomeArquivoLocal
            sat.nomeArquivoFiscal = utilitarios.NomeArquivoFiscal
            sat.CriaDiretorioSATLocal(retorno.Retorno.infInut.dhRecbto, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, StatusOperacao.Cancelado)
            If utilitarios.CaminhoCompletoServidorWamp = "" Then : utilitarios.ObterConfigServidor() : End If
            sat.CriaDiretorioServidorSAT(utilitarios.CaminhoCompletoServidorWamp, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, retorno.Retorno.infInut.dhRecbto, StatusOperacao.Cancelado)
            sat.SalvaArquivosNosDiretorios(StatusOperacao.Cancelado, TipoEmissorSistema.NFCE)
            ' The lazy pattern ".*?=" matches from the start up to the first "=", and the match is
            ' replaced by the API download prefix. "base=dir/x-inu.xml" thus keeps only
            ' "dir/x-inu.xml" after the prefix. Every later segment ending in "=" is replaced the
            ' same way, and a path with no "=" is left unchanged.
            _caminhoArquivoServidor = Regex.Replace(sat.DiretorioServidorBase & utilitarios.NomeArquivoFiscal, ".*?=", "/GwApiPdv/api/util/download/?arquivo=")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Voids a range of numbers for a series with the service, then saves the XML, inserts a
    ''' gw_nfce_inutilizacao row and, if asked, writes a fiscal log row. A rejected request returns
    ''' False with xMotivo in Ocorrencia; success returns True with "OK"; every other failure throws
    ''' with its message.
    ''' </summary>
    Function InutilizacaoNumeracao(serieNota As Integer, numeroInicial As Integer, numeroFinal As Integer, motivoInutilizacao As String, tipoDocumentoEmissor As TipoEmissorSistema, Optional gravarFiscal As Boolean = False) As Boolean
        Try
            Inicializar()
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If
            ObterConfiguracao()
            Dim tipoDocumento As DFe.Classes.Flags.ModeloDocumento
            _ocorrencia = ""
            Dim dt As New DataTable
            Dim servico = New ServicosNFe(ConfigServicoNFCe)
            ' A type other than NFCE or NFE leaves tipoDocumento at its default value, and that
            ' value is sent to the service.
            Select Case tipoDocumentoEmissor
                Case TipoEmissorSistema.NFCE : tipoDocumento = DFe.Classes.Flags.ModeloDocumento.NFCe
                Case TipoEmissorSistema.NFE : tipoDocumento = DFe.Classes.Flags.ModeloDocumento.NFe
            End Select
            ' The year argument is the last two digits of the current clock year, and the CNPJ
            ' comes from the licence.
            Dim Retorno As RetornoNfeInutilizacao = servico.NfeInutilizacao(licenca.Cliente(0).DadosFiscais.Cnpj,
                     Date.Now.ToString("yy"), tipoDocumento, serieNota, numeroInicial, numeroFinal, motivoInutilizacao)

            ' Only infInut.cStat decides success; TrataRetorno accepts 102 for a homologated
            ' voiding.
            If TrataRetorno(Retorno.Retorno.infInut.cStat) = False Then
                _ocorrencia = Retorno.Retorno.infInut.xMotivo
                Return False
            End If

            ' This must precede the insert because it sets NomeArquivoFiscal, which the row stores
            ' both as the file name and inside the download link.
            GravaRetornoInutilizacao(Retorno)
            ' Text values from the return and the operator name go through TextoSql, and numbers
            ' are concatenated directly. numero_sessao is fixed at 0, and dhRecbto is stored
            ' twice: formatted for MySQL in datahora and as plain text in dhRecbto.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfce_inutilizacao (idloja,numero_caixa,codigo_operador,nome_operador,datahora,serie_nota,numero_sessao,numero_protocolo,tpAmb,verAplic,cStat,xMotivo,cUF,ano,CNPJ,nNFIni,nNFFin,dhRecbto,nome_arquivo,caminho_arquivo)" _
                                                                      & " values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & _codigoOperador & "','" & TextoSql(_nomeOperador) & "','" & utilitarios.FormataDataHoraMysql(Retorno.Retorno.infInut.dhRecbto) & "','" & serieNota & "','" & 0 & "','" & TextoSql(Retorno.Retorno.infInut.nProt) _
                                                                      & "','" & Retorno.Retorno.infInut.tpAmb & "','" & TextoSql(Retorno.Retorno.infInut.verAplic) _
                                                                      & "','" & Retorno.Retorno.infInut.cStat & "','" & TextoSql(Retorno.Retorno.infInut.xMotivo) & "','" & Retorno.Retorno.infInut.cUF & "','" & Retorno.Retorno.infInut.ano & "','" & TextoSql(Retorno.Retorno.infInut.CNPJ) _
                                                                      & "','" & Retorno.Retorno.infInut.nNFIni & "','" & Retorno.Retorno.infInut.nNFFin & "','" & Retorno.Retorno.infInut.dhRecbto & "','" & TextoSql(utilitarios.NomeArquivoFiscal) & "','" & TextoSql(sat.LinkDownloadServidor & utilitarios.NomeArquivoFiscal) _
                                                                      & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            _ocorrencia = "OK"

            ' The optional log row uses status Cancelado, zeros for cash register, order and
            ' number, the file name where an Id would go, DataHoraAbertura as its date and Balcao
            ' as the mode.
            If gravarFiscal Then
                utilitarios.FiscalGravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.Fantasia, licenca.Cliente(0).DadosFiscais.RazaoSocial,
                                                          0, 0, 0, _codigoOperador, _nomeOperador,
                                                          Retorno.Retorno.infInut.dhRecbto, _dataHoraAbertura, EmissorFiscalEnum.Sat,
                                                          serieNota, 0, 0, 0,
                                                            StatusOperacaoEnum.Cancelado, utilitarios.NomeArquivoFiscal, sat.LinkDownloadServidor & utilitarios.NomeArquivoFiscal, Retorno.Retorno.infInut.nProt,
                                                          "", Retorno.Retorno.infInut.tpAmb, Retorno.Retorno.infInut.xMotivo, ModuloVendaEnum.Balcao, 0, 0, "", "")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cancels every emitted document found for the current order context and marks each cancelled
    ''' row in gw_fiscal. It returns True whenever it does not throw, even if some rows failed.
    ''' Callers must check Ocorrencia, which is "OK" only when no row produced an error.
    ''' </summary>
    Function CancelamentoNFCe(numeroPedidosAgrupados As String) As Boolean
        Try
            Inicializar()
            ' BALCAO and DELIVERY require NumeroPedido above zero and ignore the argument. MESA
            ' and CARTAO require the argument, a comma-separated list of order numbers.
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    If _numeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido inválido!")
                    End If
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                    If numeroPedidosAgrupados = "" Then : Throw New Exception("Numero pedido inválido!") : End If
            End Select
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If
            ObterConfiguracao()
            _ocorrencia = ""
            Dim dt As New DataTable
            Dim servico = New ServicosNFe(ConfigServicoNFCe)

            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    ' For BALCAO and DELIVERY this takes rows of the order that are not deleted
                    ' and were issued by the current TipoDocumento, oldest first, whatever their
                    ' status.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' and emissor='" & _tipoDocumento.ToString & "' order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case ModuloVenda.MESA, ModuloVenda.CARTAO
                    Dim pedidos As String() = Split(numeroPedidosAgrupados, ",")
                    Dim sqlCriterio As String = ""
                    If pedidos.Length <= 0 Then
                        Throw New Exception("Numero do pedido inválido!")
                    End If
                    ' Builds one OR term per order: "12,15" yields "excluido=0 and ...
                    ' numero_pedido='12' AND status='EMITIDO' or (excluido=0 and ... '15' ...)".
                    ' AND binds tighter than OR, so the unbracketed first term groups like the
                    ' others. Spaces are kept, so "12, 15" searches for ' 15'.
                    For posicao As Integer = 0 To pedidos.Length - 1

                        If sqlCriterio = "" Then
                            sqlCriterio = "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & TextoSql(pedidos(posicao)) & "' AND status='EMITIDO'" & ""
                        Else
                            sqlCriterio &= " or " & "(excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & TextoSql(pedidos(posicao)) & "' AND status='EMITIDO')"
                        End If
                    Next

                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_fiscal where " & sqlCriterio, CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select
            ' When nothing matches this throws. The pre-cancellation in EmissaoNFCe for a new
            ' order therefore ends in its empty catch.
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Nenhum documento selecionado para exclusão!")
            End If
            Dim Retorno As RetornoRecepcaoEvento
            For I As Integer = 0 To dt.Rows.Count - 1
                If dt.Rows(I)("numero_protocolo") <> "" Then

                    ' Each row gets a fresh number from GeraNumeroSessaoSat as the first argument
                    ' and sequence 1. The protocol comes from the row, and the key drops the first
                    ' three characters of chave_nfe_nfce. The fixed justification "CANCELAMENTO
                    ' VENDA" and the licence CNPJ complete the request.
                    Retorno = servico.RecepcaoEventoCancelamento(sat.GeraNumeroSessaoSat(), 1, dt.Rows(I)("numero_protocolo"),
                                                                dt.Rows(I)("chave_nfe_nfce").Substring(3), "CANCELAMENTO VENDA", licenca.Cliente(0).DadosFiscais.Cnpj)
                    ' Both the batch status and the status of the first event must pass
                    ' TrataRetorno (128 and 135 or 136) before the row is treated as cancelled.
                    If TrataRetorno(Retorno.Retorno.cStat) Then
                        If TrataRetorno(Retorno.Retorno.retEvento(0).infEvento.cStat) Then
                            If _motivoCancelamento = "" Then : _motivoCancelamento = "CANCELAMENTO VENDA" : End If

                            ' Runs before the update because it sets NomeArquivoFiscal, which goes
                            ' into cancelamento_caminho_servidor.
                            GravaRetornoCancelamento(dt.Rows(I)("id"), Retorno)
                            ' Sets status CANCELADO and excluido=1, so later lookups that filter
                            ' excluido=0 skip the row. numero_protocolo and motivo are overwritten
                            ' with the protocol and reason from the cancellation event.
                            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set status='CANCELADO',cancelamento_codigo_operador='" & _codigoOperador & "',cancelamento_nome_operador='" & TextoSql(_nomeOperador) & "',cancelamento_datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',cancelamento_data='" & utilitarios.ObterDataAtualPadraoMysql() & "',cancelamento_motivo='" & TextoSql(_motivoCancelamento) & "',excluido=1,cancelamento_chCanc='" & TextoSql(Retorno.ProcEventosNFe(0).evento.infEvento.Id) & "',numero_protocolo='" & TextoSql(Retorno.ProcEventosNFe(0).evento.infEvento.detEvento.nProt) & "',motivo='" & TextoSql(Retorno.ProcEventosNFe(0).retEvento.infEvento.xMotivo) & "',cancelamento_caminho_servidor='" & TextoSql(sat.LinkDownloadServidor & utilitarios.NomeArquivoFiscal) & "' where id='" & TextoSql(dt.Rows(I)("id").ToString()) & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        Else
                            ' Event-level rejections are appended one per line, so several failed
                            ' rows end up as a multi-line message.
                            _ocorrencia += "Erro ao tentar cancelar o documento fiscal ID: " & dt.Rows(I)("id") & " Nº Pedido: " & _numeroPedido & " Mensagem retorno: " & Retorno.Retorno.retEvento(0).infEvento.xMotivo & vbNewLine
                        End If

                    Else
                        ' A batch-level rejection appends xMotivo without a line break.
                        _ocorrencia += Retorno.Retorno.xMotivo
                    End If
                Else
                    _ocorrencia += "Nº do protocolo não preenchido na tabela ID: " & dt.Rows(I)("id") & " Nº Pedido: " & _numeroPedido & vbNewLine
                End If
            Next

            If _ocorrencia = "" Then : _ocorrencia = "OK" : End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the whole emission in a fixed order: fresh document object, licence and configuration,
    ''' pre-cancellation, content sections, signature, QR code, transmission. Success returns True
    ''' with "OK"; a rejection returns False with the service reason, or "ERROR" when none was set.
    ''' </summary>
    Function EmissaoNFCe() As Boolean
        Try
            Inicializar()
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível selecionar os dados da licença!") : End If
            InstanciaClasseNfce()
            utilitarios.ObterVersaoSistema()

            ObterConfiguracao()

            Try
                ' Any document already emitted for this order is cancelled first, so issuing again
                ' replaces it instead of adding a second one. Every error here, including "nothing
                ' to cancel", is swallowed. The integer order number is passed as the list
                ' argument, which only matters for MESA and CARTAO.
                CancelamentoNFCe(_numeroPedido)
            Catch ex As Exception

            End Try


            ' The layout version text is taken from the configured authorization version, so
            ' document and service stay in step.
            nfce.infNFe.versao = NFe.Utils.Conversao.VersaoServicoParaString(ConfigServicoNFCe.VersaoNFeAutorizacao)

            ' det must be filled before total, which sums its items. The product lookups in
            ' ObtemInformacoesComplementares reuse the same cadastro.Produtos object that
            ' ProdutosCupomFiscal used.
            nfce.infNFe.emit = CarregaDadosEmitente()
            nfce.infNFe.det = ProdutosCupomFiscal()
            nfce.infNFe.pag = ObtemFormaPagamento()
            nfce.infNFe.dest = ObtemInformacoesDestinatario()
            nfce.infNFe.infAdic = ObtemInformacoesComplementares()
            nfce.infNFe.total = ObterTotalizadorCupomFiscal()
            nfce.infNFe.transp = TransportadoraDocumentoFiscal()
            ' ide comes late because it takes a new document number from gw_nfce_numero. A failure
            ' in an earlier section consumes no number; a failure in signing, QR code or
            ' transmission leaves that number unused.
            nfce.infNFe.ide = IdentificacaoDocumentoFiscal()
            ' ResponsavelTecnico reads nfce.infNFe.Id, so it runs after the other sections and
            ' just before signing.
            nfce.infNFe.infRespTec = ResponsavelTecnico()
            ' Signing uses the certificate from ConfigServicoNFCe. All content inside infNFe must
            ' be complete by now, since the QR code that follows sits outside the signed part.
            NFe.Utils.NFe.ExtNFe.Assina(nfce, ConfigServicoNFCe)
            nfce.infNFeSupl = GeraQrCodeDocumento()

            ' On success the document object is cleared, so the next emission must start again
            ' from InstanciaClasseNfce.
            If TransmissaoDocumentoFiscal() Then
                _ocorrencia = "OK"
                Return True

            Else
                If _ocorrencia = "" Then : _ocorrencia = "ERROR" : End If
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the technical-responsible block with fixed contact data and idCSRT 0. The hash comes
    ''' from the library helper applied to tokenCsrt and the document key, which is the Id with
    ''' "NFe" removed.
    ''' </summary>
    Function ResponsavelTecnico() As [Shared].NFe.Classes.Informacoes.InfRespTec.infRespTec
        Try
            Inicializar()
            Dim infRespTec As New [Shared].NFe.Classes.Informacoes.InfRespTec.infRespTec

            Dim Chave As String = Replace(nfce.infNFe.Id, "NFe", "")
            Dim tokenCsrt As String = ""

            Dim CodigoHASH As String = String.Empty

            CodigoHASH = [Shared].NFe.Utils.InfRespTec.GerarHashCSRT.HashCSRT(tokenCsrt, Chave)

            With infRespTec
                .CNPJ = "11222333000181"
                .email = "contato@responsavel.example"
                .fone = "01100000000"
                .xContato = "RESPONSAVEL TECNICO"
                .idCSRT = 0
                .ProxyidCSRT = "00"
                .hashCSRT = CodigoHASH
            End With

            Return infRespTec
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the signed document as a one-item batch whose id is the document's cNF. Both the batch
    ''' status and the protocol status must pass TrataRetorno; either rejection stores its xMotivo
    ''' in Ocorrencia and returns False with nfce left intact.
    ''' </summary>
    Private Function TransmissaoDocumentoFiscal() As Boolean
        Try
            Dim listaNfce As New List(Of NFe.Classes.NFe)
            Dim servico = New ServicosNFe(ConfigServicoNFCe)
            listaNfce.Add(nfce)

            Dim Retorno As RetornoNFeAutorizacao = servico.NFeAutorizacao(nfce.infNFe.ide.cNF, 1, listaNfce)

            If TrataRetorno(Retorno.Retorno.cStat) = False Then
                _ocorrencia = Retorno.Retorno.xMotivo
                Return False
            End If

            ' Even an accepted batch can carry a rejected document, so the protocol status inside
            ' protNFe (for example 100) is checked separately.
            If TrataRetorno(Retorno.Retorno.protNFe.infProt.cStat) = False Then
                _ocorrencia = Retorno.Retorno.protNFe.infProt.xMotivo
                Return False
            End If

            ' The order matters: writing the XML sets nomeArquivoLocal, the folder copy uses it
            ' and sets NomeArquivoFiscal, the fiscal log then reads both, and only afterwards is
            ' nfce released.
            AdicionaProtocoloDocumentoFiscal(Retorno)
            GravaArquivoDiretoriosPadroes(Retorno)

            GravaDadosDocumento(Retorno)

            _dadosAutorizacao = Retorno

            nfce = Nothing

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Names the file after the document Id plus ".xml" in both NomeArquivoFiscal and
    ''' cls_fiscal_sat. It then copies the file at nomeArquivoLocal into the local and server
    ''' folders for emitted documents, dated by the receipt date. It returns True or throws.
    ''' </summary>
    Private Function GravaArquivoDiretoriosPadroes(retorno As RetornoNFeAutorizacao) As Boolean
        Try
            If IsNothing(sat) Then : sat = New cls_fiscal_sat : End If
            utilitarios.NomeArquivoFiscal = nfce.infNFe.Id & ".xml"
            sat.nomeArquivoFiscal = nfce.infNFe.Id & ".xml"
            sat.ConteudoXmlCupomFiscal = nomeArquivoLocal
            sat.CriaDiretorioSATLocal(retorno.Retorno.protNFe.infProt.dhRecbto.Date, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, StatusOperacao.Emitido)

            If utilitarios.CaminhoCompletoServidorWamp = "" Then : utilitarios.ObterConfigServidor() : End If

            sat.CriaDiretorioServidorSAT(utilitarios.CaminhoCompletoServidorWamp, licenca.Cliente(0).DadosFiscais.IdLoja, licenca.Cliente(0).DadosFiscais.NumeroCaixa, retorno.Retorno.protNFe.infProt.dhRecbto.Date, StatusOperacao.Emitido)
            sat.SalvaArquivosNosDiretorios(StatusOperacao.Emitido, TipoEmissorSistema.NFCE)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Wraps the signed document and the returned protocol into an nfeProc with the version taken
    ''' from the return. It serializes that to \Sat\NFeNFCe\&lt;Id&gt;.xml and records the path in
    ''' nomeArquivoLocal for the copy step.
    ''' </summary>
    Private Function AdicionaProtocoloDocumentoFiscal(retorno As RetornoNFeAutorizacao) As Boolean
        Try
            Dim xmlCancela As New NFe.Classes.nfeProc
            With xmlCancela
                .NFe = nfce
                .protNFe = retorno.Retorno.protNFe
                .versao = retorno.Retorno.versao
            End With

            DFe.Utils.FuncoesXml.ClasseParaArquivoXml(Of NFe.Classes.nfeProc)(xmlCancela, Application.StartupPath & "\Sat\NFeNFCe\" & nfce.infNFe.Id & ".xml")
            nomeArquivoLocal = Application.StartupPath & "\Sat\NFeNFCe\" & nfce.infNFe.Id & ".xml"
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Queries the service status with a fresh configuration. It stores the upper-cased message in
    ''' Ocorrencia and returns what TrataRetorno gives for the code, so 107 yields True and codes
    ''' such as 108 or 109 yield False.
    ''' </summary>
    Function StatusServico() As Boolean
        Try
            Inicializar()
            ObterConfiguracao()

            Dim servico = New ServicosNFe(ConfigServicoNFCe)
            Dim Retorno As RetornoNfeStatusServico = servico.NfeStatusServico()
            ' A missing status code is reported as a connection problem instead of being passed to
            ' TrataRetorno.
            If IsNothing(Retorno.Retorno.cStat) Then : Throw New Exception("Não foi possível selecionar os dados de retorno do sefaz, verifique sua internet ou algum bloqueio de acesso!") : End If
            _ocorrencia = UCase(Retorno.Retorno.xMotivo)
            Return TrataRetorno(Retorno.Retorno.cStat)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Requires the configured CSC token and client key and builds the version 2 QR code URL from
    ''' the signed document. It also builds the key-lookup URL from the environment and state
    ''' already set in ide. An empty result from either helper throws.
    ''' </summary>
    Private Function GeraQrCodeDocumento() As infNFeSupl
        Try
            Dim infNFeSupl As New infNFeSupl
            Dim qrcode As String = ""
            Dim urlchave As String = ""

            If configuracaoDll.Geral.NfceCodigoToken = "" Then : Throw New Exception("Token da NFCe não foi configurado!") : End If
            If configuracaoDll.Geral.NfceChaveCliente = "" Then : Throw New Exception("Chave da NFCe não foi configurado!") : End If

            ' nfce.infNFeSupl is still empty at this point in EmissaoNFCe; the returned object is
            ' assigned to it afterwards.
            qrcode = NFe.Utils.InformacoesSuplementares.ExtinfNFeSupl.ObterUrlQrCode(nfce.infNFeSupl, nfce, VersaoQrCode.QrCodeVersao2, configuracaoDll.Geral.NfceCodigoToken, configuracaoDll.Geral.NfceChaveCliente)
            If qrcode = "" Then : Throw New Exception("Não foi possível gerar o QrCode do documento fiscal!") : End If
            urlchave = NFe.Utils.InformacoesSuplementares.ExtinfNFeSupl.ObterUrl(nfce.infNFeSupl, nfce.infNFe.ide.tpAmb, nfce.infNFe.ide.cUF, TipoUrlConsultaPublica.UrlConsultaPorChave, DFe.Classes.Flags.VersaoServico.Versao400, VersaoQrCode.QrCodeVersao2)
            If urlchave = "" Then : Throw New Exception("Não foi possível gerar a Url do QrCode do documento fiscal!") : End If

            infNFeSupl.qrCode = qrcode
            infNFeSupl.urlChave = urlchave
            Return infNFeSupl
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Only the freight mode is set, as a sale without freight; no carrier or volume data is added.
    ''' </summary>
    Private Function TransportadoraDocumentoFiscal() As Transporte.transp
        Try
            Dim transp As New Transporte.transp
            transp.modFrete = Transporte.ModalidadeFrete.mfSemFrete
            Return transp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the identification group. It takes a fresh code from cls_fiscal_sat and a new number
    ''' and the series from the MySQL counters, and uses fixed values for operation type, print
    ''' format, purpose and presence.
    ''' </summary>
    Private Function IdentificacaoDocumentoFiscal() As NFe.Classes.Informacoes.Identificacao.ide
        Try
            Dim ide As New NFe.Classes.Informacoes.Identificacao.ide
            Dim dtHoraSaidaEntrada As DateTimeOffset

            ' The round trip through a formatted string drops fractions of a second while keeping
            ' the local offset. Emission and entry/exit times come from two separate clock reads.
            Dim dtEmissao As DateTimeOffset = CDate(DateTime.Now.ToString("yyyy-MM-ddTHH:mm:sszzz"))
            dtHoraSaidaEntrada = CDate(DateTime.Now.ToString("yyyy-MM-ddTHH:mm:sszzz"))

            With ide
                .cUF = CType(utilitarios.ObterCodigoEstado2Digitos(licenca.Cliente(0).Endereco.Estado), DFe.Classes.Entidades.Estado)
                ' The code from GeraNumeroSessaoSat is converted to text and later also serves as
                ' the batch id in TransmissaoDocumentoFiscal.
                .cNF = Convert.ToString(sat.GeraNumeroSessaoSat)
                .natOp = "VENDA"
                If _tipoDocumento = TipoEmissorSistema.NFCE Then : .[mod] = DFe.Classes.Flags.ModeloDocumento.NFCe : Else : .[mod] = DFe.Classes.Flags.ModeloDocumento.NFe : End If
                ' Each call takes a new number from gw_nfce_numero, so every emission attempt that
                ' reaches this point uses one up.
                .nNF = NFCeGeraNumero()
                ' The series is the id of the store's row in gw_nfce_serie and changes only when
                ' NFCeGeraNumero rolls the numbering over.
                .serie = NFCeGeraSerie()
                .dhEmi = dtEmissao
                'NFE
                If _tipoDocumento = TipoEmissorSistema.NFE Then : .dhSaiEnt = dtHoraSaidaEntrada : End If
                .tpNF = 1
                .idDest = 1
                ' The municipality code is looked up from the licence city and the Estado field.
                .cMunFG = utilitarios.ObterCodigoMunicipio7Digitos(licenca.Cliente(0).Endereco.Cidade, licenca.Cliente(0).Endereco.Estado)
                .tpImp = 4
                .tpEmis = 1

                If configuracaoDll.Geral.NfceHomologacao Then : .tpAmb = DFe.Classes.Flags.TipoAmbiente.Homologacao : Else : .tpAmb = DFe.Classes.Flags.TipoAmbiente.Producao : End If


                .finNFe = 1
                .indFinal = 1
                .indPres = 1
                .procEmi = 0
                ' The application version is appended to "Gw " so the document records the issuing
                ' program version.
                .verProc = "Gw " & utilitarios.VersaoSistemaSomenteNumero()
            End With

            Return ide

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Casts the value to each concrete COFINS type in turn. A cast to the wrong type throws and is
    ''' swallowed, so only the actual type adds its vCOFINS. A COFINSAliq item with vCOFINS 1.52
    ''' leaves vCofins at 1.52, while COFINSNT or Nothing leaves 0.
    ''' </summary>
    Private Function ObterValorCofins(icmsBasico As Tributacao.Federal.Tipos.COFINSBasico) As Boolean
        Try
            vCofins = 0

            Try : If Not IsNothing(DirectCast(icmsBasico, COFINSAliq).vCOFINS) Then : vCofins += DirectCast(icmsBasico, COFINSAliq).vCOFINS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, COFINSOutr).vCOFINS) Then : vCofins += DirectCast(icmsBasico, COFINSOutr).vCOFINS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, COFINSQtde).vCOFINS) Then : vCofins += DirectCast(icmsBasico, COFINSQtde).vCOFINS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, COFINSST).vCOFINS) Then : vCofins += DirectCast(icmsBasico, COFINSST).vCOFINS : End If : Catch ex As Exception : End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for PIS: only the matching concrete type adds its vPIS, and PISNT or Nothing
    ''' leaves vPis at 0 for the item.
    ''' </summary>
    Private Function ObterValorPis(icmsBasico As Tributacao.Federal.Tipos.PISBasico) As Boolean
        Try
            vPis = 0
            Try : If Not IsNothing(DirectCast(icmsBasico, PISAliq).vPIS) Then : vPis += DirectCast(icmsBasico, PISAliq).vPIS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, PISOutr).vPIS) Then : vPis += DirectCast(icmsBasico, PISOutr).vPIS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, PISQtde).vPIS) Then : vPis += DirectCast(icmsBasico, PISQtde).vPIS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, PISST).vPIS) Then : vPis += DirectCast(icmsBasico, PISST).vPIS : End If : Catch ex As Exception : End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds vBC and vICMS from whichever of ICMS00, 10, 20, 51, 70, 90 or ICMSSN900 the item
    ''' actually holds. ICMS40, ICMS60, ICMSSN102, ICMSSN500 and a Nothing TipoICMS all fail every
    ''' cast, so they contribute zero to the totals.
    ''' </summary>
    Private Function ObterVBCDocumento(icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico) As Boolean
        Try
            vBC = 0
            vICMS = 0
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS00).vBC) Then : vBC += DirectCast(icmsBasico, ICMS00).vBC : vICMS += DirectCast(icmsBasico, ICMS00).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS10).vBC) Then : vBC += DirectCast(icmsBasico, ICMS10).vBC : vICMS += DirectCast(icmsBasico, ICMS10).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS20).vBC) Then : vBC += DirectCast(icmsBasico, ICMS20).vBC : vICMS += DirectCast(icmsBasico, ICMS20).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS51).vBC) Then : vBC += DirectCast(icmsBasico, ICMS51).vBC : vICMS += DirectCast(icmsBasico, ICMS51).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS70).vBC) Then : vBC += DirectCast(icmsBasico, ICMS70).vBC : vICMS += DirectCast(icmsBasico, ICMS70).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMS90).vBC) Then : vBC += DirectCast(icmsBasico, ICMS90).vBC : vICMS += DirectCast(icmsBasico, ICMS90).vICMS : End If : Catch ex As Exception : End Try
            Try : If Not IsNothing(DirectCast(icmsBasico, ICMSSN900).vBC) Then : vBC += DirectCast(icmsBasico, ICMSSN900).vBC : vICMS += DirectCast(icmsBasico, ICMSSN900).vICMS : End If : Catch ex As Exception : End Try
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the ICMSTot group by summing per-item values and leaves unused tax fields at zero.
    ''' vNF is product value plus other charges minus discount per item: items of 20.00 (+2.00
    ''' other, −1.00 discount) and 5.00 give 21.00 + 5.00 = 26.00.
    ''' </summary>
    Private Function ObterTotalizadorCupomFiscal() As NFe.Classes.Informacoes.Total.total
        Try
            Dim total As New NFe.Classes.Informacoes.Total.total
            Dim ICMSTot As New NFe.Classes.Informacoes.Total.ICMSTot
            If nfce.infNFe.det.Count <= 0 Then : Throw New Exception("Nenhum produto vinculado a este documento fiscal!") : End If
            For I As Integer = 0 To nfce.infNFe.det.Count - 1
                ' These three calls refill the scratch fields for item I, and the With block adds
                ' them right away, before the next item overwrites them.
                ObterVBCDocumento(nfce.infNFe.det(I).imposto.ICMS.TipoICMS)
                ObterValorPis(nfce.infNFe.det(I).imposto.PIS.TipoPIS)
                ObterValorCofins(nfce.infNFe.det(I).imposto.COFINS.TipoCOFINS)

                With ICMSTot
                    .vBC += vBC
                    .vICMS += vICMS
                    .vICMSDeson = 0
                    .vFCPUFDest = 0
                    .vFCP = 0
                    .vBCST = 0
                    .vST = 0
                    .vFCPST = 0
                    .vFCPSTRet = 0
                    .vProd += nfce.infNFe.det(I).prod.vProd
                    ' Freight and insurance are summed from the items, but CarregaProdutoNFCe
                    ' always sets them to 0, and vNF does not include them.
                    .vFrete += nfce.infNFe.det(I).prod.vFrete
                    .vSeg += nfce.infNFe.det(I).prod.vSeg
                    .vDesc += nfce.infNFe.det(I).prod.vDesc
                    .vII = 0
                    .vIPI = 0
                    .vPIS += vPis
                    .vCOFINS += vCofins
                    .vOutro += nfce.infNFe.det(I).prod.vOutro
                    .vNF += nfce.infNFe.det(I).prod.vProd + nfce.infNFe.det(I).prod.vOutro - nfce.infNFe.det(I).prod.vDesc
                    .vTotTrib += nfce.infNFe.det(I).imposto.vTotTrib
                    .vIPIDevol = 0
                End With
            Next

            total.ICMSTot = ICMSTot

            Return total
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the additional-information text printed on the receipt. It combines the sales rows,
    ''' the IBPT tax text accumulated for their products and the three configured fiscal messages.
    ''' </summary>
    Private Function ObtemInformacoesComplementares() As Observacoes.infAdic
        Try
            Dim infAdicionais As New Observacoes.infAdic
            Dim modoVenda As ModuloVendaEnum
            Dim dtVendas As New DataTable

            ' BILHETERIA has a mode mapping here but no query below, so that mode ends with an
            ' empty table and the exception that follows.
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO : modoVenda = ModuloVendaEnum.Balcao
                Case ModuloVenda.BILHETERIA : modoVenda = ModuloVendaEnum.Bilheteria
                Case ModuloVenda.CARTAO : modoVenda = ModuloVendaEnum.Cartao
                Case ModuloVenda.DELIVERY : modoVenda = ModuloVendaEnum.Delivery
                Case ModuloVenda.MESA : modoVenda = ModuloVendaEnum.Mesa
            End Select

            Select Case _moduloVendaCupom

                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AguardandoSerPaga, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, ""), CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select
            If dtVendas.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados da venda para a informações complementares!")
            End If

            ' Every product is loaded to get its NCM, and the IBPT estimate runs on each row's
            ' total. True is passed only for the first row, and the result text is left in
            ' Ncm.TextoRetorno for the footer.
            For I As Integer = 0 To dtVendas.Rows.Count - 1
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = dtVendas.Rows(I)("codigo_produto")
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySql, True, True, False, False, "", False) = False Then
                    Throw New Exception("Não foi possível carregar os dados do produto: " & dtVendas.Rows(I)("codigo_produto"))
                End If
                If cadastro.Produtos.DadosFiscal.CodigoNcm <> "" Then
                    cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, dtVendas.Rows(I)("total"), IIf(I = 0, True, False), False)
                End If
            Next

            ' VB strings have no escape sequences, so each line break becomes the literal
            ' characters " \n\r " with surrounding spaces. The text is accent-stripped and cut to
            ' its first 4999 characters.
            infAdicionais.infCpl = Mid(Replace(utilitarios.RemoveAcentuacao(utilitarios.FormataTextoRodapeCupomFiscal(modoVenda, EmissorFiscalEnum.Sat, dtVendas, cadastro.Produtos.Ncm.TextoRetorno, configuracaoDll.Geral.MensagemFiscal1, configuracaoDll.Geral.MensagemFiscal2, configuracaoDll.Geral.MensagemFiscal3, ""), False, True, 0, False, False, False, False, False), vbNewLine, " \n\r "), 1, 4999)
            Return infAdicionais
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' In homologation this returns the fixed test recipient with indIEDest 9. In production it
    ''' returns Nothing, so the document is sent without a recipient group.
    ''' </summary>
    Private Function ObtemInformacoesDestinatario() As NFe.Classes.Informacoes.Destinatario.dest
        Try
            Dim det As New Destinatario.dest(ConfigServicoNFCe.VersaoNFeAutorizacao)
            Dim dedest As New Destinatario.enderDest
            Dim dtVendas As New DataTable

            If configuracaoDll.Geral.NfceHomologacao Then
                det.CNPJ = "99999999000191"
                det.xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                det.indIEDest = 9
                Return det
            End If
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AguardandoSerPaga, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, ""), CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select
            Return Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums total_com_servico for the open sale: order rows not deleted and not settled for
    ''' BALCAO/DELIVERY, or the table/card rows for MESA/CARTAO. A SUM over no rows is NULL, which
    ''' returns 0. ObtemFormaPagamento compares payments against this value to get change.
    ''' </summary>
    Private Function ObterTotalVenda() As Decimal
        Try
            ObterTotalVenda = 0
            Dim dt As New DataTable

            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_com_servico) as total from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_com_servico) as total from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AguardandoSerPaga, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, ""), CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0)("total")) Then
                    Return dt.Rows(0)("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one pag group with one detPag per payment type recorded in gw_caixa_detalha for the
    ''' sale, then derives change from the totals. An unmapped payment type stops the emission.
    ''' </summary>
    Private Function ObtemFormaPagamento() As List(Of pag)
        Try
            Dim lstDetpag As New List(Of detPag)()
            Dim detpag As detPag
            Dim card As New card
            Dim p As New pag
            Dim lstPag As New List(Of pag)
            Dim dt As New DataTable
            Dim troco As Decimal = 0
            Dim valorTotalVenda As Decimal = 0
            Dim valorTotalPagamento As Decimal = 0

            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    If _numeroPedido <= 0 Then
                        Throw New Exception("Numero do pedido não foi informado!")
                    End If
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    If _mesaCartao <= 0 Then
                        Throw New Exception("Numero da Mesa\Cartão não foi informado!")
                    End If
            End Select

            valorTotalVenda = ObterTotalVenda()
            ' One card object with tpIntegra 2 is created and attached to every detPag, cash
            ' included.
            card.tpIntegra = 2
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                    ' Rows are grouped by tipo, so two cash payments of 20 and 30 become a single
                    ' cash detPag of 50.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_bruto) as valor,tipo,sum(troco_diferenca) as troco from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and baixa=0 and numero_pedido='" & _numeroPedido & "' group by tipo order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Case ModuloVenda.CARTAO, ModuloVenda.MESA
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_bruto) as valor,tipo,sum(troco_diferenca) as troco from gw_caixa_detalha where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.FechamentoCaixa, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, "") & " group by tipo order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            End Select

            If dt.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar os dados da forma de pagamento,operação cancelada!")
            End If

            ' Only the first group's summed value is checked for NULL before the loop.
            If IsDBNull(dt.Rows(0)("valor")) Then
                Throw New Exception("Nenhum valor somado para o pagamento!")
            End If

            For I As Integer = 0 To dt.Rows.Count - 1
                troco += dt.Rows(I)("troco")
                valorTotalPagamento += dt.Rows(I)("valor")
                detpag = New detPag
                detpag.card = card
                detpag.vPag = dt.Rows(I)("valor")
                ' The stored type is translated through FormasRecebimento; PENDURA is sent as a
                ' meal voucher and TICKET as "other".
                Select Case cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(dt.Rows(I)("tipo"))
                    Case TipoPagamentos.ESPECIE : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpDinheiro
                    Case TipoPagamentos.CHEQUE : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpCheque
                    Case TipoPagamentos.CREDITO : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpCartaoCredito
                    Case TipoPagamentos.DEBITO : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpCartaoDebito
                    Case TipoPagamentos.PENDURA : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpValeRefeicao
                    Case TipoPagamentos.TICKET : detpag.tPag = Pagamento.Tipos.FormaPagamento.fpOutro
                    Case Else : Throw New Exception("Forma de pagamento não homologada!")
                End Select
                lstDetpag.Add(detpag)
            Next
            ' Change is paid minus sale, clipped at zero: 50.00 paid on a 47.50 sale gives vTroco
            ' 2.50. An exact or short payment leaves vTroco unset.
            troco = valorTotalPagamento - valorTotalVenda
            If troco <= 0 Then : troco = 0 : End If
            p.detPag = lstDetpag
            If troco > 0 Then : p.vTroco = troco : End If
            lstPag.Add(p)

            Return lstPag
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Starts a new document with empty emitter and item list, which discards whatever the previous
    ''' emission left in nfce.
    ''' </summary>
    Private Function InstanciaClasseNfce() As Boolean
        Try
            nfce = New NFe.Classes.NFe
            nfce.infNFe = New NFe.Classes.Informacoes.infNFe
            nfce.infNFe.emit = New NFe.Classes.Informacoes.Emitente.emit
            nfce.infNFe.det = New List(Of Informacoes.Detalhe.det)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the item list in two passes over the sale. The first reads raw rows and keeps only
    ''' products that accept fractional quantity, one item per sale row. The second groups rows by
    ''' product code and keeps the others, one summed item per product. Each product appears in only
    ''' one pass, so its service charge is counted once.
    ''' </summary>
    Private Function ProdutosCupomFiscal() As List(Of Informacoes.Detalhe.det)
        Try
            Dim dt As New DataTable
            Dim rodouConsultaSemServico As Boolean = False
            Dim contadorItem As Integer = 1
            Dim detalheProduto As New List(Of Informacoes.Detalhe.det)
            Dim valorServicoTotal As Decimal = 0

            ' Aggregated columns for the second pass. Quantity, totals, discount, addition and
            ' service are summed per product code, while valor_unitario and sem_servico come from
            ' the group's row.
            Dim consultaSql As String = "sum(subtotal) as subtotal,sum(total) as total,codigo_produto,descricao_produto,sum(quantidade) as quantidade,valor_unitario,sum(total) as total,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(servico) as servico,sum(total_com_servico) as total_com_servico,sem_servico"

            ' The IBPT accumulators are zeroed before any item is built, because
            ' CarregaProdutoNFCe recalculates them per item.
            cadastro.Produtos.Ncm.ValorFederal = 0
            cadastro.Produtos.Ncm.ValorEstadual = 0
            cadastro.Produtos.Ncm.ValorMunicipal = 0
            Do
                Select Case _moduloVendaCupom
                    Case ModuloVenda.CARTAO, ModuloVenda.MESA
                        If rodouConsultaSemServico = False Then
                            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AguardandoSerPaga, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, "") & " order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        Else
                            dt = utilitarios.RealizaConecaoMysqlDataTable("select " & consultaSql & " from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.AguardandoSerPaga, licenca.Cliente(0).DadosFiscais.IdLoja, _mesaCartao, False, True, False, "") & " group by codigo_produto order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        End If
                    Case ModuloVenda.BALCAO, ModuloVenda.DELIVERY
                        If rodouConsultaSemServico = False Then
                            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 And baixa=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        Else
                            dt = utilitarios.RealizaConecaoMysqlDataTable("select " & consultaSql & " from gw_vendas where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & _numeroPedido & "' group by codigo_produto order by id asc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        End If
                End Select
                ' Either pass finding no rows throws, and the grouped second pass runs over the
                ' same filter as the first.
                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Nenhum produto encontrado nesta venda!")
                End If
                For I As Integer = 0 To dt.Rows.Count - 1
                    ' Rows with a zero or negative total are skipped entirely, including their
                    ' service value.
                    If dt.Rows(I)("total") <= 0 Then : Continue For : End If
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.DadosGerais.CodigoProduto = dt.Rows(I)("codigo_produto")
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySql, True, True, False, False, "", False) = False Then
                        Throw New Exception("Produto não encontrado no cadastro!" & vbNewLine & "Código: " & dt.Rows(I)("codigo_produto") & " Descrição: " & dt.Rows(I)("descricao_produto"))
                    Else
                        ' First pass keeps only fractional-quantity products; second pass keeps
                        ' only the rest. The lookup just above has loaded the product in both
                        ' cases.
                        If rodouConsultaSemServico = False Then
                            If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda = False Then
                                Continue For
                            End If
                        Else
                            If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                                Continue For
                            End If
                        End If
                        ' Service is collected only from rows where sem_servico is the text "0".
                        ' Fractional sale B with 2 rows and product C with 3 rows yields items 1
                        ' and 2 for B, item 3 for C and, if any service exists, item 4 for
                        ' service.
                        If dt.Rows(I)("sem_servico") = "0" Then : valorServicoTotal += dt.Rows(I)("servico") : End If
                        ' CarregaProdutoNFCe reads product data from cadastro.Produtos, so it must
                        ' follow the lookup for this same row.
                        detalheProduto.Add(CarregaProdutoNFCe(contadorItem, dt.Rows(I)("quantidade"), dt.Rows(I)("valor_unitario"), dt.Rows(I)("subtotal"), dt.Rows(I)("desconto"), dt.Rows(I)("acrescimo"), dt.Rows(I)("total")))
                        contadorItem += 1
                    End If
                Next

                If rodouConsultaSemServico Then
                    Exit Do
                End If
                rodouConsultaSemServico = True
            Loop
            Select Case _moduloVendaCupom
                Case ModuloVenda.BALCAO, ModuloVenda.MESA, ModuloVenda.CARTAO, ModuloVenda.DELIVERY
                    If valorServicoTotal > 0 Then

                        ' The service item uses product code 9998 for DELIVERY and 9999 otherwise.
                        ' It is added with quantity 1 at the summed service value and numbered
                        ' after the last product.
                        If _moduloVendaCupom = ModuloVenda.DELIVERY Then
                            cadastro.Produtos.DadosGerais.CodigoProduto = 9998
                        Else
                            cadastro.Produtos.DadosGerais.CodigoProduto = 9999
                        End If
                        If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MySql, True, True, False, False, "", False) = False Then
                            Throw New Exception("Serviço não cadastrado! código: 9999")
                        End If
                        detalheProduto.Add(CarregaProdutoNFCe(contadorItem, 1, valorServicoTotal, valorServicoTotal, 0, 0, valorServicoTotal))
                    End If

            End Select

            Return detalheProduto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one item from the product currently loaded in cadastro.Produtos and the passed
    ''' amounts. It loads the product's fiscal group, computes ICMS, PIS and COFINS through
    ''' ImpostoNFCe and sets the IBPT tax estimate. Missing fiscal group, origin or NCM throws with
    ''' the product in the message.
    ''' </summary>
    Function CarregaProdutoNFCe(contadorItem As Integer, quantidade As Decimal, valor_unitario As Decimal, subtotal As Decimal, desconto As Decimal, acrescimo As Decimal, total As Decimal) As Informacoes.Detalhe.det
        Try
            Inicializar()
            Dim detProd As New Informacoes.Detalhe.det
            detProd = New Informacoes.Detalhe.det
            detProd.prod = New Informacoes.Detalhe.prod()
            detProd.imposto = New Informacoes.Detalhe.Tributacao.imposto
            ' Text fields are accent-stripped and cut to their maximum length; the product code is
            ' limited to 60 characters.
            detProd.prod.cProd = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosGerais.CodigoProduto, 60)

            If cadastro.Produtos.DadosFiscal.CodigoEan <> "" Then
                detProd.prod.cEAN = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoEan, 14)
                detProd.prod.cEANTrib = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoEan, 14)
            Else
                ' Products without a barcode get the literal "SEM GTIN" in both barcode fields.
                detProd.prod.cEAN = "SEM GTIN"
                detProd.prod.cEANTrib = "SEM GTIN"
            End If

            ' In homologation only item 1 gets the fixed test description; later items keep their
            ' fiscal text.
            If configuracaoDll.Geral.NfceHomologacao Then
                If contadorItem = 1 Then
                    detProd.prod.xProd = "NOTA FISCAL EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                Else
                    detProd.prod.xProd = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.TextoFiscal, 120)
                End If
            Else
                detProd.prod.xProd = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.TextoFiscal, 120)
            End If

            detProd.prod.NCM = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoNcm, 8)
            detProd.prod.CFOP = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CfopVenda, 4)

            If cadastro.Produtos.DadosFiscal.CodigoCest <> "" Then
                detProd.prod.CEST = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosFiscal.CodigoCest, 7)
            End If
            detProd.prod.uCom = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosGerais.UnidadeVenda, 6)
            detProd.prod.uTrib = utilitarios.TrataTextoSemAcentuacaoComLimitador(cadastro.Produtos.DadosGerais.UnidadeVenda, 6)


            ' Amounts are copied unrounded: vProd is the subtotal before discount and addition,
            ' and those two go to vDesc and vOutro.
            detProd.prod.qCom = quantidade
            detProd.prod.vUnCom = valor_unitario
            detProd.prod.vProd = subtotal
            detProd.prod.vUnTrib = valor_unitario
            detProd.prod.qTrib = quantidade

            detProd.prod.vFrete = 0
            detProd.prod.vSeg = 0
            detProd.prod.vDesc = desconto
            detProd.prod.vOutro = acrescimo
            detProd.prod.indTot = 1

            detProd.nItem = contadorItem
            ' The fiscal group is loaded by the product's category for the Sat_Nfce document type.
            ' ImpostoNFCe and every tax builder read its rates and CST texts, so this load must
            ' come first.
            If cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce = "" Then : Throw New Exception("O Grupo Fiscal não esta configurado no produto,operação cancelada! " & cadastro.Produtos.DadosFiscal.TextoFiscal) : End If
            cadastro.Produtos.GrupoFiscal.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.GrupoFiscal.Categoria = cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce
            cadastro.Produtos.GrupoFiscal.DocumentoFiscal = TipoDocumentoFiscal.Sat_Nfce
            If cadastro.Produtos.GrupoFiscal.CarregaVariaveis() = False Then : Throw New Exception("Não foi possível obter os dados do grupo fiscal: " & cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce) : End If
            If cadastro.Produtos.DadosFiscal.OrigemMercadoria = "" Then : Throw New Exception("Origem da mercadoria não foi informado no cadastro! " & cadastro.Produtos.DadosGerais.DescricaoProduto) : End If
            If cadastro.Produtos.DadosFiscal.CodigoNcm = "" Then : Throw New Exception("Numero do NCM não foi informado no produto código: " & cadastro.Produtos.DadosGerais.CodigoProduto & " Descrição: " & cadastro.Produtos.DadosGerais.DescricaoProduto) : End If

            ' Taxes are based on the item total after discount and addition, not on vProd.
            detProd.imposto = ImpostoNFCe(total, quantidade)

            cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, total, True, False)
            ' The federal, state and municipal values from the IBPT calculation are summed and
            ' formatted to two decimals as vTotTrib.
            detProd.imposto.vTotTrib = utilitarios.FormataMoedaBrasil(cadastro.Produtos.Ncm.ValorEstadual + cadastro.Produtos.Ncm.ValorFederal + cadastro.Produtos.Ncm.ValorMunicipal, True, 2)

            Return detProd
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds ICMS first, then PIS and COFINS. For companies on NormalLucroReal, the PIS/COFINS
    ''' base is the total minus the ICMS debit: total 100 with a debit of 18 gives a base of 82.
    ''' Other regimes keep 100, and quantity-based groups ignore the base.
    ''' </summary>
    Private Function ImpostoNFCe(total As Decimal, quantidade As Decimal) As Tributacao.imposto
        Try
            Dim imp As New Tributacao.imposto
            _icmsDebito = 0
            imp.ICMS = IcmsEstadual(total)

            If licenca.Cliente(0).DadosFiscais.RegimeEmpresa = GwLicenca.RegimeEmpresaEnum.NormalLucroReal Then
                total = utilitarios.FormataMoedaBrasil(total - _icmsDebito, True, 2)
            End If

            imp.PIS = PisFederal(total, quantidade)
            imp.COFINS = CofinsFederal(total, quantidade)
            Return imp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses the COFINS structure from the product's COFINS group: rate on value for 01/02,
    ''' per-unit amount for 03, no-tax for 04 and 06–09, and the "other" structure with rate on
    ''' value for 49–99. Any other group throws.
    ''' </summary>
    Private Function CofinsFederal(total As Decimal, quantidade As Decimal) As COFINS
        Try
            Dim cof As New COFINS
            Select Case cadastro.Produtos.GrupoFiscal.Grupo_cofins
                Case GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada : cof.TipoCOFINS = Cofins01_02Calculo(total)
                Case GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto : cof.TipoCOFINS = Cofins03Calculo(quantidade)
                Case GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero, GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição, GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição,
                    GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição : cof.TipoCOFINS = Cofins04_05_06_07_08_09Calculo()
                Case GrupoPisCofinsEnum._49_Outras_Operações_de_Saída, GrupoPisCofinsEnum._50_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._51_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._52_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_de_Exportação,
                    GrupoPisCofinsEnum._53_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno, GrupoPisCofinsEnum._54_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._55_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._56_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                    GrupoPisCofinsEnum._60_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._61_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._62_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_de_Exportação, GrupoPisCofinsEnum._63_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno,
                    GrupoPisCofinsEnum._64_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._65_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._66_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._67_Crédito_Presumido_Outras_Operações,
                    GrupoPisCofinsEnum._70_Operação_de_Aquisição_sem_Direito_a_Crédito, GrupoPisCofinsEnum._71_Operação_de_Aquisição_com_Isenção, GrupoPisCofinsEnum._72_Operação_de_Aquisição_com_Suspensão, GrupoPisCofinsEnum._73_Operação_de_Aquisição_a_Alíquota_Zero,
                    GrupoPisCofinsEnum._74_Operação_de_Aquisição_sem_Incidência_da_Contribuição, GrupoPisCofinsEnum._75_Operação_de_Aquisição_por_Substituição_Tributária, GrupoPisCofinsEnum._98_Outras_Operações_de_Entrada, GrupoPisCofinsEnum._99_Outras_Operações : cof.TipoCOFINS = Cofins49_a_99Calculo(total)
                Case Else : Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
            End Select
            Return cof
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The "other" structure uses the full base: base 82 with the configured COFINS rate yields
    ''' vCOFINS from CalculaPorcentagem. The CST is the first two characters of the group text.
    ''' </summary>
    Private Function Cofins49_a_99Calculo(total As Decimal) As Tributacao.Federal.Tipos.COFINSBasico
        Try
            Dim cof As New COFINSOutr
            Dim icmsBasico As Tributacao.Federal.Tipos.COFINSBasico
            With cof
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2)
                .vBC = total
                .pCOFINS = cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS
                .vCOFINS = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS)
            End With

            icmsBasico = cof

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the CST is filled, taken from the first two characters of the group text; no base or
    ''' value is sent.
    ''' </summary>
    Private Function Cofins04_05_06_07_08_09Calculo() As Tributacao.Federal.Tipos.COFINSBasico
        Try
            Dim cof As New COFINSNT
            Dim icmsBasico As Tributacao.Federal.Tipos.COFINSBasico
            With cof
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2)
            End With

            icmsBasico = cof

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The per-unit value is quantity times the configured rate, unrounded: 2.5 units at 0.30 give
    ''' 0.75. The same rate field is reported as vAliqProd.
    ''' </summary>
    Private Function Cofins03Calculo(quantidade As Decimal) As Tributacao.Federal.Tipos.COFINSBasico
        Try
            Dim cof As New COFINSQtde
            Dim icmsBasico As Tributacao.Federal.Tipos.COFINSBasico
            With cof
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2)
                .qBCProd = quantidade
                .vAliqProd = cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS
                .vCOFINS = CType(quantidade * cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS, Decimal)
            End With

            icmsBasico = cof

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rate on value: vBC is the passed base and vCOFINS is CalculaPorcentagem of it. The base may
    ''' already be reduced by ImpostoNFCe.
    ''' </summary>
    Private Function Cofins01_02Calculo(total As Decimal) As Tributacao.Federal.Tipos.COFINSBasico
        Try
            Dim cof As New COFINSAliq
            Dim icmsBasico As Tributacao.Federal.Tipos.COFINSBasico
            With cof
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoCofinsTexto, 1, 2)
                .pCOFINS = cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS
                .vBC = total
                .vCOFINS = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS)
            End With

            icmsBasico = cof

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same dispatch as CofinsFederal, driven by the product's PIS group; any group outside the
    ''' listed codes throws.
    ''' </summary>
    Private Function PisFederal(total As Decimal, quantidade As Decimal) As PIS
        Try
            Dim pis As New PIS
            Select Case cadastro.Produtos.GrupoFiscal.GrupoPis
                Case GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada : pis.TipoPIS = Pis01_02Calculo(total)
                Case GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto : pis.TipoPIS = Pis03Calculo(quantidade)
                Case GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero, GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero, GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição, GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição,
                    GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição : pis.TipoPIS = Pis04_05_06_07_08_09Calculo()
                Case GrupoPisCofinsEnum._49_Outras_Operações_de_Saída, GrupoPisCofinsEnum._50_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._51_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._52_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_de_Exportação,
                    GrupoPisCofinsEnum._53_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno, GrupoPisCofinsEnum._54_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._55_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._56_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                    GrupoPisCofinsEnum._60_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._61_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno, GrupoPisCofinsEnum._62_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_de_Exportação, GrupoPisCofinsEnum._63_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno,
                    GrupoPisCofinsEnum._64_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._65_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._66_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação, GrupoPisCofinsEnum._67_Crédito_Presumido_Outras_Operações,
                    GrupoPisCofinsEnum._70_Operação_de_Aquisição_sem_Direito_a_Crédito, GrupoPisCofinsEnum._71_Operação_de_Aquisição_com_Isenção, GrupoPisCofinsEnum._72_Operação_de_Aquisição_com_Suspensão, GrupoPisCofinsEnum._73_Operação_de_Aquisição_a_Alíquota_Zero,
                    GrupoPisCofinsEnum._74_Operação_de_Aquisição_sem_Incidência_da_Contribuição, GrupoPisCofinsEnum._75_Operação_de_Aquisição_por_Substituição_Tributária, GrupoPisCofinsEnum._98_Outras_Operações_de_Entrada, GrupoPisCofinsEnum._99_Outras_Operações : pis.TipoPIS = Pis49_a_99Calculo(total)
                Case Else : Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
            End Select
            Return pis
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' "Other" PIS structure: full passed base, configured rate, and CST from the first two
    ''' characters of the PIS group text.
    ''' </summary>
    Private Function Pis49_a_99Calculo(total As Decimal) As Tributacao.Federal.Tipos.PISBasico
        Try
            Dim pis As New PISOutr
            Dim icmsBasico As Tributacao.Federal.Tipos.PISBasico
            With pis
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2)
                .vBC = total
                .pPIS = cadastro.Produtos.GrupoFiscal.Pis_pPIS
                .vPIS = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Pis_pPIS)
            End With

            icmsBasico = pis

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Only the CST from the PIS group text is filled, so the item carries no PIS base or value.
    ''' </summary>
    Private Function Pis04_05_06_07_08_09Calculo() As Tributacao.Federal.Tipos.PISBasico
        Try
            Dim pis As New PISNT
            Dim icmsBasico As Tributacao.Federal.Tipos.PISBasico
            With pis
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2)
            End With

            icmsBasico = pis

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Per-unit PIS: quantity times Pis_pPIS, unrounded, with the same rate also reported as
    ''' vAliqProd.
    ''' </summary>
    Private Function Pis03Calculo(quantidade As Decimal) As Tributacao.Federal.Tipos.PISBasico
        Try
            Dim pis As New PISQtde()
            Dim icmsBasico As Tributacao.Federal.Tipos.PISBasico
            With pis
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2)
                .qBCProd = quantidade
                .vAliqProd = cadastro.Produtos.GrupoFiscal.Pis_pPIS
                .vPIS = CType(quantidade * cadastro.Produtos.GrupoFiscal.Pis_pPIS, Decimal)
            End With

            icmsBasico = pis

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rate-on-value PIS: vBC is the passed base, already reduced for NormalLucroReal, and vPIS is
    ''' CalculaPorcentagem of it.
    ''' </summary>
    Private Function Pis01_02Calculo(total As Decimal) As Tributacao.Federal.Tipos.PISBasico
        Try
            Dim pis As New PISAliq
            Dim icmsBasico As Tributacao.Federal.Tipos.PISBasico
            With pis
                .CST = Mid(cadastro.Produtos.GrupoFiscal.GrupoPisTexto, 1, 2)
                .pPIS = cadastro.Produtos.GrupoFiscal.Pis_pPIS
                .vBC = total
                .vPIS = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Pis_pPIS)
            End With

            icmsBasico = pis

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the product's ICMS group to a library structure. Simples Nacional groups take their
    ''' CSOSN from the group text, and normal-regime groups set a fixed CST. Only the 00, 20 and 90
    ''' builders use the total, and only they set _icmsDebito.
    ''' </summary>
    Function IcmsEstadual(total As Decimal) As ICMS
        Try
            Inicializar()
            Dim imp As New ICMS
            Select Case cadastro.Produtos.GrupoFiscal.GrupoIcms
                Case GrupoIcmsEnum._101_Tributada_pelo_Simples_Nacional_com_permissão_de_credito
                Case GrupoIcmsEnum._102_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito, GrupoIcmsEnum._103_Isenção_do_ICMS_no_Simples_Nacional_para_faixa_de_receita_bruta, GrupoIcmsEnum._300_Imune, GrupoIcmsEnum._400_Não_tributada_pelo_Simples_Nacional : imp.TipoICMS = Icms102_103_300_400Calculo()
                Case GrupoIcmsEnum._201_Tributada_pelo_Simples_Nacional_com_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição
                Case GrupoIcmsEnum._202_Tributada_pelo_Simples_Nacional_sem_permissão_de_crédito_e_com_cobrança_do_ICMS_por_Substituição_Tributária, GrupoIcmsEnum._203_Isenção_Do_ICMS_nos_Simples_Nacional_para_faixa_de_receita_bruta_e_com_cobrança_Do_ICMS_por_Substituição_Tributária
                Case GrupoIcmsEnum._500_ICMS_cobrado_anteriormente_por_substituição_tributária_substituído_ou_por_antecipação : imp.TipoICMS = Icms500Calculo()
                Case GrupoIcmsEnum._900_Outros : imp.TipoICMS = Icms900Calculo()
                Case GrupoIcmsEnum._00_Tributada_integralmente : imp.TipoICMS = Icms00Calculo(total)

                Case GrupoIcmsEnum._10_Tributada_e_com_cobrança_do_ICMS_por_substituição_tributária
                Case GrupoIcmsEnum._20_Com_redução_de_base_de_cálculo : imp.TipoICMS = Icms20Calculo(total)
                Case GrupoIcmsEnum._30_Isenta_ou_não_tributada_e_com_cobrança_do_ICMS_por_substituição_tributária
                Case GrupoIcmsEnum._40_Isenta : imp.TipoICMS = Icms40Calculo()
                Case GrupoIcmsEnum._41_Não_tributada : imp.TipoICMS = Icms41Calculo()
                Case GrupoIcmsEnum._50_Suspensão : imp.TipoICMS = Icms50Calculo()
                Case GrupoIcmsEnum._51_Diferimento
                Case GrupoIcmsEnum._60_ICMS_cobrado_anteriormente_por_substituição_tributária : imp.TipoICMS = Icms60Calculo()

                Case GrupoIcmsEnum._70_Com_redução_de_base_de_cálculo_e_cobrança_do_ICMS_por_substituição_tributária
                Case GrupoIcmsEnum._90_Outros : imp.TipoICMS = Icms90Calculo(total)

            End Select
            Return imp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills only origin and CSOSN: the first character of the origin text and the first three
    ''' characters of the ICMS group text.
    ''' </summary>
    Private Function Icms900Calculo() As ICMSSN900
        Try
            Dim ics As New ICMSSN900
            Dim icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico
            With ics
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CSOSN = Mid(cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto, 1, 3)
            End With

            icmsBasico = ics

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same minimal content as the 900 builder: origin and CSOSN only, with no base, rate or value.
    ''' </summary>
    Private Function Icms500Calculo() As ICMSSN500
        Try
            Dim ics As New ICMSSN500
            Dim icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico
            With ics
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CSOSN = Mid(cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto, 1, 3)
            End With

            icmsBasico = ics

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Serves the 102, 103, 300 and 400 groups alike; the CSOSN text taken from the group
    ''' distinguishes them.
    ''' </summary>
    Private Function Icms102_103_300_400Calculo() As ICMSSN102
        Try
            Dim ics As New ICMSSN102
            Dim icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico
            With ics
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CSOSN = Mid(cadastro.Produtos.GrupoFiscal.GrupoIcmsTexto, 1, 3)
            End With

            icmsBasico = ics

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets CST 90 with origin, plus the FCP base, rate and value only when PFCP is above zero. If
    ''' Icms90_pICMS is above zero, that percentage of the total, rounded to two places, becomes
    ''' _icmsDebito for the Lucro Real base reduction. The ICMS90 group itself carries no ICMS rate
    ''' or value.
    ''' </summary>
    Private Function Icms90Calculo(total As Decimal) As ICMS90
        Try
            Dim is90 As New ICMS90
            Dim icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico
            With is90
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = Tributacao.Estadual.Tipos.Csticms.Cst90
                If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                    .vBCFCP = total
                    .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                    .vFCP = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.PFCP)
                End If
            End With

            icmsBasico = is90

            If cadastro.Produtos.GrupoFiscal.Icms90_pICMS > 0 Then
                _icmsDebito = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms90_pICMS), True, 2)
            End If
            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The CST property is set from a numeric enum value, and only origin is added. No debit is
    ''' recorded, so PIS/COFINS keep the full total as base.
    ''' </summary>
    Private Function Icms60Calculo() As ICMS60
        Try
            Dim is60 As New ICMS60
            Dim icmsBasico60 As Tributacao.Estadual.Tipos.ICMSBasico
            With is60
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = 10
            End With

            icmsBasico60 = is60

            Return icmsBasico60
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The same ICMS40 structure serves three groups; only the numeric CST value set below differs
    ''' between them.
    ''' </summary>
    Private Function Icms50Calculo() As ICMS40
        'ICMS 40 isenta, 41 não tributada, 50 suspensão
        Try
            Dim iss40 As New ICMS40
            Dim icmsBasico40 As Tributacao.Estadual.Tipos.ICMSBasico
            With iss40
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = 8
            End With

            icmsBasico40 = iss40

            Return icmsBasico40
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the ICMS40 structure with origin and a numeric CST. Nothing is taxed here, so
    ''' _icmsDebito stays zero.
    ''' </summary>
    Private Function Icms41Calculo() As ICMS40
        'ICMS 40 isenta, 41 não tributada, 50 suspensão
        Try
            Dim iss40 As New ICMS40
            Dim icmsBasico40 As Tributacao.Estadual.Tipos.ICMSBasico
            With iss40
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = 6
            End With

            icmsBasico40 = iss40

            Return icmsBasico40
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Origin plus numeric CST only, with no base or value. ObterVBCDocumento skips this type, so
    ''' it adds nothing to the ICMS totals.
    ''' </summary>
    Private Function Icms40Calculo() As ICMS40
        'ICMS 40 isenta, 41 não tributada, 50 suspensão
        Try
            Dim iss40 As New ICMS40
            Dim icmsBasico40 As Tributacao.Estadual.Tipos.ICMSBasico
            With iss40
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = 5
            End With

            icmsBasico40 = iss40

            Return icmsBasico40
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' modBC falls back to 3 when it is not configured. vICMSDeson is filled only when the
    ''' exemption reason is numeric, and it is the tax relieved by the base reduction. The computed vICMS
    ''' becomes _icmsDebito.
    ''' </summary>
    Private Function Icms20Calculo(total As Decimal) As ICMS20
        ' Example: if the reduction on 100 comes to 20, vBC is 80. If ICMS on 80 is 14.40 and on
        ' the full 100 is 18.00, vICMSDeson is 3.60.
        Try
            Dim is20 As New ICMS20
            Dim icmsBasico20 As Tributacao.Estadual.Tipos.ICMSBasico
            With is20
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .CST = 3

                If cadastro.Produtos.GrupoFiscal.Icms20_modBC <> "" Then
                    .modBC = Mid(cadastro.Produtos.GrupoFiscal.Icms20_modBC, 1, 1)
                Else
                    .modBC = 3
                End If

                .pRedBC = cadastro.Produtos.GrupoFiscal.Icms20_pRedBC

                .vBC = total - utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms20_pRedBC)
                .pICMS = cadastro.Produtos.GrupoFiscal.Icms20_pICMS
                .vICMS = utilitarios.CalculaPorcentagem(.vBC, cadastro.Produtos.GrupoFiscal.Icms20_pICMS)

                ' The FCP base is the full total, not the reduced ICMS base.
                If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                    .vBCFCP = total
                    .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                    .vFCP = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.PFCP)
                End If

                If IsNumeric(cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS) Then
                    .vICMSDeson = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms20_pICMS) - .vICMS
                    .motDesICMS = cadastro.Produtos.GrupoFiscal.Icms20MotDesICMS
                End If

                ' The computed value becomes the item debit that ImpostoNFCe subtracts for
                ' NormalLucroReal companies.
                vICMS += .vICMS
                _icmsDebito = .vICMS
            End With

            icmsBasico20 = is20

            Return icmsBasico20
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Full-tax ICMS: base is the whole total and vICMS is CalculaPorcentagem of it at Icms00PICMS.
    ''' modBC falls back to 3 when not configured. FCP rate and value are added without a separate
    ''' FCP base.
    ''' </summary>
    Private Function Icms00Calculo(total As Decimal) As ICMS00
        Try
            Dim is00 As New Informacoes.Detalhe.Tributacao.Estadual.ICMS00
            Dim icmsBasico As Tributacao.Estadual.Tipos.ICMSBasico
            With is00
                .CST = 0
                If cadastro.Produtos.GrupoFiscal.Icms00ModuloBc <> "" Then
                    .modBC = Mid(cadastro.Produtos.GrupoFiscal.Icms00ModuloBc, 1, 1)
                Else
                    .modBC = 3
                End If
                .orig = Mid(cadastro.Produtos.DadosFiscal.OrigemMercadoria, 1, 1)
                .pICMS = cadastro.Produtos.GrupoFiscal.Icms00PICMS
                .vBC = total
                .vICMS = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.Icms00PICMS)
                If cadastro.Produtos.GrupoFiscal.PFCP > 0 Then
                    .pFCP = cadastro.Produtos.GrupoFiscal.PFCP
                    .vFCP = utilitarios.CalculaPorcentagem(total, cadastro.Produtos.GrupoFiscal.PFCP)
                End If

                vICMS += .vICMS
                _icmsDebito = .vICMS
            End With

            icmsBasico = is00

            Return icmsBasico
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the id of the first gw_nfce_serie row for the store as the series, inserting a row
    ''' when none exists. NFCeGeraNumero deletes older series rows when it rolls over, so the store
    ''' normally has just one row.
    ''' </summary>
    Function NFCeGeraSerie() As Integer
        Try
            Inicializar()
            Dim id As Double = 0
            Dim dt As New DataTable
            Dim dti As New DataTable
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfce_serie where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            If dt.Rows.Count > 0 Then : Return dt.Rows(0)("id") : End If

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfce_serie (idloja) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
            ' After the insert, the newest row for the store is read back; failing that, the
            ' series cannot be found and the call throws.
            dti = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfce_serie where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            If dti.Rows.Count > 0 Then : Return dti.Rows(0)("id") : End If

            Throw New Exception("SÉRIE NÃO ENCONTRADA")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Draws the next document number from the AUTO_INCREMENT id of gw_nfce_numero. It inserts a
    ''' row tagged with a new GUID, reads that row's id and returns it.
    ''' </summary>
    Function NFCeGeraNumero() As Integer
        Try
            Inicializar()
            Dim id As Double = 0
            Dim dt As New DataTable
            Dim dtid As New DataTable
            ' The GUID marks this call's row, so concurrent callers each read back their own id.
            Dim guid As String = utilitarios.GetGuid
            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If
Gerar:

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfce_numero (idloja,guid) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & guid & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfce_numero where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and guid='" & guid & "' order by id desc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

            If dt.Rows.Count > 0 Then
                ' Beyond nine digits the numbering rolls over. A new series row is added, older
                ' series rows of the store are removed, and the whole number table, every store's
                ' rows included, is emptied. AUTO_INCREMENT is reset to 1 and the insert is
                ' retried with the same GUID, so it gets id 1.
                If dt.Rows(0)("id") > 999999999 Then
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfce_serie (idloja) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "')", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                    dtid = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfce_serie where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")

                    If dtid.Rows.Count > 0 Then
                        utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfce_serie where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id<'" & dtid.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfce_numero", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                        utilitarios.RealizaConecaoMysqlDataTable("ALTER TABLE gw_nfce_numero AUTO_INCREMENT = 1", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                    Else
                        Throw New Exception("Erro ao gerar a série da NFCe")
                    End If
                    GoTo Gerar
                End If
                ' Rows below the returned id are deleted for this store only. An insert that
                ' yields 1235 removes rows up to 1234, and the document is numbered 1235.
                utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfce_numero where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id<'" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.MySql, "", "evrafen")
                Return dt.Rows(0)("id")
            End If

            Throw New Exception("NAO FOI POSSÍVEL SELECIONAR O NUMERO DO RPS")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the emitter group from the licence data, checking each required field in turn and
    ''' throwing with a specific message at the first one missing or malformed. Names and address
    ''' parts are accent-stripped and length-limited.
    ''' </summary>
    Public Function CarregaDadosEmitente() As Informacoes.Emitente.emit
        Try

            Inicializar()
            Dim codigoMunicipio As String = ""
            Dim dt As New DataTable
            Dim det As New Informacoes.Emitente.emit

            If licenca.ObterDadosLicenca = False Then : Throw New Exception("Não foi possível obter os dados da licença!") : End If


            det.enderEmit = New Informacoes.Emitente.enderEmit()

            If licenca.Cliente(0).DadosFiscais.Cnpj = "" Then
                Throw New Exception("Cnpj do Emitente inválido! " & licenca.Cliente(0).DadosFiscais.Cnpj)
            End If

            If utilitarios.ValidacaoCPFCNPJ(licenca.Cliente(0).DadosFiscais.Cnpj) = False Then
                Throw New Exception("Cpf/Cnpj do Emitente inválido! " & licenca.Cliente(0).DadosFiscais.Cnpj)
            End If


            ' After the digit check, length decides the field: 11 characters go to CPF, 14 to
            ' CNPJ, anything else throws.
            Select Case Len(licenca.Cliente(0).DadosFiscais.Cnpj)
                Case 11 : det.CPF = licenca.Cliente(0).DadosFiscais.Cnpj
                Case 14 : det.CNPJ = licenca.Cliente(0).DadosFiscais.Cnpj
                Case Else : Throw New Exception("Dados de identicação Cpf/Cnpj inválido! " & licenca.Cliente(0).DadosFiscais.Cnpj)
            End Select

            If licenca.Cliente(0).DadosFiscais.RazaoSocial = "" Then
                Throw New Exception("Não foi informado a Razão Social do Emitente!")
            End If

            ' In homologation the legal name is replaced by the fixed test text; the trade name is
            ' still sent as configured.
            If configuracaoDll.Geral.NfceHomologacao Then
                det.xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
            Else
                det.xNome = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).DadosFiscais.RazaoSocial, 60)
            End If

            If licenca.Cliente(0).DadosFiscais.Fantasia = "" Then
                Throw New Exception("Não foi informado o nome Fantasia do Emitente!")
            End If

            det.xFant = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).DadosFiscais.Fantasia, 60)

            If licenca.Cliente(0).DadosFiscais.InscricaoEstadual = "" Then
                Throw New Exception("Inscrição estadual do Emitente não foi informada!")
            End If

            det.IE = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).DadosFiscais.InscricaoEstadual, 14)

            If licenca.Cliente(0).Endereco.Endereco = "" Then
                Throw New Exception("Endereço do Emitente não informado!")
            End If

            det.enderEmit.xLgr = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).Endereco.Endereco, 60)

            If licenca.Cliente(0).Endereco.Numero = "" Then
                Throw New Exception("Numero do endereço do Emitente não informado!")
            End If

            det.enderEmit.nro = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).Endereco.Numero, 60)

            If licenca.Cliente(0).Endereco.Complemento <> "" Then
                det.enderEmit.xCpl = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).Endereco.Complemento, 60)
            End If

            If licenca.Cliente(0).Endereco.Bairro = "" Then
                Throw New Exception("Bairro do Emitente não informado!")
            End If

            det.enderEmit.xBairro = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).Endereco.Bairro, 60)

            If licenca.Cliente(0).Endereco.Uf = "" Then
                Throw New Exception("Estado do Emitente não informado!")
            End If

            If Not Len(licenca.Cliente(0).Endereco.Uf) = 2 Then
                Throw New Exception("Estado do Emitente inválido diferete de 2 caracteres: " & licenca.Cliente(0).Endereco.Uf)
            End If


            If licenca.Cliente(0).Endereco.Cidade = "" Then
                Throw New Exception("Cidade do Emitente não informado!")
            End If

            ' The city and the Uf field must yield a 7-character municipality code. The UF value
            ' written below comes from the Estado field instead.
            codigoMunicipio = utilitarios.ObterCodigoMunicipio7Digitos(licenca.Cliente(0).Endereco.Cidade, licenca.Cliente(0).Endereco.Uf)

            If Not Len(codigoMunicipio) = 7 Then
                Throw New Exception("Erro ao obter o código do municipio do Emitente: " & codigoMunicipio)
            End If


            det.enderEmit.cMun = codigoMunicipio
            det.enderEmit.xMun = utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).Endereco.Cidade, 60)

            det.enderEmit.UF = funcoesLocais.ObterEstadoClasse(licenca.Cliente(0).Endereco.Estado)

            ' The postal code must be exactly 8 characters, so a formatted value with a dash fails
            ' here.
            If Not Len(licenca.Cliente(0).Endereco.Cep) = 8 Then
                Throw New Exception("Cep do Emitente inválido diferente de 8 caracteres: " & licenca.Cliente(0).Endereco.Cep)
            End If

            det.enderEmit.CEP = licenca.Cliente(0).Endereco.Cep
            ' The country code is sent together with xPais "BRASIL" below.
            det.enderEmit.cPais = CType("1058", Integer?)
            det.enderEmit.xPais = "BRASIL"

            If licenca.Cliente(0).DadosFiscais.DddFixo = "" Then
                Throw New Exception("Ddd do Emitente não informado!")
            End If

            If licenca.Cliente(0).DadosFiscais.TelefoneFixo = "" Then
                Throw New Exception("Telefone do Emitente não informado!")
            End If

            ' Area code and number are joined, cut to 14 characters and converted to Int64: "12"
            ' and "34567890" give 1234567890. Any non-digit character makes the conversion fail
            ' and throw.
            det.enderEmit.fone = CType(utilitarios.TrataTextoSemAcentuacaoComLimitador(licenca.Cliente(0).DadosFiscais.DddFixo & licenca.Cliente(0).DadosFiscais.TelefoneFixo, 14), Int64?)


            ' NormalLucroReal maps to CRT 3; Simples Nacional and every other regime map to 1.
            Select Case licenca.Cliente(0).DadosFiscais.RegimeEmpresa
                Case GwLicenca.RegimeEmpresaEnum.NormalLucroReal : det.CRT = 3
                Case GwLicenca.RegimeEmpresaEnum.SimplesNacional : det.CRT = 1
                Case Else : det.CRT = 1
            End Select

            Return det
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Decides whether a service status code counts as success; any code not listed returns False.
    ''' The string is compared with numeric cases, so VB converts it to a number first: "100"
    ''' matches. Non-numeric text throws and is rethrown with its message.
    ''' </summary>
    Function TrataRetorno(cStat As String) As Boolean
        Try
            Inicializar()

            Select Case cStat
                Case 100 : Return True ' Autorizado o uso
                Case 101 : Return True ' Cancelado
                Case 102 : Return True ' Inutilização de número homologado 
                Case 103 : Return True ' Lote recebido com sucesso
                Case 104 : Return True ' Lote processado 
                Case 105 : Return False ' Lote em processamento
                Case 106 : Return False ' Lote não localizado 
                Case 107 : Return True ' Serviço em Operação
                Case 108 : Return False ' Serviço Paralisado Momentaneamente (curto prazo)
                Case 109 : Return False ' Serviço Paralisado sem Previsão
                Case 110 : Return False ' Uso Denegado 
                Case 111 : Return False ' Consulta cadastro com uma ocorrência
                Case 112 : Return False ' Consulta cadastro com mais de uma ocorrência
                Case 124 : Return True ' Autorizado o uso de NF-e, autorização em contingência FS-DA , aguardando regularização de irregularidade atrelada ao remetente .Contingência FS-DA: Dado Avulso
                Case 128 : Return True ' Lote de Evento Processado
                Case 135 : Return True ' Evento registrado e vinculado a NF-e
                Case 136 : Return True ' Evento registrado, mas não vinculado a NF-e
                Case 137 : Return False ' Nenhum documento localizado para o Destinatário
                Case 138 : Return True ' Documento localizado para o Destinatário.
                Case 139 : Return True ' Pedido de Download processado.
                Case 140 : Return True ' Download disponibilizado.
                Case 142 : Return False ' Id de CSC inválido
                Case 150 : Return True ' Autorizada fora do prazo. código de STATO RETORNO WEBSERVICE SEFAZ
                Case 151 : Return True ' Cancelamento de NF-e homologado fora do prazo.
                Case Else : Return False
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escapes text for the single-quoted SQL literals built in this class: backslashes and single
    ''' quotes are doubled, so "a'b\c" becomes "a''b\\c". Nothing becomes an empty string.
    ''' </summary>
    Private Function TextoSql(valor As String) As String
        If valor Is Nothing Then : Return "" : End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
