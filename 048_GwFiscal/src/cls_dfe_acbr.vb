' Drives an ACBrLib NFe component to issue, sign, send, cancel, void and print NF-e and NFC-e
' documents, to send recipient events, and to download documents issued against the store's CNPJ,
' recording each step in MySQL tables through CytaRio.Funcoes. Inicializar builds the
' configuration, licence, utility helpers and the ACBr component only when each field is still
' Nothing, then ConfiguraDFe applies settings, so almost every public method shares that state
' after calling Inicializar first. Emissao is the main issuing path: issuer adjustment, load,
' record, validate, sign, send or fall back to contingency, then TratamentoNFe.
' GetNotasEmitidasContraCnpj runs the distribution cycle: hourly throttle, last NSU, query, one
' row per document, optional acknowledgement event, then NSU and timestamp updates.
Imports ACBrLib.Core.DFe
Imports ACBrLib.NFe
Imports System.IO
Imports CytaRio

Partial Public Class cls_dfe_acbr
    ''' <summary>
    ''' Loaded by Inicializar for _idLoja and read for both Geral and Caixa settings; Emissao also
    ''' writes NfeAssincrono, NfceStatusOffLine and NfceOffLine on it, so later calls on the same
    ''' instance see those changed values.
    ''' </summary>
    Public _configuracao As MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Only Cliente(0) is ever read from the licence; it supplies the CNPJ, trade and legal names,
    ''' phone, site and UF used in SQL updates, events and component settings.
    ''' </summary>
    Private _licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Created lazily by Inicializar and configured by ConfiguraDFe, but ImpressaoNFe and GerarPdf
    ''' replace it with a new instance that never goes through ConfiguraDFe.
    ''' </summary>
    Public _nfe As Global.ACBrLib.NFe.ACBrNFe
    ''' <summary>
    ''' Helper object used for every MySQL statement, folder creation, file upload and download, and
    ''' date and money formatting in this class.
    ''' </summary>
    Private _utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' Store id passed to the configuration loader and used as the idloja filter or value in nearly
    ''' every SQL statement.
    ''' </summary>
    Private _idLoja As Long
    ''' <summary>
    ''' Note to be issued; ConfiguraDFe reads its model to choose the environment,
    ''' ModificaDadosMultNFCe edits its issuer block, and EmitirNfceOffline replaces it with the
    ''' re-signed contingency note.
    ''' </summary>
    Public _nota As NotaFiscal
    ''' <summary>
    ''' Created once per instance; Emissao fills and returns this same object, so two successful
    ''' emissions on one instance return the same reference.
    ''' </summary>
    Private _retorno As New retornoDFe
    Dim sat As cls_fiscal_sat
    ''' <summary>
    ''' Emission parameters (module, fiscal module, order number, operator); only the third
    ''' constructor sets it, and Emissao reads it from its first line.
    ''' </summary>
    Dim _parametros As cls_fiscal_parametro

    ''' <summary>
    ''' Use for work that issues no note, such as distribution, events, cancellation and printing;
    ''' with _nota left Nothing, ConfiguraDFe picks the environment from the NF-e homologation flag.
    ''' </summary>
    Sub New(idloja As Long)
        _idLoja = idloja
    End Sub

    ''' <summary>
    ''' Leaves _parametros as Nothing, so Emissao, which reads _parametros.ModuloFiscal first, needs
    ''' the three-argument constructor.
    ''' </summary>
    Sub New(idloja As Long, nota As ACBrLib.NFe.NotaFiscal)
        _idLoja = idloja
        _nota = nota
    End Sub

    ''' <summary>
    ''' Full constructor that Emissao needs: the note to load plus the parameters that drive module
    ''' mapping and the gw_fiscal record.
    ''' </summary>
    Sub New(idloja As Long, nota As ACBrLib.NFe.NotaFiscal, parametros As cls_fiscal_parametro)
        _idLoja = idloja
        _nota = nota
        _parametros = parametros
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a single-quoted MySQL
    ''' literal; Nothing gives an empty string. Example: O'Neil becomes O''Neil and a\b becomes
    ''' a\\b. Numeric ids in the SQL below are concatenated without passing through it.
    ''' </summary>
    Private Function EscapaSql(valor As Object) As String
        If IsNothing(valor) Then
            Return ""
        End If
        Return valor.ToString().Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Any exception is swallowed, including the null reference raised when Inicializar never
    ''' created _nfe, so calling this more than once or on an unused instance raises nothing.
    ''' </summary>
    Sub Finalizar()
        Try
            If _nfe.IsClosed = False Then
                _nfe.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each dependency is built only while its field is Nothing, so repeated calls reuse the same
    ''' objects. Because _nfe is created once, isNFCe only matters on the first call that creates
    ''' it: Inicializar() followed by Inicializar(True) leaves the model as NF-e.
    ''' </summary>
    Sub Inicializar(Optional isNFCe As Boolean = False)
        Try
            If IsNothing(_configuracao) Then
                _configuracao = New MireVel.Configuracao.Funcoes()

                ' The field is already assigned when this check fails, so a later call on the same
                ' instance skips the load instead of retrying it.
                If _configuracao.ObterConfiguracao(_idLoja) = False Then
                    Throw New Exception("DFe erro ao carregar configuração!")
                End If
            End If

            If IsNothing(_licenca) Then
                _licenca = New GwLicenca.Gw.Licenca()
                If _licenca.ObterDadosLicenca = False Then
                    Throw New Exception("Erro ao carregar licença!")
                End If
                ' Runs only after the licence loads, pointing its company data at this store
                ' before Cliente(0) is read anywhere.
                _licenca.AlteraDadosEmpresa(_idLoja)
            End If

            If IsNothing(_utilitarios) Then
                _utilitarios = New CytaRio.Funcoes()
                _utilitarios.ObterConfigServidor()
                _utilitarios.ObterVersaoSistema()
            End If

            ' Runs on every call, outside the lazy blocks, so the default folders are recreated if
            ' they were removed.
            _utilitarios.CriaPastaPadraoSistema()

            If IsNothing(_nfe) Then
                _nfe = New Global.ACBrLib.NFe.ACBrNFe("", "")
                ' ModeloDF must be set before ConfiguraDFe, which branches on it to choose between
                ' the alternate NFC-e issuer's CSC, CNPJ and certificate and the licence's own.
                _nfe.Config.ModeloDF = Global.ACBrLib.Core.NFe.ModeloNFe.mdNFe
                If isNFCe Then
                    _nfe.Config.ModeloDF = Global.ACBrLib.Core.NFe.ModeloNFe.mdNFCe
                End If

                ConfiguraDFe()
            End If
        Catch ex As Exception
            ' Wraps only the message, so callers get a plain Exception without the original type
            ' or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the configured PFX from the Certificado folder under the startup path, takes its
    ''' serial number and looks for the entry in the component's certificate list with the same
    ''' NumeroSerie. With no match the empty InfoCertificado created below is returned rather than
    ''' Nothing.
    ''' </summary>
    Function GetInfoCertificado() As Global.ACBrLib.Core.DFe.InfoCertificado
        Try
            Dim retorno As New Global.ACBrLib.Core.DFe.InfoCertificado
            Inicializar()

            Dim cert As New System.Security.Cryptography.X509Certificates.X509Certificate(Application.StartupPath & "\Certificado\" & _configuracao.Geral.CertificadoProvedor, _configuracao.Geral.CertificadoSenha)

            Dim certificados() As Global.ACBrLib.Core.DFe.InfoCertificado = _nfe.ObterCertificados
            For Each itemCert In certificados
                ' Plain string equality, so both sides must use the same serial formatting and
                ' letter case for a match.
                If itemCert.NumeroSerie = cert.GetSerialNumberString() Then
                    retorno = itemCert
                    Exit For
                End If
            Next

            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a fresh component for printing instead of calling Inicializar, so ConfiguraDFe is not
    ''' applied to it by this class, and _nfe stays pointing at this instance afterwards.
    ''' </summary>
    Sub ImpressaoNFe(caminhoXml As String)
        Try
            _nfe = New Global.ACBrLib.NFe.ACBrNFe("", "")
            _nfe.CarregarXML(caminhoXml)

            _nfe.Imprimir("", 1, "", True)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Downloads documents issued against the licence CNPJ at most once an hour and stores one row
    ''' per access key. The NSU is saved only after every document of a batch is handled, so when
    ''' SetNotasEmitidas throws midway the same batch is requested again on the next run, and its
    ''' select-by-key check keeps rows from being duplicated.
    ''' </summary>
    Public Sub GetNotasEmitidasContraCnpj()
        Try
            Dim nsu As Long = 0

            ' A second configuration loaded with id 0, with its result ignored, and read only for
            ' the automatic acknowledgement flag below; the store configuration in _configuracao
            ' is not consulted for it.
            Dim configuracao As New MireVel.Configuracao.Funcoes()
            configuracao.ObterConfiguracao(0)

            Inicializar()

            ' Returns when the last check is under an hour old; SetHorarioConsulta is skipped on
            ' this path, so the stored time is not moved forward.
            If IsPermitidoBaixa() = False Then
                Return
            End If

            ' Zero when the store has no gw_nfe_nsu row, so the first query starts from the
            ' beginning of the sequence.
            nsu = GetUltNSU()
            ' The licence UF becomes a two-digit state code and the licence CNPJ is the recipient
            ' whose documents are requested.
            Dim response As Global.ACBrLib.Core.DFe.DistribuicaoDFeResposta(Of Global.ACBrLib.NFe.TipoEventoNFe) = _nfe.DistribuicaoDFePorUltNSU(_utilitarios.ObterCodigoEstado2Digitos(_licenca.Cliente(0).Endereco.Uf), _licenca.Cliente(0).DadosFiscais.Cnpj, nsu)

            ' Only status 138 stores documents; any other status stores nothing, though 137 still
            ' advances the NSU below.
            If response.CStat = 138 Then

                For Each itemNota In response.ResDFeResposta
                    SetNotasEmitidas(itemNota)

                    ' An acknowledgement failure is only logged, so one rejected event does not
                    ' stop storing the remaining documents; a failure in SetNotasEmitidas, outside
                    ' this block, ends the whole loop.
                    Try
                        If configuracao.Geral.NfeMonitoraCnpjCiencia Then
                            ' Fixed operator code and name mark these automatic events in the
                            ' gw_nfe_cce rows written by TratamentoRetornoEvento.
                            SetEventoManifestacao(Global.ACBrLib.NFe.TipoEventoNFe.teCienciaOperacao, itemNota.chDFe, 9999, "GERENCIADOR WEB")
                        End If
                    Catch ex As Exception
                        _utilitarios.GravaErroGeral(ex)
                    End Try
                Next

                ' SetUltNSU throws when either value is zero or less, which would skip
                ' SetHorarioConsulta and reach the outer catch.
                SetUltNSU(response.ultNSU, response.maxNSU)
            End If

            If response.CStat = 137 Then
                SetUltNSU(response.ultNSU, response.maxNSU)
            End If

            ' Reached for every returned status, not only 137 and 138, so any answer counts as a
            ' check for the hourly throttle.
            SetHorarioConsulta()
            _nfe.Close()
        Catch ex As Exception
            ' Closing is attempted on failure too; a failure to close is ignored so the original
            ' exception is the one rethrown.
            Try
                _nfe.Close()
            Catch exa As Exception
            End Try
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one gw_nfe_nsu_horario row per store: select, insert when absent, select again to get
    ''' the id, then update names and the server time. When several rows exist, only the first
    ''' returned is updated.
    ''' </summary>
    Private Sub SetHorarioConsulta()
        Try
            Dim tabela As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_nsu_horario where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If tabela.Rows.Count <= 0 Then
                _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_nsu_horario (idloja) values ('" & _idLoja & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")
                tabela = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_nsu_horario where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                If tabela.Rows.Count <= 0 Then
                    Throw New Exception("erro ao gravar o horário da consulta!")
                End If
            End If
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_nsu_horario set fantasia='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',data_hora='" & _utilitarios.ObterDataHoraPadraoMysql() & "' where id='" & tabela.Rows(0)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same upsert pattern keyed by store and access key. The NSU is written only by the first
    ''' insert, while the update rewrites the other columns on every call, including status_arquivo
    ''' set back to PENDENTE even for a document already marked DISPONIVEL by DownloadXml.
    ''' </summary>
    Private Sub SetNotasEmitidas(nota As Global.ACBrLib.Core.DFe.ResDFeResposta)
        Try
            Dim tabela As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id,valor from gw_nfe_emitidas_contra where idloja='" & _idLoja & "' and chave='" & EscapaSql(nota.chDFe) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            If tabela.Rows.Count = 0 Then
                _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_emitidas_contra (idloja,chave,nsu) values ('" & _idLoja & "','" & EscapaSql(nota.chDFe) & "','" & EscapaSql(nota.NSU) & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")

                tabela = _utilitarios.RealizaConecaoMysqlDataTable("select id,valor from gw_nfe_emitidas_contra where idloja='" & _idLoja & "' and chave='" & EscapaSql(nota.chDFe) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                If tabela.Rows.Count = 0 Then
                    Throw New Exception("erro ao gravar a nota fiscal!")
                End If
            End If

            ' Entry type maps to ENTRADA, any other type to SAIDA; the total is formatted with two
            ' decimals, and the issuer name goes through RemoveAcentuacao before escaping.
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_emitidas_contra set fantasia='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',data_hora='" & _utilitarios.ObterDataHoraPadraoMysql() & "',cnpj='" & EscapaSql(nota.CNPJCPF) & "',ie='" & EscapaSql(nota.IE) & "',situacao='" & GetEnumSituacaoDFe(nota.cSitNFe) & "',data_emissao='" & _utilitarios.FormataDataHoraMysql(nota.dhEmi) & "',digval='" & EscapaSql(nota.digVal) & "',numero_protocolo='" & EscapaSql(nota.nProt) & "',status_arquivo='PENDENTE',tipo_nf='" & IIf(nota.tpNF = Global.ACBrLib.Core.NFe.TipoNFe.tnEntrada, "ENTRADA", "SAIDA") & "',valor='" & _utilitarios.FormataMoedaMysql(nota.vNF, 2, True) & "',nome='" & EscapaSql(_utilitarios.RemoveAcentuacao(nota.xNome, False, True, 99, True, True, False, False, False)) & "' where id='" & tabela.Rows(0)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Four situations map to fixed words; any other value, including an unset one, is stored as
    ''' SEM STATUS.
    ''' </summary>
    Private Function GetEnumSituacaoDFe(situacao As Global.ACBrLib.Core.DFe.SituacaoDFe) As String
        Try
            Select Case situacao
                Case ACBrLib.Core.DFe.SituacaoDFe.sdAutorizada
                    Return "AUTORIZADA"
                Case Global.ACBrLib.Core.DFe.SituacaoDFe.sdCancelada
                    Return "CANCELADA"
                Case Global.ACBrLib.Core.DFe.SituacaoDFe.sdDenegada
                    Return "DENEGADA"
                Case Global.ACBrLib.Core.DFe.SituacaoDFe.sdEncerrada
                    Return "ENCERRADA"
                Case Else
                    Return "SEM STATUS"
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Rejects zero or negative values before touching the table, then ensures a row exists for the
    ''' store. The final update filters by idloja rather than by id, so every row of the store
    ''' receives the same values.
    ''' </summary>
    Private Sub SetUltNSU(ultNsu As Long, maxNsu As Long)
        Try
            If ultNsu <= 0 Or maxNsu <= 0 Then
                Throw New Exception("Nsu inválido!")
            End If

            Dim nsu1 As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_nsu where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If nsu1.Rows.Count <= 0 Then
                _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_nsu (idloja) values ('" & _idLoja & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")
                nsu1 = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_nsu where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                If nsu1.Rows.Count <= 0 Then
                    Throw New Exception("erro ao gravar o nsu")
                End If
            End If

            _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_nsu set fantasia='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.Fantasia) & "',razao='" & EscapaSql(_licenca.Cliente(0).DadosFiscais.RazaoSocial) & "',max_nsu='" & maxNsu & "',ult_nsu='" & ultNsu & "',data_hora='" & _utilitarios.ObterDataHoraPadraoMysql() & "' where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Takes the highest ult_nsu stored for the store and returns 0 when none exists.
    ''' </summary>
    Private Function GetUltNSU() As Long
        Try
            Dim ultNsu As Long = 0
            Dim NSU As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select ult_nsu from gw_nfe_nsu where idloja='" & _idLoja & "' order by ult_nsu desc limit 0,1", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If NSU.Rows.Count > 0 Then
                ultNsu = NSU.Rows(0)("ult_nsu")
            End If
            Return ultNsu

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Allows a download when the store has no timestamp row, or when at least a full hour has
    ''' passed since data_hora. Example: stored 10:15 and now 11:14 gives 0.98 hours, so False; at
    ''' 11:15 it gives 1.0, so True.
    ''' </summary>
    Private Function IsPermitidoBaixa() As Boolean
        Try
            Dim agora As DateTime = DateTime.Now
            Dim banco As DateTime = DateTime.Now
            Dim tabela As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select data_hora from gw_nfe_nsu_horario where idloja='" & _idLoja & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            If tabela.Rows.Count = 0 Then
                Return True
            End If

            banco = tabela.Rows(0)("data_hora")
            Dim ts As TimeSpan = agora.Subtract(banco)
            If ts.TotalHours >= 1 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Pass-through to the component's registry query after making sure it is initialised.
    ''' </summary>
    Function GetConsultarCnpj(estado As String, cnpj As String) As ACBrLib.Core.DFe.ConsultaCadastroResposta
        Try
            Inicializar()
            Return _nfe.ConsultaCadastro(estado, cnpj)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends one recipient event for an access key. The event list is cleared first so only this
    ''' event goes out, each event type is built with sequence number 1, and an event type outside
    ''' the four cases loads nothing and leaves nomeEvento empty. The status column is written only
    ''' after TratamentoRetornoEvento returns, since it throws on any unaccepted answer.
    ''' </summary>
    Sub SetEventoManifestacao(evento As ACBrLib.NFe.TipoEventoNFe, chave As String, codigoOperador As Long, nomeOperador As String, Optional motivo As String = "")
        Try
            Dim nomeEvento As String = ""

            Inicializar()
            _nfe.LimparListaEventos()
            ' Fills DataHoraServidor, which the event time below uses, set two minutes before that
            ' reading.
            _utilitarios.ObterDataHoraServidor(False)

            Select Case evento
                Case Global.ACBrLib.NFe.TipoEventoNFe.teCienciaOperacao
                    nomeEvento = "CIENCIA"
                    _nfe.CarregarEvento(New Global.ACBrLib.NFe.EventoManifDestCiencia With {
                                      .chNFe = chave,
                                      .CNPJ = _licenca.Cliente(0).DadosFiscais.Cnpj,
                                      .cOrgao = 91,
                                      .dhEvento = _utilitarios.DataHoraServidor.AddMinutes(-2),
                                      .nSeqEvento = 1,
                                      .versaoEvento = "1.00"
                                      }
                    )

                Case Global.ACBrLib.NFe.TipoEventoNFe.teConfirmacaoOperacao
                    nomeEvento = "CONFIRMADO"
                    _nfe.CarregarEvento(New Global.ACBrLib.NFe.EventoManifDestConfirmacao With {
                                             .chNFe = chave,
                                             .CNPJ = _licenca.Cliente(0).DadosFiscais.Cnpj,
                                             .cOrgao = 91,
                                             .dhEvento = _utilitarios.DataHoraServidor.AddMinutes(-2),
                                             .nSeqEvento = 1,
                                             .versaoEvento = "1.00"
                                             }
                           )

                Case Global.ACBrLib.NFe.TipoEventoNFe.teDesconhecimentoOperacao
                    nomeEvento = "DESCONHECIMENTO"
                    _nfe.CarregarEvento(New Global.ACBrLib.NFe.EventoManifDestDesconhecimento With {
                                        .chNFe = chave,
                                        .CNPJ = _licenca.Cliente(0).DadosFiscais.Cnpj,
                                        .cOrgao = 91,
                                        .dhEvento = _utilitarios.DataHoraServidor.AddMinutes(-2),
                                        .nSeqEvento = 1,
                                        .versaoEvento = "1.00"
                                        }
                           )

                Case Global.ACBrLib.NFe.TipoEventoNFe.teOperacaoNaoRealizada
                    nomeEvento = "NAO REALIZADA"
                    _nfe.CarregarEvento(New Global.ACBrLib.NFe.EventoManifDestOperNaoRealizada With {
                                        .chNFe = chave,
                                        .CNPJ = _licenca.Cliente(0).DadosFiscais.Cnpj,
                                        .cOrgao = 91,
                                        .dhEvento = _utilitarios.DataHoraServidor.AddMinutes(-2),
                                        .nSeqEvento = 1,
                                        .versaoEvento = "1.00"
                                        }
                           )
            End Select

            ' Lot number comes from GetNumeroLote, so each event send uses a database-issued id.
            Dim retorno As Global.ACBrLib.NFe.EventoResposta = _nfe.EnviarEvento(GetNumeroLote)

            TratamentoRetornoEvento(retorno, codigoOperador, nomeOperador)

            ' No row count is checked, so an access key missing from gw_nfe_emitidas_contra just
            ' updates nothing.
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_emitidas_contra set status='" & nomeEvento & "' where idloja='" & _idLoja & "' and chave='" & EscapaSql(chave) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Throws Retorno vazio! for a missing response, missing list or empty list. Only the first
    ''' item's CStat decides acceptance (135, 136 or 573); after that every item is stored, whatever
    ''' its own status. Otherwise the first item's XMotivo becomes the exception message.
    ''' </summary>
    Private Sub TratamentoRetornoEvento(resp As Global.ACBrLib.NFe.EventoResposta, codigoOperador As Long, nomeOperador As String)
        Try
            If IsNothing(resp) Then
                Throw New Exception("Retorno vazio!")
            End If

            If IsNothing(resp.Items) Then
                Throw New Exception("Retorno vazio!")
            End If

            If resp.Items.Count = 0 Then
                Throw New Exception("Retorno vazio!")
            End If

            If resp.Items(0).CStat = 135 Or resp.Items(0).CStat = 136 Or resp.Items(0).CStat = 573 Then
                For Each item In resp.Items
                    ' A fresh GUID tags the inserted row so the select can find its id without
                    ' relying on the last inserted id of the connection.
                    Dim guid As String = _utilitarios.GetGuid()
                    _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_cce (guid,idloja) values ('" & guid & "','" & _idLoja & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")

                    Dim tabela As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_cce where idloja='" & _idLoja & "' and guid='" & guid & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                    If tabela.Rows.Count <= 0 Then
                        Throw New Exception("erro ao gravar o evento na nota fiscal!")
                    End If

                    ' XMotivo fills both the motive and justification columns, and numero_nota is
                    ' always 0 here since the note number is not known at this point.
                    _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_cce set codigo_operador='" & codigoOperador & "',nome_operador='" & EscapaSql(nomeOperador) & "',numero_nota='" & 0 & "',correcao_tpAmb='" & item.tpAmb.ToString() & "',correcao_verAplic='" & EscapaSql(item.VerAplic) & "',correcao_cOrgao='" & item.cOrgao & "',correcao_cStat='" & item.CStat & "',correcao_xMotivo='" & EscapaSql(item.XMotivo) & "',correcao_chNFe='" & EscapaSql(item.chNFe) & "',correcao_tpEvento='" & item.tpEvento.ToString() & "',correcao_xEvento='" & EscapaSql(item.xEvento) & "',correcao_nSeqEvento='" & item.nSeqEvento & "',correcao_CNPJDest='" & EscapaSql(item.CNPJDest) & "',correcao_dhRegEvento='" & _utilitarios.FormataDataHoraMysql(item.dhRegEvento) & "',correcao_nProt='" & EscapaSql(item.nProt) & "',correcao_justificativa='" & EscapaSql(item.XMotivo) & "',xml='" & EscapaSql(item.XML) & "' where id='" & tabela.Rows(0)("id") & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
                Next
            Else
                Throw New Exception(resp.Items(0).XMotivo)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row tagged with a GUID, reads the id the database gave it, then deletes the row;
    ''' that id is the lot number. The delete keeps gw_nfe_lote from growing.
    ''' </summary>
    Private Function GetNumeroLote() As Long
        Try
            Dim guid As String = _utilitarios.GetGuid()
            _utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_lote (guid) values ('" & guid & "')", TipoConexaoBancoDados.MySQL, "", "evrafen")

            Dim tabela As DataTable = _utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nfe_lote where guid='" & guid & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            If tabela.Rows.Count <= 0 Then
                Throw New Exception("erro ao gerar o numero do lote!")
            End If

            _utilitarios.RealizaConecaoMysqlDataTable("delete from gw_nfe_lote where guid='" & guid & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

            ' The id cell is an Object converted implicitly to Long on return.
            Return tabela.Rows(0)("id")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Downloads the XML by access key only when it is not already in the local log folder; a
    ''' non-138 answer throws its XMotivo. The file is then uploaded to Compras/&lt;store&gt; on the
    ''' server and both the purchase entry and the received-document row get its download path.
    ''' </summary>
    Function DownloadXml(codigoEstado As Integer, cnpj As String, chave As String) As Boolean
        Try
            Dim pastas As New List(Of String)
            Dim arquivo As String = ""
            Inicializar()
            If ExisteXml(chave) = False Then
                Dim response As Global.ACBrLib.Core.DFe.DistribuicaoDFeResposta(Of Global.ACBrLib.NFe.TipoEventoNFe) = _nfe.DistribuicaoDFePorChave(codigoEstado, cnpj, chave)
                If response.CStat <> 138 Then
                    Throw New Exception(response.XMotivo)
                End If
                _nfe.CarregarXML(Application.StartupPath & "\Sat\NFeNFCe\Log\NFe\" & response.arquivo)

                pastas.Add("Compras")
                ' The Long store id is converted implicitly to a folder name string.
                pastas.Add(_idLoja)
                _utilitarios.CriaPastaProvedorIIS(pastas)

                arquivo = response.arquivo
            End If
            ' When the XML was already on disk the name is rebuilt from the key: key K gives
            ' K-nfe.xml, the same name ExisteXml checks. On that path the remote folder is not
            ' created.
            arquivo = IIf(String.IsNullOrEmpty(arquivo), chave & "-nfe.xml", arquivo)

            _utilitarios.UpLoadArquivo(_utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/UpLoadFile/?diretorio=Compras/" & _idLoja & "/", Application.StartupPath & "\Sat\NFeNFCe\Log\NFe\" & arquivo)
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_compras_entrada set caminho_xml='/GwApiPdv/api/util/download/?arquivo=Compras/" & _idLoja & "/" & EscapaSql(arquivo) & "' where idloja='" & _idLoja & "' and chave_nfe='" & EscapaSql(chave) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            ' Filters by key only, not by store, so every gw_nfe_emitidas_contra row with that key
            ' is marked DISPONIVEL.
            _utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_emitidas_contra set status_arquivo='DISPONIVEL',caminho_arquivo='/GwApiPdv/api/util/download/?arquivo=Compras/" & _idLoja & "/" & EscapaSql(arquivo) & "' where chave='" & EscapaSql(chave) & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Looks only in the startup path log folder, under the name the component gives a downloaded
    ''' NF-e, key followed by -nfe.xml.
    ''' </summary>
    Function ExisteXml(chave As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\Sat\NFeNFCe\Log\NFe\" & chave & "-nfe.xml") Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Clears the list before loading so the component holds just this XML; the shared _nfe is
    ''' returned, so anything the caller does to it changes this object's component too.
    ''' </summary>
    Function CarregaClasseDfe(caminhoXml As String) As ACBrLib.NFe.ACBrNFe
        Try
            Inicializar()
            _nfe.LimparLista()
            _nfe.CarregarXML(caminhoXml)
            Return _nfe
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True only for status 107; any other status returns False rather than throwing. isNFCe only
    ''' matters when _nfe has not yet been created.
    ''' </summary>
    Function StatusServico(Optional isNFCe As Boolean = False) As Boolean
        Try
            Inicializar(isNFCe)
            Dim servico As Global.ACBrLib.Core.DFe.StatusServicoResposta = _nfe.StatusServico()

            If servico.CStat = 107 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Voids a number range for the current local year using the licence CNPJ; the enum value
    ''' Nota_Fiscal_Eletronica sends model 55 and any other model sends 65.
    ''' </summary>
    Function SetInutilizacaoNumeracao(motivo As String, serie As Long, inicio As Long, final As Long, modelo As GwEnum.Enuns.DFeModeloDocumento) As Global.ACBrLib.NFe.InutilizarNFeResposta
        Try
            Inicializar()

            Dim retorno As Global.ACBrLib.NFe.InutilizarNFeResposta = _nfe.Inutilizar(_licenca.Cliente(0).DadosFiscais.Cnpj, motivo, Date.Now.Year, IIf(modelo = GwEnum.Enuns.DFeModeloDocumento.Nota_Fiscal_Eletronica, 55, 65), serie, inicio, final)

            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Cancels with the licence CNPJ and a fixed last argument of 1; the raw response is returned
    ''' for the caller to check.
    ''' </summary>
    Function SetCancelamentoDFe(chaveDFe As String, motivo As String) As Global.ACBrLib.NFe.CancelamentoNFeResposta
        Try
            Inicializar()

            Dim retorno As Global.ACBrLib.NFe.CancelamentoNFeResposta = _nfe.Cancelar(chaveDFe, motivo, _licenca.Cliente(0).DadosFiscais.Cnpj, 1)
            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Copies the caller's correction event into a new EventoCCe after clearing the event list,
    ''' sends it with a fixed lot of 1 instead of GetNumeroLote, and returns the raw response
    ''' without TratamentoRetornoEvento, so the caller must check the status.
    ''' </summary>
    Function SetEventoDFeCartaCorrecao(evento As ACBrLib.NFe.EventoCCe) As ACBrLib.NFe.EventoResposta
        Try
            Inicializar()
            _nfe.LimparListaEventos()
            _nfe.CarregarEvento(New ACBrLib.NFe.EventoCCe With {
                .chNFe = evento.chNFe,
                .CNPJ = evento.CNPJ,
                .cOrgao = evento.cOrgao,
                .dhEvento = evento.dhEvento,
                .nSeqEvento = evento.nSeqEvento,
                .versaoEvento = evento.versaoEvento,
                .xCorrecao = evento.xCorrecao.ToString()
                }
                )
            Dim retorno As Global.ACBrLib.NFe.EventoResposta = _nfe.EnviarEvento(Convert.ToInt32(1))
            Return retorno

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Inicializar runs before the file check, so configuration and certificate errors surface
    ''' first. The component is then replaced, printed to PDF, closed and disposed; _nfe still
    ''' refers to that disposed object, and Inicializar will not rebuild it because the field is not
    ''' Nothing, so this instance should not be reused afterwards.
    ''' </summary>
    Sub GerarPdf(caminhoXml As String)
        Try
            Inicializar()

            If Not File.Exists(caminhoXml) Then
                Throw New Exception("Xml não encontrado!")
            End If

            _nfe = New Global.ACBrLib.NFe.ACBrNFe("", "")
            _nfe.CarregarXML(caminhoXml)
            _nfe.ImprimirPDF()
            _nfe.Close()
            _nfe.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' For NFC-e notes only, and only when the alternate issuer is enabled and its certificate
    ''' password is set, overwrites the note's issuer block with the Caixa settings for that issuer.
    ''' NF-e notes and disabled settings leave _nota untouched.
    ''' </summary>
    Private Sub ModificaDadosMultNFCe()
        Try
            Inicializar()

            If _nota.Identificacao.modelo = Global.ACBrLib.Core.NFe.ModeloNFe.mdNFCe Then
                If Not _configuracao.Caixa.NfceHabilitaMult Then
                    Exit Sub
                End If

                If String.IsNullOrEmpty(_configuracao.Caixa.NFCeSenhaCertificadoMult) Then
                    Exit Sub
                End If

                Inicializar(True)
                ' Emitente.CNPJCPF is assigned three times in this block; the later assignment
                ' from NFCeCnpjMult is the value that stays, while InfRespTec.CNPJ keeps the
                ' literal.
                _nota.Emitente.CNPJCPF = _configuracao.Caixa.NFCeCnpjMult
                _nota.Emitente.CNPJCPF = "11111111000111"
                _nota.InfRespTec.CNPJ = "11111111000111"
                _nota.Emitente.IE = _configuracao.Caixa.NFCeIeMult
                _nota.Emitente.IM = _configuracao.Caixa.NFCeImMult
                _nota.Emitente.CEP = _configuracao.Caixa.NFCeEmitenteCepMult
                ' The seven-digit municipality code is looked up from the configured city name and
                ' UF.
                _nota.Emitente.cMun = _utilitarios.ObterCodigoMunicipio7Digitos(_configuracao.Caixa.NfceMunicipoMult, _configuracao.Caixa.NfceUfMult)
                _nota.Emitente.CNPJCPF = _configuracao.Caixa.NFCeCnpjMult
                _nota.Emitente.cPais = 1058

                ' REGIME_NORMAL maps to CRT 3 and SIMPLES_NACIONAL to 1; any other text leaves the
                ' note's existing CRT.
                Select Case _configuracao.Caixa.NFCeCrtMult
                    Case "REGIME_NORMAL"
                        _nota.Emitente.CRT = 3

                    Case "SIMPLES_NACIONAL"
                        _nota.Emitente.CRT = 1
                End Select


                _nota.Emitente.cUF = _utilitarios.ObterCodigoEstado2Digitos(_configuracao.Caixa.NfceUfMult)
                _nota.Emitente.Fone = _configuracao.Caixa.NFCeFoneMult
                _nota.Emitente.IE = _configuracao.Caixa.NFCeIeMult
                If Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeImMult) Then
                    _nota.Emitente.IM = _configuracao.Caixa.NFCeImMult
                End If
                _nota.Emitente.nro = _configuracao.Caixa.NfceUfMult
                _nota.Emitente.UF = _configuracao.Caixa.NfceUfMult
                _nota.Emitente.xBairro = _configuracao.Caixa.NfceBairroMult
                _nota.Emitente.xCpl = ""
                If Not String.IsNullOrEmpty(_configuracao.Caixa.NfceComplementeMult) Then
                    _nota.Emitente.xCpl = _configuracao.Caixa.NfceComplementeMult
                End If
                _nota.Emitente.xFant = _configuracao.Caixa.NFCeFantasiaMult
                _nota.Emitente.xLgr = _configuracao.Caixa.NfceEnderecoMult
                _nota.Emitente.xMun = _configuracao.Caixa.NfceMunicipoMult

                ' Uses the NFC-e homologation flag; in production the legal name comes from the
                ' licence, not from the alternate issuer's NFCeRazaoSocialMult.
                If _configuracao.Geral.NfceHomologacao Then
                    _nota.Emitente.xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                Else
                    _nota.Emitente.xNome = _licenca.Cliente(0).DadosFiscais.RazaoSocial
                End If

                _nota.Emitente.xPais = "BRASIL"

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Issues _nota and returns the shared _retorno. A pending gw_fiscal row is written before
    ''' validation, so even a preview or a rejected note leaves a record. With isPreview the signed
    ''' note is printed and Nothing is returned without sending. Failures are classified in the
    ''' catch as rejected or pending by their message text and rethrown.
    ''' </summary>
    Function Emissao(isPreview As Boolean) As retornoDFe
        Dim HambienteTrabalho As CytaRio.HambienteTrabalhoEnum
        Dim respostaEnvio As ACBrLib.Core.DFe.EnvioRetornoResposta
        Dim tentativaEmissao As Integer = 0

        Try

            Dim mensagem As String = ""
            Dim chaveNota As String = ""
            Dim numeroLote As Long = 0
            Dim modulo As CytaRio.ModuloVendaEnum
            Dim EmissorFiscal As CytaRio.EmissorFiscalEnum
            Dim idLojaFiscal As Integer = 0


            ' The component is created as NFC-e only for the NFCE fiscal module, and only if it
            ' does not exist yet.
            Inicializar(IIf(_parametros.ModuloFiscal = TipoEmissorSistema.NFCE, True, False))

            ' Refreshes the shared server time used as both timestamps in the gw_fiscal record
            ' below.
            UtilitariosGlobal.ObterDataHoraServidor(False)
            Select Case _parametros.ModuloFiscal
                Case TipoEmissorSistema.ECF
                    EmissorFiscal = CytaRio.EmissorFiscalEnum.ECF
                Case TipoEmissorSistema.NFCE
                    EmissorFiscal = CytaRio.EmissorFiscalEnum.NFCE
                Case TipoEmissorSistema.NFE
                    EmissorFiscal = CytaRio.EmissorFiscalEnum.NFE
                Case TipoEmissorSistema.NFS
                    EmissorFiscal = CytaRio.EmissorFiscalEnum.NFSE
                ' The SAT case assigns nothing, leaving EmissorFiscal at its default value;
                ' unlisted modules map to NFSE.
                Case TipoEmissorSistema.SAT

                Case Else
                    EmissorFiscal = CytaRio.EmissorFiscalEnum.NFSE
            End Select

            ' Must run before CarregarNFe so the changed issuer data is what gets loaded, signed
            ' and sent.
            ModificaDadosMultNFCe()

            _nfe.CarregarNFe(_nota)

            ' Other environment values leave HambienteTrabalho at its default.
            Select Case _nota.Identificacao.tpAmb

                Case Global.ACBrLib.Core.DFe.TipoAmbiente.taHomologacao
                    HambienteTrabalho = CytaRio.HambienteTrabalhoEnum.Homologacao

                Case Global.ACBrLib.Core.DFe.TipoAmbiente.taProducao
                    HambienteTrabalho = CytaRio.HambienteTrabalhoEnum.Producao
            End Select


            Select Case _parametros.Modulo
                Case ModuloVenda.BALCAO
                    modulo = CytaRio.ModuloVendaEnum.BALCAO

                Case ModuloVenda.CARTAO
                    modulo = CytaRio.ModuloVendaEnum.CARTAO

                Case ModuloVenda.MESA
                    modulo = CytaRio.ModuloVendaEnum.MESA

                Case ModuloVenda.DELIVERY
                    modulo = CytaRio.ModuloVendaEnum.delivery

                Case Else
                    modulo = CytaRio.ModuloVendaEnum.BALCAO
            End Select

            idLojaFiscal = _idLoja
            ' The alternate store id is recorded only when all three hold: the feature is enabled,
            ' the note is NFC-e and the fiscal module is NFCE.
            If _configuracao.Caixa.NfceHabilitaMult = True And _nota.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _parametros.ModuloFiscal = TipoEmissorSistema.NFCE Then
                idLojaFiscal = _configuracao.Caixa.NFCeIdLojaMult
            End If


            ' The access key is the loaded note's ID with the NFe prefix removed; later status
            ' writes use this same key to find the row.
            UtilitariosGlobal.FiscalGravaDadosFiscal(_idLoja, _licenca.Cliente(0).DadosFiscais.Fantasia, _licenca.Cliente(0).DadosFiscais.RazaoSocial, _licenca.Cliente(0).DadosFiscais.NumeroCaixa, _parametros.NumeroPedido, _parametros.NumeroPedido, _parametros.CodigoOperador, _parametros.NomeOperador, UtilitariosGlobal.DataHoraServidor, UtilitariosGlobal.DataHoraServidor, EmissorFiscal, _nota.Identificacao.Serie, _nota.Identificacao.nNF, _parametros.NfeSerie, _nota.Total.vNF, CytaRio.StatusOperacaoEnum.Pendente, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), "", "", "", HambienteTrabalho, "", modulo, _parametros.MesaCartao, idLojaFiscal, _nota.Emitente.xNome, _nota.Emitente.xFant)

            ' An empty message means the rules passed; a message containing 712-Rejeição: is
            ' tolerated, and any other non-empty message aborts before signing.
            mensagem = _nfe.ValidarRegrasdeNegocios()
            If UtilitariosGlobal.ProcuraPalavra("712-Rejeição:", mensagem) = False Then
                If Not String.IsNullOrEmpty(mensagem) Then
                    Throw New Exception(mensagem)
                End If
            End If

            ' Signing comes before schema validation because the validated document is the signed
            ' one.
            _nfe.Assinar()
            _nfe.Validar()


            numeroLote = 0
            If isPreview Then
                _nfe.Imprimir("", 1, "", True)
                Return Nothing
            End If

            ' The configured value is overwritten: asynchronous by default, synchronous only for
            ' NFC-e from SC, and this change persists on _configuracao.
            _configuracao.Geral.NfeAssincrono = True
            If _nota.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.mdNFCe Then
                Select Case _nota.Emitente.UF
                    Case "SC"
                        _configuracao.Geral.NfeAssincrono = False
                    Case Else
                        _configuracao.Geral.NfeAssincrono = True
                End Select
            End If

            Dim st As CytaRio.StatusOperacaoEnum = CytaRio.StatusOperacaoEnum.ErroProcessamento

            ' Only SEFAZ and CONTIGENCIA are handled; for any other value nothing is sent and
            ' respostaEnvio is still Nothing when TratamentoNFe is reached.
            Select Case _configuracao.Geral.PadraoEmissaoNfce
                Case "SEFAZ"
                    Try
                        ' Lot number 0 is sent; on success the offline status flag is cleared.
                        respostaEnvio = _nfe.Enviar(numeroLote, False, _configuracao.Geral.NfeAssincrono, False)
                        _configuracao.Geral.NfceStatusOffLine = False
                    Catch ex As Exception
                        Try
                            respostaEnvio = EmitirNfceOffline(False, ex, EmissorFiscal)
                            ' After a contingency success the row is tagged ErroProcessamento with
                            ' the send error message, though the method continues as a success.
                            _utilitarios.FiscalGravaDadosFiscal(_idLoja, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), 0, ex.Message, st, "")
                        Catch exOffline As Exception
                            Throw ex
                        End Try
                    End Try

                Case "CONTIGENCIA"
                    Try
                        ' Forcing NfceOffLine lets EmitirNfceOffline proceed whenever the fiscal
                        ' module is NFCE, regardless of the stored setting.
                        _configuracao.Caixa.NfceOffLine = True
                        Dim emitCont As Exception = New Exception("ERRO NA EMISSÃO DE NFCE EM CONTIGÊNCIA!")
                        respostaEnvio = EmitirNfceOffline(True, emitCont, EmissorFiscal)
                        _utilitarios.FiscalGravaDadosFiscal(_idLoja, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), 0, emitCont.Message, st, "")

                    Catch exOffline As Exception
                        Throw exOffline
                    End Try
            End Select

            ' The asynchronous flag is passed as TratamentoNFe's isSincromo argument: True makes
            ' it read the Envio part, False the Retorno part; a contingency response fills both
            ' with status 100.
            TratamentoNFe(respostaEnvio, _configuracao.Geral.NfeAssincrono)

            _retorno.isSincromo = _configuracao.Geral.NfeAssincrono

            _retorno.nota = _nota
            _retorno.resposta = respostaEnvio
            Return _retorno

        Catch ex As Exception
            ' The stored message is cut to 99 characters: a 150-character message keeps its first
            ' 99. Text containing Rejeição marks the row Rejeitada and clears the offline flag;
            ' anything else marks it PendenteSefaz and sets the flag.
            Dim st As CytaRio.StatusOperacaoEnum = CytaRio.StatusOperacaoEnum.ErroProcessamento
            Dim msg As String = ""

            If ex.Message.Length > 99 Then
                msg = ex.Message.Substring(0, 99)
            Else
                msg = ex.Message
            End If

            If ex.Message.Contains("Rejeição") Then
                st = CytaRio.StatusOperacaoEnum.Rejeitada
                _configuracao.Geral.NfceStatusOffLine = False
            Else
                st = CytaRio.StatusOperacaoEnum.PendenteSefaz

                ' Reads the key from the loaded note, so the row written before sending is the one
                ' updated.
                _utilitarios.FiscalGravaDadosFiscal(_idLoja, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), 0, msg, st, "")

                _configuracao.Geral.NfceStatusOffLine = True
                tentativaEmissao += 1

                If tentativaEmissao < 2 Then
                End If
            End If

            _utilitarios.FiscalGravaDadosFiscal(_idLoja, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), 0, msg, st, "")

            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Pulls the access key or receipt number out of a bracketed status message, read from Envio
    ''' when asynchronous and from Retorno otherwise. For a message like "X [chNFe:123][nRec:456]",
    ''' splitting at [ gives "X ", "chNFe:123]" and "nRec:456]", so Chave_NFe yields 123 and
    ''' Numero_Recibo yields 456. Fewer than three parts raises an index error.
    ''' </summary>
    Function ObtemDadosNFeDuplicada(resposta As ACBrLib.Core.DFe.EnvioRetornoResposta, documento As GwEnum.Enuns.NFeDuplicada) As String
        Try
            Dim posiveisCaracteres() As String

            If _configuracao.Geral.NfeAssincrono Then
                If String.IsNullOrEmpty(resposta.Envio.Msg) Then
                    Throw New Exception("Nenhum dado da nota!")
                End If
                posiveisCaracteres = Split(resposta.Envio.Msg, "[")
            Else
                If String.IsNullOrEmpty(resposta.Retorno.Msg) Then
                    Throw New Exception("Nenhum dado da nota!")
                End If
                ' Concat of a single string returns it unchanged; the split works the same as in
                ' the asynchronous branch.
                posiveisCaracteres = Split(String.Concat(resposta.Retorno.Msg), "[")
            End If

            Select Case documento
                Case GwEnum.Enuns.NFeDuplicada.Chave_NFe
                    posiveisCaracteres(1) = posiveisCaracteres(1).Replace("chNFe:", "")
                    posiveisCaracteres(1) = posiveisCaracteres(1).Replace("]", "")

                Case GwEnum.Enuns.NFeDuplicada.Numero_Recibo
                    posiveisCaracteres(2) = posiveisCaracteres(2).Replace("nRec:", "")
                    posiveisCaracteres(2) = posiveisCaracteres(2).Replace("]", "")
                    Return posiveisCaracteres(2)
            End Select

            Return posiveisCaracteres(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Re-issues the loaded note in contingency only when the error text contains Erro Interno:
    ''' 12007 or contingency was requested, and also NfceOffLine is on and the module is NFCE;
    ''' otherwise it throws a new exception carrying the same message.
    ''' </summary>
    Private Function EmitirNfceOffline(isContigencia As Boolean, excecao As Exception, moduloFiscal As CytaRio.EmissorFiscalEnum) As ACBrLib.Core.DFe.EnvioRetornoResposta
        Try
            If excecao.Message.Contains("Erro Interno: 12007") Or isContigencia Then

                If _configuracao.Caixa.NfceOffLine = True And moduloFiscal = CytaRio.EmissorFiscalEnum.NFCE Then

                    Dim nfe As ACBrLib.NFe.NotaFiscal = _nfe.ObterNFe(0)
                    Dim chaveAntiga As String = nfe.InfNFe.ID.Replace("NFe", "")

                    ' Changing the emission type, contingency time and justification changes the
                    ' document, so it is reloaded, signed and validated again, and the ID read
                    ' back afterwards is the new key.
                    nfe.Identificacao.tpEmis = 8
                    UtilitariosGlobal.ObterDataHoraServidor(False)
                    nfe.Identificacao.dhCont = UtilitariosGlobal.DataHoraServidor
                    nfe.Identificacao.xJust = "PROBLEMAS DE CONEXAO COM A INTERNET"
                    nfe.Identificacao.modelo = ACBrLib.Core.NFe.ModeloNFe.mdNFCe
                    _nfe.LimparLista()
                    _nfe.CarregarNFe(nfe)

                    _nfe.Assinar()
                    _nfe.Validar()

                    nfe = _nfe.ObterNFe(0)
                    ' The contingency XML is written locally since nothing was sent, and _nota is
                    ' replaced so callers receive the re-signed note.
                    _nfe.GravarXml(0)
                    _nota = nfe

                    ' Moves the gw_fiscal row from the old key to the new one so later status
                    ' writes keyed by the new ID find it.
                    UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_fiscal set chave_nfe_nfce='" & nfe.InfNFe.ID.Replace("NFe", "") & "' where idloja='" & _idLoja & "' and chave_nfe_nfce='" & chaveAntiga & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")

                    _configuracao.Geral.NfceStatusOffLine = True
                    ' A synthetic status 100 is placed in both Envio and Retorno, so TratamentoNFe
                    ' takes its success branch whichever flag it receives.
                    Dim retOffline = New ACBrLib.Core.DFe.EnvioRetornoResposta With {
                            .Envio = New ACBrLib.Core.DFe.EnvioResposta With {
                                .CStat = 100,
                                .ItemResposta = New ACBrLib.Core.DFe.RetornoItemResposta With {
                                    .chDFe = nfe.InfNFe.ID.Replace("NFe", ""),
                                    .cStat = 100
                                }
                            },
                            .Retorno = New ACBrLib.Core.DFe.RetornoResposta With {
                                .CStat = 100,
                                .ChaveDFe = nfe.InfNFe.ID.Replace("NFe", "")
                            }
                        }

                    ' Same object as retOffline; Retorno is replaced with identical values.
                    Dim envioRetornoResposta = retOffline
                    envioRetornoResposta.Retorno = New ACBrLib.Core.DFe.RetornoResposta With {
                            .CStat = 100,
                            .ChaveDFe = nfe.InfNFe.ID.Replace("NFe", "")
                        }

                    Return envioRetornoResposta

                Else
                    Throw New Exception(excecao.Message)
                End If
            Else
                Throw New Exception(excecao.Message)
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub ConfirmaNotaDuplicada(resposta As ACBrLib.Core.DFe.EnvioRetornoResposta)
        Try
            Dim chNFe As String = ObtemDadosNFeDuplicada(resposta, GwEnum.Enuns.NFeDuplicada.Chave_NFe)
            Dim nRec As String = ObtemDadosNFeDuplicada(resposta, GwEnum.Enuns.NFeDuplicada.Numero_Recibo)
            Dim cstat As String
            Dim xmoitooo As String

            If _configuracao.Geral.NfeAssincrono Then
                cstat = resposta.Envio.CStat
                xmoitooo = resposta.Envio.Msg
            Else
                cstat = resposta.Retorno.Items(0).cStat
                xmoitooo = resposta.Retorno.Msg
            End If


            UtilitariosGlobal.RealizaConecaoMysqlDataTable("update gw_nota_identificacao set nrec='" & EscapaSql(nRec) & "',chnfe='" & EscapaSql(chNFe) & "',nprot='" & EscapaSql(chNFe) & "',cstat='" & EscapaSql(cstat) & "',xmotivo='" & EscapaSql(xmoitooo) & "' where idloja='" & _idLoja & "' and excluido=0 and numero_controle='" & _parametros.NumeroPedido & "'", TipoConexaoBancoDados.MySQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads a status code and message from the response: with isSincromo True from Envio,
    ''' preferring ItemResposta; otherwise from Retorno when its CStat is above zero, or from the
    ''' first item. Status 100 hands the response to GravarArquivoServidor; any other status marks
    ''' the row Rejeitada and throws the message, which Emissao's catch then classifies by its text.
    ''' </summary>
    Sub TratamentoNFe(resposta As ACBrLib.Core.DFe.EnvioRetornoResposta, isSincromo As Boolean)
        Try
            Dim cStat As Integer
            Dim xMotivo As String = ""

            Inicializar()

            If isSincromo Then

                If Not IsNothing(resposta.Envio) Then
                    If Not IsNothing(resposta.Envio.ItemResposta) Then
                        cStat = resposta.Envio.ItemResposta.cStat
                        xMotivo = resposta.Envio.ItemResposta.xMotivo
                    Else
                        cStat = resposta.Envio.CStat
                        xMotivo = resposta.Envio.Msg
                    End If

                End If

                ' Checked after the guarded reads, so a missing Envio still ends with this message
                ' rather than a null reference.
                If IsNothing(resposta.Envio) Then
                    Throw New Exception("Nenhum retorno informado!")
                End If

            Else
                If resposta.Retorno.CStat > 0 Then
                    cStat = resposta.Retorno.CStat
                    xMotivo = resposta.Retorno.Msg
                Else
                    ' Reached when Retorno.CStat is zero or less; an empty item list ends here
                    ' instead of indexing an empty list.
                    If resposta.Retorno.Items.Count <= 0 Then
                        Throw New Exception("Nenhum retorno informado!")
                    End If
                    cStat = resposta.Retorno.Items(0).cStat
                    xMotivo = resposta.Retorno.Items(0).xMotivo
                End If
            End If

            Select Case cStat
                Case 100 '####################################### LOTE ENVIADO COM SUCESSO ######################################
                    GravarArquivoServidor(resposta)

                Case Else '######################## REJEIÇÃO DA NOTA / CONFIRMAÇÃO DE RECEBIMENTO DA NOTA ##########################
                    UtilitariosGlobal.FiscalGravaDadosFiscal(_idLoja, _nfe.ObterNFe(0).InfNFe.ID.Replace("NFe", ""), cStat, xMotivo, CytaRio.StatusOperacaoEnum.Rejeitada, "")
                    Throw New Exception(xMotivo)

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills every component setting, chooses between the alternate NFC-e issuer and the licence
    ''' owner for CSC, issuer data and certificate, then saves the settings to ACBrLib.ini under the
    ''' startup path. Downloads the PFX into c:\EvraFen\Certificado when it is missing and throws
    ''' when no certificate is configured.
    ''' </summary>
    Sub ConfiguraDFe()
        Try
            Dim arquivo As String = Application.StartupPath & "\ACBrLib.ini"
            Dim pastaBase As String = "c:\EvraFen"
            Dim arquivoCertificadoMult As String() = Nothing

            _nfe.Config.AtualizarXMLCancelado = True
            _nfe.Config.ExibirErroSchema = True
            _nfe.Config.FormatoAlerta = "TAG:%TAGNIVEL% ID:%ID%/%TAG%(%DESCRICAO%) - %MSG%."
            _nfe.Config.TagNT2018005 = Global.ACBrLib.Core.NFe.TagNT2018005.tntUsar
            _nfe.Config.VersaoDF = Global.ACBrLib.Core.NFe.VersaoNFe.ve400
            _nfe.Config.RetirarAcentos = True
            _nfe.Config.SalvarWS = True
            ' SalvarWS is set True above but set False again further down; the later assignment is
            ' the one saved.
            _nfe.Config.PathSalvar = pastaBase & "\Sat\NFeNFCe\Log"
            _nfe.Config.PathSchemas = pastaBase & "\Sat\NFeNFCe\Schemas"


            ' The alternate issuer is used for NFC-e only when the feature is enabled and its
            ' certificate password is set.
            If _nfe.Config.ModeloDF = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _configuracao.Caixa.NfceHabilitaMult = True And Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeSenhaCertificadoMult) Then
                _nfe.Config.IdCSC = _configuracao.Caixa.NFCeIdCscMult
                _nfe.Config.CSC = _configuracao.Caixa.NFCeCodigoSegurancaMult

                _nfe.Config.Emissor.CNPJ = _configuracao.Caixa.NFCeCnpjMult

                If Not String.IsNullOrEmpty(_licenca.Cliente(0).DadosFiscais.EmailAdm) Then
                    _nfe.Config.Emissor.Email = _licenca.Cliente(0).DadosFiscais.EmailAdm
                End If

                _nfe.Config.Emissor.NomeFantasia = _configuracao.Caixa.NFCeFantasiaMult
                _nfe.Config.Emissor.RazaoSocial = _configuracao.Caixa.NFCeRazaoSocialMult
                _nfe.Config.Emissor.Telefone = _licenca.Cliente(0).DadosFiscais.DddFixo & _licenca.Cliente(0).DadosFiscais.TelefoneFixo
                If Not String.IsNullOrEmpty(_licenca.Cliente(0).DadosFiscais.Site) Then
                    _nfe.Config.Emissor.WebSite = _licenca.Cliente(0).DadosFiscais.Site
                End If
            Else
                _nfe.Config.IdCSC = _configuracao.Geral.NfceCodigoToken
                _nfe.Config.CSC = _configuracao.Geral.NfceChaveCliente

                _nfe.Config.Emissor.CNPJ = _licenca.Cliente(0).DadosFiscais.Cnpj
                If Not String.IsNullOrEmpty(_licenca.Cliente(0).DadosFiscais.EmailAdm) Then
                    _nfe.Config.Emissor.Email = _licenca.Cliente(0).DadosFiscais.EmailAdm
                End If
                _nfe.Config.Emissor.NomeFantasia = _licenca.Cliente(0).DadosFiscais.Fantasia
                _nfe.Config.Emissor.RazaoSocial = _licenca.Cliente(0).DadosFiscais.RazaoSocial
                _nfe.Config.Emissor.Telefone = _licenca.Cliente(0).DadosFiscais.DddFixo & _licenca.Cliente(0).DadosFiscais.TelefoneFixo
                If Not String.IsNullOrEmpty(_licenca.Cliente(0).DadosFiscais.Site) Then
                    _nfe.Config.Emissor.WebSite = _licenca.Cliente(0).DadosFiscais.Site
                End If
            End If


            ' The environment follows the note's model: an NFC-e note with NfceHomologacao True
            ' goes to homologation even when NfeHomologacao is False. With no note loaded the NF-e
            ' flag decides.
            If Not IsNothing(_nota) Then
                Select Case _nota.Identificacao.modelo
                    Case Global.ACBrLib.Core.NFe.ModeloNFe.mdNFe

                        If _configuracao.Geral.NfeHomologacao Then
                            _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taHomologacao
                        Else
                            _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taProducao
                        End If

                    Case Global.ACBrLib.Core.NFe.ModeloNFe.mdNFCe

                        If _configuracao.Geral.NfceHomologacao Then
                            _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taHomologacao
                        Else
                            _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taProducao
                        End If
                End Select
            Else

                If _configuracao.Geral.NfeHomologacao Then
                    _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taHomologacao
                Else
                    _nfe.Config.Ambiente = Global.ACBrLib.Core.DFe.TipoAmbiente.taProducao
                End If
            End If

            ' The UF always comes from the licence address, even when the alternate issuer is
            ' configured.
            _nfe.Config.DFe.UF = _licenca.Cliente(0).Endereco.Uf
            _nfe.Config.SSLType = Global.ACBrLib.Core.DFe.SSLType.LT_TLSv1_2
            _nfe.Config.Timeout = 30000
            _nfe.Config.Visualizar = False
            _nfe.Config.SalvarWS = False

            _nfe.Config.AjustaAguardaConsultaRet = False
            _nfe.Config.AguardarConsultaRet = 0
            _nfe.Config.Tentativas = 5
            _nfe.Config.IntervaloTentativas = 1000

            _nfe.Config.Proxy.Servidor = ""
            _nfe.Config.Proxy.Porta = ""
            _nfe.Config.Proxy.Usuario = ""
            _nfe.Config.Proxy.Senha = ""

            _nfe.Config.DFe.SSLCryptLib = Global.ACBrLib.Core.DFe.SSLCryptLib.cryWinCrypt
            _nfe.Config.DFe.SSLHttpLib = Global.ACBrLib.Core.DFe.SSLHttpLib.httpWinHttp
            _nfe.Config.DFe.SSLXmlSignLib = Global.ACBrLib.Core.DFe.SSLXmlSignLib.xsLibXml2

            ' A1 certificates come from a PFX file with its password; any other model sets no file
            ' and selects the certificate by the configured serial number.
            If _configuracao.Geral.CertificadoModelo = GwEnum.Enuns.CertificadoModelo.A1 Then

                If _nfe.Config.ModeloDF = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _configuracao.Caixa.NfceHabilitaMult = True And Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeCertificadoMult) Then

                    If String.IsNullOrEmpty(_configuracao.Caixa.NFCeCertificadoMult) Then
                        Throw New Exception("certificado não foi configurado!")
                    End If

                    If String.IsNullOrEmpty(_configuracao.Caixa.NFCeSenhaCertificadoMult) Then
                        Throw New Exception("certificado não foi configurado!")
                    End If

                    ' The part after Certificados/ in the configured path becomes the local file
                    ' name: a path ending in Certificados/loja.pfx gives loja.pfx. A path without
                    ' that segment throws.
                    arquivoCertificadoMult = Split(_configuracao.Caixa.NFCeCertificadoMult, "Certificados/")

                    If Not arquivoCertificadoMult.Length > 1 Then
                        Throw New Exception("Certificado inválido para empresa mult.")
                    End If
                Else
                    If String.IsNullOrEmpty(_configuracao.Geral.CertificadoCaminho) Then
                        Throw New Exception("certificado não foi configurado!")
                    End If

                    If String.IsNullOrEmpty(_configuracao.Geral.CertificadoProvedor) Then
                        Throw New Exception("certificado não foi configurado!")
                    End If
                End If

                If Not Directory.Exists(pastaBase & "\Certificado") Then
                    Directory.CreateDirectory(pastaBase & "\Certificado")
                End If

                If _nfe.Config.ModeloDF = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _configuracao.Caixa.NfceHabilitaMult = True And Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeSenhaCertificadoMult) Then

                    ' Downloaded only when the local file is missing, then checked again, so a
                    ' stale local file is never replaced by this code.
                    If Not File.Exists(pastaBase & "\Certificado\" & arquivoCertificadoMult(1)) Then
                        _utilitarios.DownLoadArquivo(_utilitarios.CaminhoCompletoServidorWamp & _configuracao.Caixa.NFCeCertificadoMult, pastaBase & "\Certificado\" & arquivoCertificadoMult(1))
                        If Not File.Exists(pastaBase & "\Certificado\" & arquivoCertificadoMult(1)) Then
                            Throw New Exception("Não foi possível realizar o download do certificado!")
                        End If
                    End If

                    _nfe.Config.DFe.ArquivoPFX = pastaBase & "\Certificado\" & arquivoCertificadoMult(1)
                    _nfe.Config.DFe.Senha = _configuracao.Caixa.NFCeSenhaCertificadoMult
                Else

                    If Not File.Exists(pastaBase & "\Certificado\" & _configuracao.Geral.CertificadoProvedor) Then
                        _utilitarios.DownLoadArquivo(_utilitarios.CaminhoCompletoServidorWamp & _configuracao.Geral.CertificadoCaminho, pastaBase & "\Certificado\" & _configuracao.Geral.CertificadoProvedor)
                        If Not File.Exists(pastaBase & "\Certificado\" & _configuracao.Geral.CertificadoProvedor) Then
                            Throw New Exception("Não foi possível realizar o download do certificado!")
                        End If
                    End If

                    _nfe.Config.DFe.ArquivoPFX = pastaBase & "\Certificado\" & _configuracao.Geral.CertificadoProvedor
                    _nfe.Config.DFe.Senha = _configuracao.Geral.CertificadoSenha
                End If

                ' Clearing the serial number leaves the PFX file and password as the certificate
                ' source.
                _nfe.Config.DFe.NumeroSerie = ""
            Else
                _nfe.Config.DFe.ArquivoPFX = ""
                _nfe.Config.DFe.Senha = _configuracao.Geral.CertificadoSenha
                _nfe.Config.DFe.NumeroSerie = _configuracao.Geral.CertificadoSerial
            End If


            _nfe.Config.SalvarEvento = True
            _nfe.Config.SalvarGer = True
            _nfe.Config.SepararPorMes = False
            _nfe.Config.AdicionarLiteral = False
            _nfe.Config.EmissaoPathNFe = False
            _nfe.Config.SalvarArq = True
            _nfe.Config.SepararPorCNPJ = False
            _nfe.Config.SepararPorModelo = True
            _nfe.Config.PathNFe = pastaBase & "\Sat\NFeNFCe\NFe"
            _nfe.Config.PathInu = pastaBase & "\Sat\NFeNFCe\Inu"
            _nfe.Config.PathEvento = pastaBase & "\Sat\NFeNFCe\Eve"
            _nfe.Config.PathArquivoMunicipios = pastaBase & "\Sat\NFeNFCe\Mun"
            _nfe.Config.QuebradeLinha = "\n\r"
            _nfe.Config.DANFe.PathLogo = ""
            _nfe.Config.DANFe.TipoDANFE = ACBrLib.Core.NFe.TipoDANFE.tdPaisagem
            _nfe.Config.DANFe.PathPDF = pastaBase & "\Sat\NFeNFCe\NFe"
            _nfe.Config.DANFe.NFCe.TipoRelatorioBobina = ACBrLib.Core.NFe.TipoRelatorioBobina.trbPadraoGerencial
            _nfe.Config.DANFe.UsaSeparadorPathPDF = True
            _nfe.Config.DANFe.NFCe.Fonte.Size = 10
            _nfe.Config.DANFe.NFCe.ViaConsumidor = True
            _nfe.Config.DANFe.ImprimeNomeFantasia = True
            _nfe.Config.DANFe.NFCe.ImprimeQRCodeLateral = True
            _nfe.Config.DANFe.NFCe.EspacoFinal = 40
            _nfe.Config.DANFe.NFCe.ImprimeEmDuasLinhas = True

            _nfe.Config.Email.Nome = ""
            _nfe.Config.Email.Conta = ""
            _nfe.Config.Email.Usuario = ""
            _nfe.Config.Email.Senha = ""
            _nfe.Config.Email.Servidor = ""
            _nfe.Config.Email.Porta = ""
            _nfe.Config.Email.SSL = False
            _nfe.Config.Email.TLS = False

            _nfe.Config.Sistema.Data = _
            DateTime.Now()
            _nfe.Config.Sistema.Descricao = "SISTEMA DE GESTAO FAST FOOD"
            _nfe.Config.Sistema.Nome = "EVRAFEN"
            _nfe.Config.Sistema.Versao = _utilitarios.VersaoSistemaSomenteNumero()


            _nfe.Config.SoftwareHouse.CNPJ = "22222222000122"
            _nfe.Config.SoftwareHouse.Email = "contato@softwarehouse.example"
            _nfe.Config.SoftwareHouse.NomeFantasia = "EVRAFEN"
            _nfe.Config.SoftwareHouse.RazaoSocial = "EVRAFEN DESENVOLVEDORA DE SISTEMAS"
            _nfe.Config.SoftwareHouse.Responsavel = "FULANO DE TAL"
            _nfe.Config.SoftwareHouse.Telefone = "1100000000"
            _nfe.Config.SoftwareHouse.WebSite = "www.softwarehouse.example"

            ' The password is set again here, choosing the alternate issuer's password when the
            ' alternate certificate path is configured.
            If _nfe.Config.ModeloDF = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _configuracao.Caixa.NfceHabilitaMult = True And Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeCertificadoMult) Then
                _nfe.Config.DFe.Senha = _configuracao.Caixa.NFCeSenhaCertificadoMult
            Else
                _nfe.Config.DFe.Senha = _configuracao.Geral.CertificadoSenha
            End If

            ' Saves all settings to the ini file, then writes the password into the DFe section
            ' with ConfigGravarValor as a separate step after the save.
            _nfe.ConfigGravar(arquivo)
            If _nfe.Config.ModeloDF = ACBrLib.Core.NFe.ModeloNFe.mdNFCe And _configuracao.Caixa.NfceHabilitaMult = True And Not String.IsNullOrEmpty(_configuracao.Caixa.NFCeCertificadoMult) Then
                _nfe.ConfigGravarValor(Global.ACBrLib.Core.ACBrSessao.DFe, "Senha", _configuracao.Caixa.NFCeSenhaCertificadoMult)
            Else
                _nfe.ConfigGravarValor(Global.ACBrLib.Core.ACBrSessao.DFe, "Senha", _configuracao.Geral.CertificadoSenha)
            End If

        Catch ex As Exception
            ' Only the message is kept, and Inicializar wraps it once more, so callers see a plain
            ' Exception with the original text.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
