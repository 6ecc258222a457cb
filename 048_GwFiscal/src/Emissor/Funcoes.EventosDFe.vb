' Prepares and sends fiscal documents for the emitter through a shared cls_dfe_acbr instance. It
' covers downloading NF-e XML under an hourly per-store quota, checking service status,
' cancelling, voiding numbering ranges, issuing correction letters, generating PDFs and building
' the INI file used to issue an NFS-e. Each operation calls Inicializar first and creates Me.DFe
' only when it is still Nothing, so later calls reuse one library instance until FinalizarDll
' finalizes it. Successful library replies are recorded in MySQL tables by inserting a row,
' reading its id back and then updating the remaining columns. The download quota is one
' gw_nfe_download row per store: PermitidoDownloadNfe reads it before a download and
' SetQtdDownloadNFe advances it after one succeeds.
Imports System.IO
Imports GwEnum.Enuns
Imports CytaRio
Imports ACBrLib.Core.DFe
Imports ACBrLib.NFe
Imports GwFiscal.Generica.Funcoes

Namespace Emissor
Partial Public Class Funcoes

#Region "DFe - Arquivos XML"
    ''' <summary>
    ''' Realiza o download do XML atraves do servidor da sefaz
    ''' </summary>
    ''' <param name="chaveNfe">Chave do arquivo xml</param>
    ''' <param name="idlojaXml">Id da loja principal/empresa</param>
    Public Sub DownloadXml(ByVal chaveNfe As String, ByVal idlojaXml As Long)
        ' The store's data is loaded into the license before anything else, because the state code
        ' and CNPJ sent with the download request are read from licenca.Cliente(0).
        Try
            Inicializar()
            licenca.AlteraDadosEmpresa(CInt(idlojaXml))
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(idlojaXml)
            End If
            ' The quota is checked before contacting the tax server, and the refusal message
            ' includes the time at which downloads are allowed again.
            If Not PermitidoDownloadNfe(idlojaXml) Then
                Throw New Exception("Limite de download por hora excedeu, tente mais tarde, próximo horário: " & GetProxHorarioDownloadNFe(idlojaXml))
            End If
            ' The counter advances only after a successful download, so a failed request does not
            ' use up the hourly quota.
            If Not Me.DFe.DownloadXml(utilitarios.ObterCodigoEstado2Digitos(licenca.Cliente(0).Endereco.Uf), licenca.Cliente(0).DadosFiscais.Cnpj, chaveNfe) Then
                Throw New Exception("Não foi possível realizar o download do xml")
            Else
                SetQtdDownloadNFe(idlojaXml)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the datahora stored for the store, which SetQtdDownloadNFe moves past the current
    ''' hour when the quota is used up. A store with no gw_nfe_download row gets the current local
    ''' time.
    ''' </summary>
    Public Function GetProxHorarioDownloadNFe(ByVal idlojaXml As Long) As DateTime
        Try
            Dim dtDownload As DataTable
            Dim proxData As DateTime = Date.Now()
            Inicializar()
            dtDownload = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfe_download where idloja='" & idlojaXml & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtDownload.Rows.Count > 0 Then
                proxData = CDate(dtDownload.Rows(0).Item("datahora"))
            End If
            Return proxData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts downloads per store within the current server hour and writes either the current
    ''' server time or, after the 20th download, a later block time into datahora.
    ''' </summary>
    Public Sub SetQtdDownloadNFe(ByVal idlojaNFe As Long)
        Try
            Dim dtDownload As DataTable
            Dim qtdDownload As Integer = 0
            Dim proxData As DateTime = Date.Now()
            Inicializar()
            utilitarios.ObterDataHoraServidor(False)
            ' Truncates server time to the start of the hour, e.g. 14:37:12 becomes 14:00:00,
            ' which is the boundary used to decide whether the stored count still applies.
            Dim dataHoraVerificacao As Date = CDate(utilitarios.DataHoraServidor.Date & " " & utilitarios.DataHoraServidor.Hour & ":00:00")
            Dim dtHoraAtual As Date = utilitarios.DataHoraServidor
            proxData = utilitarios.DataHoraServidor
            dtDownload = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfe_download where idloja='" & idlojaNFe & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            ' A store's first download creates its row and then reads it again, so that the id and
            ' the default qtd and datahora values are available for the update below.
            If dtDownload.Rows.Count = 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nfe_download (idloja) values ('" & idlojaNFe & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                dtDownload = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfe_download where idloja='" & idlojaNFe & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtDownload.Rows.Count = 0 Then
                    Throw New Exception("Erro ao gravar o log de download nfe.")
                End If
            End If
            ' A timestamp older than the hour boundary restarts the count at 1. For example, a
            ' stored 13:50 with the current time 14:05 gives 1, while a stored 14:10 with qtd 5
            ' gives 6.
            If CDate(dtDownload.Rows(0).Item("datahora")) < dataHoraVerificacao Then
                qtdDownload = 1
            Else
                qtdDownload = CInt(dtDownload.Rows(0).Item("qtd")) + 1
            End If
            ' Reaching 20 resets the counter and moves the timestamp 1.1 hours (66 minutes) ahead,
            ' e.g. 14:37 becomes 15:43. PermitidoDownloadNfe refuses downloads while that time is
            ' in the future.
            If qtdDownload >= 20 Then
                qtdDownload = 0
                proxData = proxData.AddHours(1.1)
            End If
            ' datahora is rewritten on every call, so a download below the limit also moves the
            ' stored time to now.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_nfe_download set datahora='" & utilitarios.FormataDataHoraMysql(proxData) & "',qtd='" & qtdDownload & "' where id='" & dtDownload.Rows(0).Item("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether a store may download now. A store with no row has never downloaded and is
    ''' allowed.
    ''' </summary>
    Public Function PermitidoDownloadNfe(ByVal idlojaXml As Long) As Boolean
        Try
            Dim dtDownload As DataTable
            Inicializar()
            dtDownload = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfe_download where idloja='" & idlojaXml & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtDownload.Rows.Count > 0 Then
                ' A stored count of 20 or more refuses this call. SetQtdDownloadNFe is called
                ' first so the row is brought up to date, which normally turns the count into a
                ' future datahora block.
                If CInt(dtDownload.Rows(0).Item("qtd")) >= 20 Then
                    SetQtdDownloadNFe(idlojaXml)
                    Return False
                ElseIf CDate(dtDownload.Rows(0).Item("datahora")) > Date.Now Then
                    Return False
                End If
            Else
                Return True
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only NFe and NFCe are sent to the library. NFCe queries with homologacao True and NFe with
    ''' False, and the SAT and NFSe branches contain no code.
    ''' </summary>
    Public Function StatusServico(ByVal idlojaStatus As Long, ByVal modeloDFe As DFeModeloDocumento) As Boolean
        Try
            Dim homologacao As Boolean = False
            Inicializar()
            Select Case modeloDFe
                Case DFeModeloDocumento.NFe, DFeModeloDocumento.NFCe
                    If IsNothing(Me.DFe) Then
                        Me.DFe = New cls_dfe_acbr(idlojaStatus)
                    End If
                    Select Case modeloDFe
                        Case DFeModeloDocumento.NFCe
                            homologacao = True
                        Case DFeModeloDocumento.NFe
                    End Select
                    Return Me.DFe.StatusServico(homologacao)
                Case DFeModeloDocumento.SAT
                Case DFeModeloDocumento.NFSe
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Finalizes the shared library instance. Any exception is ignored, so a failure during
    ''' shutdown does not reach the caller.
    ''' </summary>
    Public Sub FinalizarDll()
        Try
            If Not IsNothing(Me.DFe) Then
                Me.DFe.Finalizar()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Function GetDFeListagemEventos(ByVal chaveDFe As String, ByVal evento As TipoEventoDFe) As DataTable
        Try
            Dim dtEvento As DataTable
            Dim extra As String = ""
            Inicializar()
            Select Case evento
                Case TipoEventoDFe.Desconhecido
                Case TipoEventoDFe.CartaCorrecao
                    extra = " and tipo_evento='teCCe'"
                Case TipoEventoDFe.Cancelamento
                Case TipoEventoDFe.Todos
                    extra = ""
            End Select
            dtEvento = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_evento where chave_nfe='" & EscaparSql(chaveDFe) & "'" & extra & " order by datahora_registro asc", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            Return dtEvento
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Voids a numbering range through the library and records it. All input checks run before the
    ''' library is touched, so invalid arguments never reach the tax server.
    ''' </summary>
    Public Function SetInutilizacaoNumeracao(ByVal motivo As String, ByVal serie As Long, ByVal inicio As Long, ByVal final As Long, ByVal modelo As DFeModeloDocumento, ByVal codigoOperador As Integer, ByVal nomeOperador As String) As InutilizarNFeResposta
        Try
            Dim dtInutilizacao As DataTable
            If String.IsNullOrEmpty(motivo) Then
                Throw New Exception("Motivo inválido!")
            End If
            If serie <= 0 Then
                Throw New Exception("Série inválida!")
            End If
            If inicio <= 0 Then
                Throw New Exception("Numero inicial inválido!")
            End If
            If final <= 0 Then
                Throw New Exception("Numero final inválido!")
            End If
            ' Rejects reversed ranges, e.g. inicio 10 with final 5. Equal values are accepted, so
            ' a single number can be voided.
            If inicio > final Then
                Throw New Exception("Numero inicial inválido!")
            End If
            ' Len counts characters, so a reason of 14 characters is rejected and one of 15
            ' passes.
            If Len(motivo) < 15 Then
                Throw New Exception("Tamanho do motivo inválido, minimo de 15 digitos!")
            End If
            Inicializar()
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If
            Dim resposta As InutilizarNFeResposta = Me.DFe.SetInutilizacaoNumeracao(motivo, serie, inicio, final, modelo)
            ' Any status other than 102 raises the returned reason text, and nothing is written to
            ' gw_nota_inutilizacao.
            If resposta.CStat <> 102 Then
                Throw New Exception(resposta.XMotivo)
            Else
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nota_inutilizacao (idloja,numero_inicial,numero_final,numero_serie) values ('" & _idLoja & "','" & inicio & "','" & final & "','" & serie & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                ' The new row is found again by matching store, range and series. If the same
                ' range was inserted more than once, the update goes to whichever row the query
                ' returns first.
                dtInutilizacao = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nota_inutilizacao where idloja='" & IdLoja & "' and numero_inicial='" & inicio & "' and numero_final='" & final & "' and numero_serie='" & serie & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                If dtInutilizacao.Rows.Count = 0 Then
                    Throw New Exception("Numeraçao inutilizada porem não foi registrada no sistema!")
                End If
                ' Fills in the remaining audit columns: cash register, operator, protocol,
                ' messages, state and model name. ambiente is stored as empty text.
                utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_inutilizacao set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparSql(nomeOperador) & "',ambiente='',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',cstat='" & resposta.CStat & "',numero_protocolo='" & EscaparSql(resposta.NProt) & "',msg_sefaz='" & EscaparSql(resposta.Msg) & "',msg_operador='" & EscaparSql(motivo) & "',estado='" & licenca.Cliente(0).Endereco.Estado & "',modelo='" & modelo.ToString & "' where id='" & dtInutilizacao.Rows(0).Item("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            End If
            Return resposta
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Disposes any previous listing form, shows a new one as a modal dialog and returns its
    ''' certificado property after the dialog closes. The form stays in the field until the next
    ''' call.
    ''' </summary>
    Public Function ObterListaCertificado() As GwEnum.Retorno.CertificadoDados
        Try
            If formCertificadoListagem IsNot Nothing Then formCertificadoListagem.Dispose()
            formCertificadoListagem = New frm_certificado_listagem
            formCertificadoListagem.ShowDialog()
            Return formCertificadoListagem.certificado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Applies the same key and 15-character reason checks as the other events. Only status 135 is
    ''' accepted, and nothing is recorded in the database by this method.
    ''' </summary>
    Public Function SetCancelamentoDFe(ByVal chaveDFe As String, ByVal motivo As String) As CancelamentoNFeResposta
        Try
            If String.IsNullOrEmpty(chaveDFe) Then
                Throw New Exception("Chave inválida!")
            End If
            If String.IsNullOrEmpty(motivo) Then
                Throw New Exception("Motivo inválido!")
            End If
            If Len(motivo) < 15 Then
                Throw New Exception("Tamanho do motivo inválido, minimo de 15 digitos!")
            End If
            Inicializar()
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If
            Dim resposta As CancelamentoNFeResposta = Me.DFe.SetCancelamentoDFe(chaveDFe, motivo)
            If resposta.CStat <> 135 Then
                Throw New Exception(resposta.XMotivo)
            End If
            Return resposta
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends a correction letter (CC-e) for a key. The license is first switched to idloja, so the
    ''' CNPJ and state code placed in the event belong to that store.
    ''' </summary>
    Public Sub SetEventoDFeCartaCorrecao(ByVal idloja As Long, ByVal chaveDFe As String, ByVal motivo As String, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        Try
            Dim evento As New ACBrLib.NFe.EventoCCe
            Dim resposta As ACBrLib.NFe.EventoResposta
            Dim dtEvento As New DataTable
            If String.IsNullOrEmpty(chaveDFe) Then
                Throw New Exception("Chave inválida!")
            End If
            If String.IsNullOrEmpty(motivo) Then
                Throw New Exception("Motivo inválido!")
            End If
            If Len(motivo) < 15 Then
                Throw New Exception("Tamanho do motivo inválido, minimo de 15 digitos!")
            End If
            Inicializar()
            licenca.AlteraDadosEmpresa(CInt(idloja))
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If
            ' Rows are added only after a successful send, in TratamentoEvento. Counting before
            ' the send means a rejected letter does not use up a sequence number.
            dtEvento = GetDFeListagemEventos(chaveDFe, TipoEventoDFe.CartaCorrecao)
            With evento
                .chNFe = chaveDFe
                .CNPJ = licenca.Cliente(0).DadosFiscais.Cnpj
                .cOrgao = utilitarios.ObterCodigoEstado2Digitos(licenca.Cliente(0).Endereco.Estado)
                .dhEvento = Date.Now
                ' The sequence number follows the correction letters already stored, e.g. two
                ' earlier letters give nSeqEvento 3.
                .nSeqEvento = dtEvento.Rows.Count + 1
                .xCorrecao = motivo
                .versaoEvento = "1.00"
            End With
            resposta = Me.DFe.SetEventoDFeCartaCorrecao(evento)
            TratamentoEvento(resposta, codigoOperador, nomeOperador)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Records every item of a successful event reply in gw_nota_evento. Only the first item's
    ''' status decides success, and a reply with a null or empty Items list is rejected before
    ''' anything is written.
    ''' </summary>
    Private Sub TratamentoEvento(ByVal resposta As ACBrLib.NFe.EventoResposta, ByVal codigoOperador As Long, ByVal nomeOperador As String)
        Try
            Dim dtEvento As DataTable
            If IsNothing(resposta.Items) Then
                Throw New Exception("Retorno inválido!")
            End If
            If resposta.Items.Count = 0 Then
                Throw New Exception("Retorno inválido!")
            End If
            ' If the first item's status is 135 or 136, every item is stored. Any other status
            ' raises that first item's reason text.
            If resposta.Items(0).CStat = 135 Or resposta.Items(0).CStat = 136 Then
                For Each item As EventoItemResposta In resposta.Items
                    utilitarios.RealizaConecaoMysqlDataTable("insert into gw_nota_evento (idloja,chave_nfe) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & EscaparSql(item.chNFe) & "')", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    ' Picks the newest id for this store and key, which is the row just inserted,
                    ' as long as no other insert for the same key happens in between.
                    dtEvento = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_nota_evento where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and chave_nfe='" & EscaparSql(item.chNFe) & "' order by id desc limit 1", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    If dtEvento.Rows.Count = 0 Then
                        Throw New Exception("Foi realizado o evento, porem ocorreu um erro na gravação da tabela!")
                    Else
                        ' Fields not present in the reply (note, series, control and quote
                        ' numbers) are written as 0. The reply's XMotivo fills both msg_sefaz and
                        ' msg_operador, and dhRegEvento fills both datahora and datahora_registro.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_nota_evento set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & codigoOperador & "',nome_operador='" & EscaparSql(nomeOperador) & "',ambiente='" & item.tpAmb.ToString & "',numero_evento='" & item.nSeqEvento & "',numero_nota='" & 0 & "',numero_serie='" & 0 & "',numero_controle='" & 0 & "',numero_orcamento='" & 0 & "',datahora='" & utilitarios.FormataDataHoraMysql(item.dhRegEvento) & "',cstat='" & item.CStat & "',datahora_registro='" & utilitarios.FormataDataHoraMysql(item.dhRegEvento) & "',id_prot='" & EscaparSql(item.Id) & "',numero_protocolo='" & EscaparSql(item.nProt) & "',tipo_evento='" & item.tpEvento.ToString & "',evento='" & EscaparSql(item.xEvento) & "',msg_sefaz='" & EscaparSql(item.XMotivo) & "',msg_operador='" & EscaparSql(item.XMotivo) & "',xml='" & EscaparSql(item.XML) & "' where id='" & dtEvento.Rows(0).Item("id") & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
                    End If
                Next
            Else
                Throw New Exception(resposta.Items(0).XMotivo)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The file's existence is checked before the library instance is created, so a wrong path
    ''' fails without starting the library.
    ''' </summary>
    Public Sub GerarPdf(ByVal caminhoXml As String)
        Try
            Inicializar()
            If Not File.Exists(caminhoXml) Then
                Throw New Exception("Xml não encontrado!")
            End If
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(licenca.Cliente(0).DadosFiscais.IdLoja)
            End If
            Me.DFe.GerarPdf(caminhoXml)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so that text can sit inside a quoted MySQL literal,
    ''' e.g. O'Hara becomes O''Hara and a\b becomes a\\b. Null or empty input is returned unchanged.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#End Region

#Region "NFSe"

    ''' <summary>
    ''' Issues an NFS-e. The steps run in this order: initialize the library, write the INI file
    ''' from the note's database row, then pass the file path to cls_nfse for issuance.
    ''' </summary>
    Private Function EmissaoNfSeparametros(ByVal parametros As cls_fiscal_parametro) As retornoDFe
        Try
            ' A GUID-based name gives each issuance its own INI file, so data from earlier
            ' attempts is not mixed in.
            Dim nomeArquivo As String = utilitarios.GetGuid() & ".ini"
            Dim retorno As retornoDFe
            Inicializar()
            If IsNothing(Me.DFe) Then
                Me.DFe = New cls_dfe_acbr(parametros.IdLoja)
            End If
            Me.DFe.Inicializar(False)
            parametros.CaminhoArquivo = Application.StartupPath & "\Sat\NFSe\Tmp\" & nomeArquivo
            'Gera Arquivo
            NFSeGeraArquivo(parametros, nomeArquivo)
            ' cls_nfse is created only once. It keeps the parameters and file name from the first
            ' call, while later calls pass their own path and parameters to Emissao.
            If IsNothing(NFSe) Then
                NFSe = New cls_nfse(parametros, nomeArquivo)
            End If
            retorno = NFSe.Emissao(Application.StartupPath & "\Sat\NFSe\Tmp\" & nomeArquivo, parametros)
            parametros.CaminhoArquivo = Application.StartupPath & "\Sat\NFSe\Tmp\" & nomeArquivo
            Return retorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Delegates cancellation to the shared NFSe instance created by EmissaoNfSeparametros.
    ''' </summary>
    Public Function CancelamentoNotaNFSe(ByVal idLoja As Integer, ByVal numeroControle As Long, ByVal motivo As String, ByVal codigoOperador As Integer, ByVal nomeOperador As String) As Boolean
        Try
            Inicializar()
            Return NFSe.CancelamentoNota(idLoja, numeroControle, motivo, codigoOperador, nomeOperador)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Delegates to the shared NFSe instance to get the link for the given store and note number.
    ''' </summary>
    Public Function GetLinkPrefeituraNFSe(ByVal idLoja As Integer, ByVal numeroNota As Integer) As String
        Try
            Inicializar()
            Return NFSe.GetLinkPrefeitura(idLoja, numeroNota)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads the single pending note, not deleted and not yet generated, whose numero_controle
    ''' equals parametros.NumeroPedido. It throws if there is none. Otherwise it writes the INI
    ''' sections in a fixed order, and only the first row is used.
    ''' </summary>
    Private Sub NFSeGeraArquivo(ByVal parametros As cls_fiscal_parametro, ByVal nomeArquivo As String)
        Try
            Dim dtDados As DataTable

            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nfse_notas where excluido=0 and gerado=0 and idloja='" & parametros.IdLoja & "' and numero_controle='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtDados.Rows.Count = 0 Then
                Throw New Exception("Não foi possível obter os dados na nota fiscal de serviço!")
            End If
            NFSeGeraArquivoIdentificacao(dtDados, nomeArquivo)
            NFSeGeraArquivoPrestador(dtDados, nomeArquivo)
            NFSeGeraArquivoTomador(dtDados, nomeArquivo)
            NFSeGeraArquivoServico(dtDados, nomeArquivo)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Money fields are formatted by FormataMoedaMysql with 2 decimal places before being written.
    ''' The service codes, the description and ISSRetido are written as stored in the table.
    ''' </summary>
    Private Sub NFSeGeraArquivoServico(ByVal dtDados As DataTable, ByVal nomeArquivo As String)
        Try
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Servico", "CodigoServico", dtDados.Rows(0).Item("servico_codigo_servico"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Servico", "ItemListaServico", dtDados.Rows(0).Item("servico_item_servico"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Servico", "Discriminacao", dtDados.Rows(0).Item("servico_descricao"))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "ValorServicos", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("valores_valor_servico"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "ValorDeducoes", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("servico_valor_deducoes"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "AliquotaDeducoes", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("servico_aliquota_deducoes"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "DescontoIncondicionado", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("servico_desconto_incodicionado"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "DescontoCondicionado", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("servico_desconto_condicionado"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "ValorRecebido", utilitarios.FormataMoedaMysql(dtDados.Rows(0).Item("servico_valor_recebido"), 2, True))
            utilitarios.GravaArquivoINI("Sat\NFSe\Tmp\" & nomeArquivo, "Valores", "ISSRetido", dtDados.Rows(0).Item("iss_retido"))
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
End Namespace
