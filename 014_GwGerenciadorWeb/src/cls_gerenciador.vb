' Keeps a store's local MySQL database in step with a remote provider over HTTP. It downloads
' scheduled cadastro tables and rewrites the local copies, uploads pending cadastros, cash
' closings, fiscal files and a live movement snapshot, imports closings from the older format, and
' runs commands sent by the provider. Shared state is the store in licenca.Cliente(0), fixed temp
' folders under the startup path, and the text fields _statusOperacao and _ocorrencia, which long
' steps overwrite with progress or the last per-item error. OperacoesGerenciador chains most
' uploads, each in its own Try so one failing step does not stop the rest.
Imports CytaRio
Imports RestSharp
Imports GwEnum.Requisicoes
Imports RestSharp.Extensions
Imports Ionic.Zlib
Imports Ionic.Zip
Imports System.IO
Imports GwFiscal.Fiscal
Imports System.Xml
Imports System.Net
Imports System.Reflection
Imports GwEnum.Retorno
Imports Newtonsoft.Json
Imports GwUtil
Imports GwEnum
Imports GwOffice
Imports GwOffice.Models.JsonRequisicao

''' <summary>
''' Most methods read licenca.Cliente(0) for the store id and cash number, so at least one licensed
''' store must be loaded; several methods reload the license when the list is empty, but others
''' index it directly.
''' </summary>
Public Class cls_gerenciador
    Dim utilitarios As New Funcoes()
    ''' <summary>
    ''' Index 0 is used as the current store for ids, cash numbers and file names; only
    ''' ImportacaoFechamentoVersaoAnterior walks every licensed store.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca()
    ''' <summary>
    ''' Loaded in the constructor; DownLoadCadastros reads Geral.HabilitarBaixaFechamentos from it
    ''' to skip the whole download.
    ''' </summary>
    Dim configuracao As New MireVel.Configuracao.Funcoes()
    ''' <summary>
    ''' Created last in the constructor, after configuration and license are loaded, and used here
    ''' only to refresh product images after a product-sector import.
    ''' </summary>
    Dim cadastro As GwCadastro.Operacoes
    ''' <summary>
    ''' Public and shared by the sales, export and closing steps; BaixaVendasProvedor recreates it
    ''' when it is Nothing.
    ''' </summary>
    Public vendas As New TorvaBex.Vendas()
    ''' <summary>
    ''' Holds the last per-item message: CopiaDoArquivoFiscal stores why a fiscal file could not be
    ''' copied, EditaOcorrenciaArquivoFiscal writes that text into gw_fiscal and clears it, and
    ''' DownLoadCadastros and ProcessaEnvioFechamentoCaixa overwrite it with progress or error text.
    ''' </summary>
    Private _ocorrencia As String
    Private _errorGeral As String
    ''' <summary>
    ''' Progress text for the current step, often suffixed with DateTime.Now; methods reset it to
    ''' empty when they finish normally, and the legacy closing import prepends each new line so the
    ''' text grows until it is cleared.
    ''' </summary>
    Private _statusOperacao As String
    ''' <summary>
    ''' Base address for the fiscal upload endpoint; EnviaArquivoProvedor appends "gw.php" to it
    ''' with no separator.
    ''' </summary>
    Private _caminhoProvedorArquivosFiscais As String

    ''' <summary>
    ''' Any value assigned here must end with "/" because EnviaArquivoProvedor concatenates "gw.php"
    ''' directly onto it.
    ''' </summary>
    Public Property CaminhoProvedorArquivosFiscais As String
        Get
            Return _caminhoProvedorArquivosFiscais
        End Get
        Set(value As String)
            _caminhoProvedorArquivosFiscais = value
        End Set
    End Property

    Public Property StatusOperacao As String
        Get
            Return _statusOperacao
        End Get
        Set(value As String)
            _statusOperacao = value
        End Set
    End Property

    Public Property ErrorGeral As String
        Get
            Return _errorGeral
        End Get
        Set(value As String)
            _errorGeral = value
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
    ''' Order matters: server config, then configuration, then license are loaded before the fiscal
    ''' path and the cadastro helper are built, and every later method relies on these three being
    ''' loaded.
    ''' </summary>
    Public Sub New()

        ' Carrega Dados servidor
        utilitarios.ObterConfigServidor()
        configuracao.ObterConfiguracao()
        licenca.ObterDadosLicenca()

        ' Built once from Urls.UrlProvedorBase; a later change to that base does not reach this
        ' path unless the property is set again.
        _caminhoProvedorArquivosFiscais = Urls.UrlProvedorBase & "/funcoesgw/"

        cadastro = New GwCadastro.Operacoes

    End Sub

    ''' <summary>
    ''' Fetches the cadastro tables the provider has scheduled for this store, replaces the matching
    ''' local tables, refreshes product images when product tables arrived, and then tells the
    ''' provider the import is done. idloja overrides the licensed store id only when it is above
    ''' zero. A non-OK HTTP reply or a provider error status throws, and any table failure aborts
    ''' the rest.
    ''' </summary>
    Public Sub DownLoadCadastros(Optional idloja As Long = 0)
        Try


            ' One backup folder name is shared by every table imported in this call; the lote
            ' suffix is seconds plus milliseconds, so a call at second 7 and millisecond 42 ends
            ' in "lote 07042".
            Dim _nomePastaBackup = "Importacao de Produto " & DateTime.Now.Day & "-" & DateTime.Now.Month & "-" & DateTime.Now.Year() & " lote " & DateTime.Now.ToString("ssfff", System.Globalization.CultureInfo.InvariantCulture)

            Dim dt As New DataTable
            Dim reqv As New cls_requisicao

            Dim request As New RestRequest(Method.POST)
            Dim response As RestResponse
            Dim _flagEnviouCadastro As Boolean = False, flagEnviouCardapio As Boolean = False, _possuiNovoCardapio As Boolean = False

            ' When the configuration enables closing downloads, this method does nothing at all,
            ' not even the provider query.
            If configuracao.Geral.HabilitarBaixaFechamentos = True Then Return

            reqv.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The optional argument wins only when positive; with the default 0 the licensed store
            ' id from licenca.Cliente(0) is sent.
            If idloja > 0 Then reqv.idloja = idloja

            ' The request body is the JSON form of reqv, which carries only the store id set
            ' above; the confirmation call later reuses the same object.
            request.AddParameter("application/json", JsonConvert.SerializeObject(reqv, Newtonsoft.Json.Formatting.Indented), ParameterType.RequestBody)

            request.Timeout = 0

            _ocorrencia = "Verificando cadastro no provedor..."
            response = utilitarios.WebService(Urls.UrlProvedorBase & "/api/GetCadastrosAgendado", request)

            If response.StatusCode = HttpStatusCode.OK Then
                Dim _CadastroModel As New CadastroModel
                ' The reply is one object whose public properties are the table lists (named after
                ' local tables), plus retorno for the status and setores for the sectors to
                ' import.
                _CadastroModel = JsonConvert.DeserializeObject(Of CadastroModel)(response.Content)

                ' A 200 reply can still carry a provider error, which is raised with the
                ' provider's own message.
                If _CadastroModel.retorno.status = EnumGw.TiposRetornos.PROVEDOR_ERRO Then
                    Throw New Exception(_CadastroModel.retorno.msg)
                End If

                ' Each sector case below walks these public instance properties and passes a
                ' property's value to GravaCadastroImportacao only when the value is not Nothing
                ' and its name is in that case's allowed list.
                Dim bindingFlagsInst As BindingFlags = BindingFlags.Instance Or BindingFlags.Public
                Dim objectType As Type = _CadastroModel.GetType
                Dim properties As PropertyInfo() = objectType.GetProperties(bindingFlagsInst)

                ' A missing setores list is treated as empty, so a reply with tables but no
                ' sectors imports nothing and skips the confirmation call.
                If IsNothing(_CadastroModel.setores) Then _CadastroModel.setores = New List(Of Exportacao)

                If _CadastroModel.setores.Count > 0 Then
                    ' Set as soon as any sector exists, even if none of them matches a case below,
                    ' so the provider is still sent the confirmation.
                    _flagEnviouCadastro = True

                    For Each setor In _CadastroModel.setores
                        ' The sector name decides which tables may be imported; an unlisted name,
                        ' including a repeated one that was already handled, simply reruns or
                        ' skips the same table set.
                        Select Case setor.cardapio
                            Case "Operadores"
                                ' Tables are visited in the property order returned by reflection,
                                ' not in the order of the names in the Case list.
                                For Each prop As PropertyInfo In properties
                                    Dim value = prop.GetValue(_CadastroModel)
                                    If Not IsNothing(value) Then
                                        If prop.Name <> "retorno" And prop.Name <> "setores" Then
                                            Select Case prop.Name
                                                Case "gw_perfil_novo", "gw_usuarios"
                                                    _ocorrencia = "Importando tabela:" & prop.Name
                                                    GravaCadastroImportacao(value, prop.Name, _nomePastaBackup)
                                            End Select
                                        End If
                                    End If
                                Next

                            Case "Forma de Recebimento"
                                For Each prop As PropertyInfo In properties
                                    Dim value = prop.GetValue(_CadastroModel)
                                    If Not IsNothing(value) Then
                                        If prop.Name <> "retorno" And prop.Name <> "setores" Then
                                            Select Case prop.Name
                                                Case "gw_formas_recebimento", "gw_formas_recebimento_ifood"
                                                    GravaCadastroImportacao(value, prop.Name, _nomePastaBackup)
                                            End Select
                                        End If
                                    End If
                                Next

                            ' Only this sector marks the cardápio as sent, which is the sole
                            ' trigger for the image refresh after the loop.
                            Case "Produtos"
                                For Each prop As PropertyInfo In properties
                                    Dim value = prop.GetValue(_CadastroModel)
                                    If Not IsNothing(value) Then
                                        If prop.Name <> "retorno" And prop.Name <> "setores" Then
                                            Select Case prop.Name
                                                Case "gw_produto",
                                                     "gw_grupo",
                                                     "gw_produto_fast",
                                                     "gw_produto_selecao_app",
                                                     "gw_produto_adicionais_ecommerce",
                                                     "gw_combo",
                                                     "gw_produto_pizza_subgrupo",
                                                     "gw_produto_imposto",
                                                     "gw_setoresimpressao",
                                                     "gw_cadobs_item",
                                                     "gw_cadobs",
                                                     "gw_estoque_unidade",
                                                     "gw_setores_estoque",
                                                     "gw_produto_mult",
                                                     "gw_produto_happy",
                                                     "gw_cardapio_digital",
                                                     "gw_cardapio_digital_config",
                                                     "gw_cardapio_digital_destaque",
                                                     "gw_motivo_cancelamento_prod"
                                                    GravaCadastroImportacao(value, prop.Name, _nomePastaBackup)
                                                    flagEnviouCardapio = True
                                            End Select
                                        End If
                                    End If
                                Next

                            ' This sector matches but imports no table in this method.
                            Case "Cadastro de Desconto"

                        End Select

                    Next
                    If _flagEnviouCadastro = True Then

                        If flagEnviouCardapio Then
                            Try
                                _ocorrencia = "Atualizando as imagens dos produtos..."
                                ' An image download failure is logged and does not stop the
                                ' confirmation step that follows.
                                cadastro.Produtos.DownLoadImgProvedor()
                            Catch ex As Exception
                                utilitarios.GravaErroGeral(ex)
                            End Try
                        End If

                        'valida a configuração do cadastro com o provedor
                        _ocorrencia = "Validando importação no provedor..."

                        ' A fresh request is built because the first one has already been
                        ' executed; its body is the same store id JSON.
                        request = New RestRequest(Method.POST)
                        request.AddParameter("application/json", JsonConvert.SerializeObject(reqv, Newtonsoft.Json.Formatting.Indented), ParameterType.RequestBody)
                        request.Timeout = 0

                        ' Confirms the scheduled import with the provider; a non-OK status throws
                        ' after the local tables have already been replaced.
                        response = utilitarios.WebService(Urls.UrlProvedorBase & "/api/SetCadastroAgendamento", request)

                        If Not response.StatusCode = HttpStatusCode.OK Then Throw New Exception(response.ErrorMessage)

                    End If
                End If

            Else
                Throw New Exception(response.ErrorMessage)
            End If

        Catch ex As Exception
            ' Throw without an argument passes the original exception, with its stack, to the
            ' caller.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the current store's rows of nomeTabela with the objects in tabela (an enumerable of
    ''' row objects). It backs up the table, deletes the store's rows, then inserts one row per
    ''' object using only properties whose names appear in the table's column list. Values are
    ''' formatted by property type and quoted as strings. Errors are logged and rethrown, so the
    ''' caller stops its import.
    ''' </summary>
    Private Sub GravaCadastroImportacao(tabela As Object, nomeTabela As String, nomePastaBackup As String)
        Try
            Dim columns As String = ""
            Dim values As String = ""

            Dim bindingFlagsInst As BindingFlags = BindingFlags.Instance Or BindingFlags.Public
            ' The column list from ObterCamposTabela is turned from comma-separated into
            ' space-separated text so that each property name can be tested against it with
            ' Contains.
            Dim _campos = Replace(utilitarios.ObterCamposTabela(nomeTabela, "id"), ",", " ")
            Dim _datahora As String = ""
            Dim condicional As String = ""

            'Faz backup individual de cada tabela
            utilitarios.BackupIndividualTabela(nomeTabela, nomePastaBackup)

            Select Case nomeTabela
                Case ""
                Case Else
                    condicional = "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'"
            End Select

            ' The delete runs after the backup above, so a copy of the store's old rows exists if
            ' an insert below fails partway.
            utilitarios.RealizaConecaoMysqlDataTable("delete from " & nomeTabela & " where " & condicional, 0)
            ' tabela is late-bound, so each item is reflected separately and its own public
            ' instance properties are used.
            For Each t In tabela
                Dim objectType As Type = t.GetType
                Dim properties As PropertyInfo() = objectType.GetProperties(bindingFlagsInst)

                For Each p As PropertyInfo In properties

                    ' The id property is never sent, so the database assigns new ids to the
                    ' imported rows.
                    If p.Name <> "id" Then

                        If _campos.Contains(p.Name) Then
                            Dim theAttributeType As System.Type = p.PropertyType

                            ' The choice is made on the .NET type name: Date and DateTime go
                            ' through the MySQL date helpers, Double through the money formatter,
                            ' TimeSpan through ToString, and anything else is taken as it is.
                            Select Case theAttributeType.Name
                                Case "Date"
                                    _datahora = utilitarios.FormataDataMysql(p.GetValue(t))
                                Case "DateTime"
                                    _datahora = utilitarios.FormataDataHoraMysql(p.GetValue(t))
                                Case "Double"
                                    _datahora = utilitarios.FormataMoedaMysql(p.GetValue(t))
                                Case "TimeSpan"
                                    _datahora = DirectCast(p.GetValue(t), TimeSpan).ToString
                                Case Else
                                    _datahora = p.GetValue(t)
                            End Select

                            ' Imported rows are always stored with pendente_exportacao "0"
                            ' whatever the provider sent.
                            If p.Name = "pendente_exportacao" Then
                                _datahora = "0"
                            End If

                            ' Backslashes are doubled and single quotes are doubled before
                            ' quoting, e.g. a\b'c becomes a\\b''c inside the SQL literal.
                            _datahora = Replace(Replace(_datahora, "\", "\\"), "'", "''")

                            ' The separator "','" is added only when a column is already listed,
                            ' so for columns a and b with values 1 and x, values becomes "1','x"
                            ' and the insert reads values ('1','x').
                            values = values & IIf(columns = "", _datahora, "','" & _datahora)
                            columns = columns + IIf(columns = "", p.Name, "," & p.Name)
                        End If
                    End If
                Next
                ' Every value is sent as a quoted string, leaving MySQL to convert it to the
                ' column type; both accumulators are then cleared for the next object.
                utilitarios.RealizaConecaoMysqlDataTable("insert into " & nomeTabela & " (" & columns & ") values ('" & values & "')", 0)
                columns = ""
                values = ""
            Next

            ' After this table is reloaded, its rows are relinked to the local payment forms by
            ' AlteracaoIdFormaRecebimento.
            If nomeTabela = "gw_formas_recebimento_ifood" Then
                AlteracaoIdFormaRecebimento()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            ' The error is logged here and rethrown, so it also reaches DownLoadCadastros and ends
            ' the whole import.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' For each non-deleted row of gw_formas_recebimento_ifood for the current store, looks up a
    ''' non-deleted gw_formas_recebimento row with the same descricao and tipo and stores its id in
    ''' id_forma_pagamento. Rows with no match keep their previous value.
    ''' </summary>
    Private Sub AlteracaoIdFormaRecebimento()
        Try

            Dim dtFormaIfood As New DataTable
            Dim dtFormaFomas As New DataTable

            ' Reloads the license only when no store is loaded, since the queries below need
            ' licenca.Cliente(0).
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            dtFormaIfood = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento_ifood where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", 0)

            For pos = 0 To dtFormaIfood.Rows.Count - 1
                ' descricao and tipo are escaped the same way as in GravaCadastroImportacao before
                ' being matched as exact strings.
                dtFormaFomas = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_formas_recebimento where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and descricao='" & Replace(Replace(dtFormaIfood.Rows(pos)("descricao").ToString, "\", "\\"), "'", "''") & "' and tipo='" & Replace(Replace(dtFormaIfood.Rows(pos)("tipo").ToString, "\", "\\"), "'", "''") & "'", 0)
                If dtFormaFomas.Rows.Count > 0 Then
                    ' When several payment forms share descricao and tipo, the first row returned
                    ' is used.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_formas_recebimento_ifood set id_forma_pagamento='" & dtFormaFomas.Rows(0)("id") & "' where id='" & dtFormaIfood.Rows(pos)("id") & "'", 0)
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the virtual-manager operations of vendas; any failure reaches the caller as a plain
    ''' Exception carrying only the message.
    ''' </summary>
    Public Sub GerenteVirtual()
        Try
            vendas.GerenteVirtualOperacoes()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the provider for a pending command for the current store and runs it. A non-OK status
    ''' or a provider error status throws; an empty reply or an empty msg does nothing.
    ''' </summary>
    Public Sub VerificaComandoProvedor()
        Try
            Dim reqv As New cls_requisicao
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse
            Dim retorno As cls_retorno_provedor

            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            reqv.idloja = licenca.Cliente(0).DadosFiscais.IdLoja

            request.AddParameter("application/json", JsonConvert.SerializeObject(reqv, Newtonsoft.Json.Formatting.Indented), ParameterType.RequestBody)
            request.Timeout = 0

            response = utilitarios.WebService(Urls.UrlProvedorBase & "/api/GetComandoGerenciador", request)
            If Not response.StatusCode = HttpStatusCode.OK Then Throw New Exception(response.ErrorMessage)

            retorno = JsonConvert.DeserializeObject(Of cls_retorno_provedor)(response.Content)
            ' A reply that cannot be deserialized, or one without a retorno object, is treated as
            ' having no command.
            If IsNothing(retorno) OrElse IsNothing(retorno.retorno) Then Return
            If retorno.retorno.status = EnumGw.TiposRetornos.PROVEDOR_ERRO Then Throw New Exception(retorno.retorno.msg)

            'comando externo enviado pelo provedor
            If Not String.IsNullOrEmpty(retorno.retorno.msg) Then ComandosExternos(retorno.retorno.msg)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the command text to an enum value and starts the matching executable from the
    ''' application's startup folder. A missing executable or an unknown command throws; on any
    ''' failure _statusOperacao keeps the last progress text instead of being reset.
    ''' </summary>
    Public Sub ComandosExternos(comando As String)
        Try

            _statusOperacao = "Execultando Comando externo..."

            Select Case ObterComandoGerenciador(comando)

                Case ComandoGerenciadorEnum.ABRIR_GERADORBD

                    _statusOperacao = "Abrindo GeradorBd..."
                    ' The file is checked first so that a missing program raises a clear message
                    ' in place of a Process.Start failure.
                    If File.Exists(Path.Combine(Application.StartupPath, "GwGeradorBd.exe")) Then
                        Process.Start(Path.Combine(Application.StartupPath, "GwGeradorBd.exe"))
                    Else
                        Throw New Exception("GeradorBd não encontrado no diretório!")
                    End If
                Case ComandoGerenciadorEnum.ABRIR_UPDATE

                    _statusOperacao = "Abrindo Update..."
                    If File.Exists(Path.Combine(Application.StartupPath, "GwUpdate.exe")) Then
                        Process.Start(Path.Combine(Application.StartupPath, "GwUpdate.exe"))
                    Else
                        Throw New Exception("Update não encontrado no diretório!")
                    End If
            End Select

            ' Reached only when the process was started, so an empty status means the command was
            ' launched.
            _statusOperacao = ""

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Periodic upload cycle, run in this order: BI export, pending cadastro uploads per store,
    ''' cash closings, fiscal files, virtual manager, and closing files. Each step has its own Try
    ''' that logs the error and writes it to _statusOperacao, so a failing step never prevents the
    ''' later ones from running.
    ''' </summary>
    Public Sub OperacoesGerenciador()
        Try
            _statusOperacao = "Exportação de dados..." & DateTime.Now
            Try
                ' A BI export failure is logged but, unlike the later steps, does not change the
                ' status text.
                vendas.ExportacaoBi()
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex)
            End Try

            Dim dtlojas As DataTable
            Dim dtTemp As DataTable
            'Upload cadastros

            _statusOperacao = "Upload cadastros..." & DateTime.Now
            Try

                ' The license object is recreated if missing and reloaded when empty, since store
                ' ids are needed by the steps below.
                If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca

                If licenca.Cliente.Count <= 0 Then
                    licenca.ObterDadosLicenca()
                End If

                ' One row per store that still has unsent export requests (envio=0), ordered by
                ' id.
                dtlojas = utilitarios.RealizaConecaoMysqlDataTable("select idloja from gw_exportacao_solicitacao where envio=0 group by idloja order by id asc", 0)
                Dim listaProdutoComboTeste As New List(Of GwEnum.Requisicoes.SetoresExportacaoCardapio)

                If Not IsNothing(dtlojas) Then
                    If dtlojas.Rows.Count > 0 Then

                        For pos = 0 To dtlojas.Rows.Count - 1
                            Try
                                ' Each pending request's descricao_setor becomes a cardápio sector
                                ' entry for the upload call.
                                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("select descricao_setor from gw_exportacao_solicitacao where envio=0 and idloja='" & dtlojas.Rows(pos)("idloja") & "'", 0)
                                For pos1 = 0 To dtTemp.Rows.Count - 1
                                    listaProdutoComboTeste.Add(New SetoresExportacaoCardapio() With {
                                        .cardapio = dtTemp.Rows(pos1)("descricao_setor")
                                    })
                                Next
                                ' The store id comes from the pending request, not from the
                                ' license, so requests for any store in the table are sent.
                                vendas.GerenciadorWebEnviaCadastro(, True, True, dtlojas.Rows(pos)("idloja"), listaProdutoComboTeste)
                                ' Requests are marked sent only after the upload call returns; if
                                ' it throws, the store's rows stay at envio=0 and are retried on
                                ' the next cycle.
                                utilitarios.RealizaConecaoMysqlDataTable("update gw_exportacao_solicitacao set envio=1,datahora_envio='" & utilitarios.ObterDataHoraPadraoMysql & "',gerado=1 where idloja='" & dtlojas.Rows(pos)("idloja") & "' and envio=0", 0)

                            Catch ex As Exception
                                ' A failure for one store is recorded and the loop moves on to the
                                ' next store.
                                _statusOperacao = ex.Message & DateTime.Now
                                utilitarios.GravaErroGeral(ex)
                            End Try
                        Next
                    End If
                End If

            Catch ex As Exception
                _statusOperacao = ex.Message & DateTime.Now
                utilitarios.GravaErroGeral(ex)
            End Try

            'Envia fechamentos de caixa
            _statusOperacao = "Enviando fechamentos de caixa..." & DateTime.Now
            Try
                vendas.GerenciadorWebEnviaFechamentoCaixaTodos()
            Catch ex As Exception
                _statusOperacao = ex.Message & DateTime.Now
                utilitarios.GravaErroGeral(ex)
            End Try

            'Verificação fiscal
            _statusOperacao = "Verificando envio arquivos fiscais..." & DateTime.Now
            Try

                ' The fiscal step packs and uploads every unexported gw_fiscal file for the
                ' current store; see ArquivosFiscais.
                ArquivosFiscais()
            Catch ex As Exception
                _statusOperacao = ex.Message & DateTime.Now
                utilitarios.GravaErroGeral(ex)
            End Try


            'Gerente Virtual
            _statusOperacao = "Gerente Virtual..." & DateTime.Now
            Try
                GerenteVirtual()
            Catch ex As Exception
                _statusOperacao = ex.Message & DateTime.Now
                utilitarios.GravaErroGeral(ex)
            End Try

            ' Sends the pending closing XML files recorded in gw_exportacao_fechamento.
            _statusOperacao = "Fechamento Guardião..." & DateTime.Now
            Try
                EnviaFechamentoGuardiao()
            Catch ex As Exception
                _statusOperacao = ex.Message & DateTime.Now
                utilitarios.GravaErroGeral(ex)
            End Try

            ' Reset only after all steps have run, so an empty status means the cycle reached its
            ' end.
            _statusOperacao = ""

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a snapshot of the current store's open movement as an XML-style file named MOVIMENTO
    ''' plus store id plus cash number, and uploads it when there are open sales. Store 12 with cash
    ''' number 3 gives "MOVIMENTO123.xml" in the Temp folder. Sales from gw_vendas are reshaped into
    ''' the older table layouts by TrataTabelaLive and written by GeraArquivoTabelaCompativel.
    ''' </summary>
    Public Sub AtualizacaoLive()
        Try

            ' The whole method is skipped unless the live update is switched on.
            If utilitarios.AtualizarLiveApp = False Then Return

            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            Dim dtDados As New DataTable
            Dim dtVendas As New DataTable
            Dim flagVendas As Boolean = False

            ' The old file must be removed first because the StreamWriter below is opened in
            ' append mode and would otherwise add to yesterday's content.
            If File.Exists(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml") = True Then
                File.Delete(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml")
            End If

            Dim sw As System.IO.StreamWriter
            sw = New System.IO.StreamWriter(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml", True)
            ' The root cadastros element wraps one section per table in the order written below;
            ' the upload side reads this fixed layout.
            sw.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1"" ?>" & vbCrLf)
            sw.WriteLine("<cadastros>" & vbCrLf)

            'COMECA A PRIMEIRA COPIA
            GeraArquivoTabelaCompativel(0, sw, "gw_caixa_detalha", "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0 and baixa=1 order by id desc limit 5000")

            'VENDAS LIVE----------------------------------------------------------------------
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='MESA' or (idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='CARTAO')", 0)

            ' flagVendas records whether any of the three sales groups has rows; only then is the
            ' file uploaded.
            If dtDados.Rows.Count > 0 Then flagVendas = True

            'MESAS----------------------------------------------------------------------
            dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_mov_mesas where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", 0)
            ' The target table is queried only to get its column layout, so its rows are cleared
            ' and refilled from the gw_vendas rows.
            dtVendas.Rows.Clear()
            TrataTabelaLive(dtDados, dtVendas, "gw_mov_mesas")
            GeraArquivoTabelaCompativel(0, sw, "gw_mov_mesas", "", dtVendas)
            dtVendas.Columns.Clear()

            'COMECA A PARTE BALCAO 3----------------------------------------------------------------------
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='BALCAO'", 0)

            If dtDados.Rows.Count > 0 Then flagVendas = True

            'BALCAO STAND
            dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_balcao_temp where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0", 0)
            dtVendas.Rows.Clear()
            TrataTabelaLive(dtDados, dtVendas, "gw_balcao_temp")
            GeraArquivoTabelaCompativel(0, sw, "gw_balcao_temp", "", dtVendas)
            dtVendas.Columns.Clear()

            'COMECA A PRIMEIRA COPIA 4----------------------------------------------------------------------
            dtDados = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and modulo='DELIVERY'", 0)
            If dtDados.Rows.Count > 0 Then flagVendas = True
            'delivery
            dtVendas = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_pedidodelivery_local where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and excluido=0", 0)
            dtVendas.Rows.Clear()
            TrataTabelaLive(dtDados, dtVendas, "gw_pedidodelivery_local")
            GeraArquivoTabelaCompativel(0, sw, "gw_pedidodelivery_local", "", dtVendas)
            ' These three tables are written straight from their own open rows, with no sales
            ' reshaping.
            GeraArquivoTabelaCompativel(0, sw, "gw_numeropessoas", "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and fechado=0")
            'COMECA A PRIMEIRA COPIA 4----------------------------------------------------------------------
            GeraArquivoTabelaCompativel(0, sw, "gw_desconto_produto", "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and fechado=0")
            GeraArquivoTabelaCompativel(0, sw, "gw_trans_mesas", "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and finalizado=0")

            'FINALIZA ARQUIVO MOVIMENTO DO CAIXA
            sw.WriteLine("</cadastros>" & vbCrLf)
            ' The writer is closed before EnviaDadosProvedor so the file is complete and free to
            ' be zipped.
            If Not IsNothing(sw) Then sw.Close()

            ' With no open sales the file is left in Temp and not uploaded; the next run deletes
            ' it before writing again.
            If flagVendas Then
                EnviaDadosProvedor()
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Zips the store's MOVIMENTO xml, uploads the zip, and if the upload reply is exactly "OK"
    ''' asks the provider to load the xml into its standard cadastro tables. Both local files are
    ''' deleted afterwards unless an exception was thrown. The method returns at once if the xml
    ''' does not exist.
    ''' </summary>
    Public Sub EnviaDadosProvedor()
        Try
            Dim client As RestClient
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse
            Dim resultado As String = "", retorno As New cls_retorno
            Dim zip As ZipFile
            Dim webClientUpload = New System.Net.WebClient

            If Not File.Exists(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml") = True Then
                Return
            End If

            'Arquivo de fechamento
            If File.Exists(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip") = True Then
                File.Delete(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip")
            End If

            zip = New ZipFile
            ' The empty folder argument places the xml at the root of the archive rather than
            ' under its local path.
            zip.AddFile(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml", "")

            zip.Save(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip")
            zip = Nothing

            ' WebClient.UploadFile posts the zip as a multipart file; the reply bytes are read as
            ' ASCII text.
            Dim responseBytes = webClientUpload.UploadFile(Urls.UrlProvedorBase & "/fechamentos/salvararquivo.php?caminho=", Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip")

            resultado = System.Text.Encoding.ASCII.GetString(responseBytes)

            ' Any reply other than the exact text "OK" skips the load request, but the local files
            ' are still deleted below.
            If resultado = "OK" Then

                ' The load request names the .xml file, not the zip, together with the store id,
                ' and passes excluir=SIM.
                client = New RestClient(Urls.UrlProvedorBase & "/fechamentos/gravacadastrospadrao.php?arquivo=MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml&idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & "&excluir=SIM")
                client.Proxy = Nothing
                request.Parameters.Clear()

                'plataforma atual
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

                ' The TLS 1.2 setting just above is process-wide in ServicePointManager, so it
                ' also applies to later connections made by this process.
                response = client.Execute(request)
                resultado = response.Content

            End If

            ' Cleanup runs whether or not the load request succeeded, since its reply is not
            ' checked.
            If File.Exists(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip") = True Then File.Delete(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml.zip")
            If File.Exists(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml") = True Then File.Delete(Application.StartupPath & "\Temp\MOVIMENTO" & licenca.Cliente(0).DadosFiscais.IdLoja & licenca.Cliente(0).DadosFiscais.NumeroCaixa & ".xml")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each gw_vendas row into a new row of dtVendas, renaming columns to the older layout
    ''' of the target table named in tabela. gw_mov_mesas and gw_balcao_temp share one mapping and
    ''' gw_mov_mesas adds table and manager fields; gw_pedidodelivery_local has its own mapping.
    ''' Every column named here must exist in both tables, otherwise the assignment throws.
    ''' </summary>
    Public Sub TrataTabelaLive(dtDadosVendasSalao As DataTable, dtVendas As DataTable, tabela As String)
        Try
            For pos = 0 To dtDadosVendasSalao.Rows.Count - 1
                Dim rowVendas As DataRow = dtVendas.NewRow
                ' Every snapshot row is marked as being recorded (gravando=1), whatever the table.
                rowVendas("gravando") = 1
                'definições de todas tabelas
                If tabela = "gw_mov_mesas" Or tabela = "gw_balcao_temp" Then
                    rowVendas("idloja") = dtDadosVendasSalao.Rows(pos)("idloja")
                    rowVendas("numero_caixa") = dtDadosVendasSalao.Rows(pos)("numero_caixa")
                    rowVendas("codigo_produto") = dtDadosVendasSalao.Rows(pos)("codigo_produto")
                    rowVendas("descricao_produto") = dtDadosVendasSalao.Rows(pos)("descricao_produto")
                    rowVendas("grupo") = dtDadosVendasSalao.Rows(pos)("grupo")
                    rowVendas("subgrupo") = dtDadosVendasSalao.Rows(pos)("subgrupo")
                    rowVendas("unitario") = dtDadosVendasSalao.Rows(pos)("valor_unitario")
                    rowVendas("qtd") = dtDadosVendasSalao.Rows(pos)("quantidade")
                    rowVendas("subtotal") = dtDadosVendasSalao.Rows(pos)("subtotal")
                    rowVendas("desconto") = dtDadosVendasSalao.Rows(pos)("desconto")
                    rowVendas("acrescimo") = dtDadosVendasSalao.Rows(pos)("acrescimo")
                    rowVendas("total") = dtDadosVendasSalao.Rows(pos)("total")
                    rowVendas("servico") = dtDadosVendasSalao.Rows(pos)("servico")

                    rowVendas("numero_pedido") = dtDadosVendasSalao.Rows(pos)("numero_pedido")
                    rowVendas("numero_abertura") = dtDadosVendasSalao.Rows(pos)("numero_abertura_caixa")
                    rowVendas("excluido") = dtDadosVendasSalao.Rows(pos)("excluido")
                    rowVendas("codigo_operador") = dtDadosVendasSalao.Rows(pos)("codigo_operador")
                    rowVendas("nome_operador") = dtDadosVendasSalao.Rows(pos)("nome_operador")
                    rowVendas("datahora") = dtDadosVendasSalao.Rows(pos)("datahora_pedido")
                    rowVendas("data_base") = dtDadosVendasSalao.Rows(pos)("data_base_abertura")
                    rowVendas("unidade") = dtDadosVendasSalao.Rows(pos)("unidade_venda")
                    rowVendas("baixa") = dtDadosVendasSalao.Rows(pos)("baixa")

                    rowVendas("modulo") = dtDadosVendasSalao.Rows(pos)("modulo")
                    rowVendas("datavenda") = dtDadosVendasSalao.Rows(pos)("data_base_abertura")

                End If

                'Ajuste especificos tabela mesas
                If tabela = "gw_mov_mesas" Then
                    rowVendas("codigo_atendente") = dtDadosVendasSalao.Rows(pos)("codigo_atendente")
                    rowVendas("nome_atendente") = dtDadosVendasSalao.Rows(pos)("nome_atendente")
                    rowVendas("mesa") = dtDadosVendasSalao.Rows(pos)("mesa")
                    rowVendas("fechada") = dtDadosVendasSalao.Rows(pos)("fechada")
                    rowVendas("finalizado") = dtDadosVendasSalao.Rows(pos)("pedido_finalizado")

                    rowVendas("cod_gerente") = dtDadosVendasSalao.Rows(pos)("codigo_gerente")
                    rowVendas("nome_gerente") = dtDadosVendasSalao.Rows(pos)("nome_gerente")
                    rowVendas("motivo") = dtDadosVendasSalao.Rows(pos)("motivo_exclusao")
                    rowVendas("qtd_pessoas") = dtDadosVendasSalao.Rows(pos)("numero_pessoas")
                    rowVendas("nome_cliente") = dtDadosVendasSalao.Rows(pos)("nome_completo_cliente")

                    ' The exclusion time of mesa rows is set to the moment the snapshot is built,
                    ' not taken from the sale.
                    rowVendas("datahora_exclusao") = DateTime.Now

                ElseIf tabela = "gw_balcao_temp" Then

                ElseIf tabela = "gw_pedidodelivery_local" Then
                    rowVendas("idloja") = dtDadosVendasSalao.Rows(pos)("idloja")
                    rowVendas("numero_pedido") = dtDadosVendasSalao.Rows(pos)("numero_pedido")
                    rowVendas("codigo_cliente") = dtDadosVendasSalao.Rows(pos)("codigo_cliente")
                    rowVendas("codigo_produto") = dtDadosVendasSalao.Rows(pos)("codigo_produto")
                    rowVendas("descricao") = dtDadosVendasSalao.Rows(pos)("descricao_produto")
                    rowVendas("qtd") = dtDadosVendasSalao.Rows(pos)("quantidade")
                    rowVendas("total_produto") = dtDadosVendasSalao.Rows(pos)("total")
                    rowVendas("datahora_pedido") = dtDadosVendasSalao.Rows(pos)("datahora_pedido")
                    rowVendas("data_pedido") = dtDadosVendasSalao.Rows(pos)("data_base_abertura")
                    rowVendas("codigo_operador") = dtDadosVendasSalao.Rows(pos)("codigo_operador")
                    rowVendas("nome_operador") = dtDadosVendasSalao.Rows(pos)("nome_operador")
                    rowVendas("numero_caixa") = dtDadosVendasSalao.Rows(pos)("numero_caixa")
                    rowVendas("datahora_recepcao") = dtDadosVendasSalao.Rows(pos)("datahora_pedido")
                    rowVendas("excluido") = dtDadosVendasSalao.Rows(pos)("excluido")
                    rowVendas("datahora_operacao") = dtDadosVendasSalao.Rows(pos)("datahora_pedido")
                    ' A non-numeric area code is stored as 0 so the numeric column accepts it.
                    rowVendas("ddd") = IIf(IsNumeric(dtDadosVendasSalao.Rows(pos)("ddd")), dtDadosVendasSalao.Rows(pos)("ddd"), 0)
                    rowVendas("telefone") = dtDadosVendasSalao.Rows(pos)("telefone")
                    rowVendas("unitario") = dtDadosVendasSalao.Rows(pos)("valor_unitario")
                    rowVendas("und_venda") = dtDadosVendasSalao.Rows(pos)("unidade_venda")
                    rowVendas("cod_gerente") = dtDadosVendasSalao.Rows(pos)("codigo_gerente")
                    rowVendas("nome_gerente") = dtDadosVendasSalao.Rows(pos)("nome_gerente")
                    rowVendas("datahora_excluido") = dtDadosVendasSalao.Rows(pos)("datahora_exclusao")
                    rowVendas("motivo") = dtDadosVendasSalao.Rows(pos)("motivo_exclusao")
                    rowVendas("data_base") = dtDadosVendasSalao.Rows(pos)("data_base_abertura")
                    rowVendas("numero_abertura") = dtDadosVendasSalao.Rows(pos)("numero_abertura_caixa")
                    rowVendas("grupo") = dtDadosVendasSalao.Rows(pos)("grupo")
                    rowVendas("subgrupo") = dtDadosVendasSalao.Rows(pos)("subgrupo")
                    rowVendas("modulo") = dtDadosVendasSalao.Rows(pos)("modulo")
                    rowVendas("periodo") = dtDadosVendasSalao.Rows(pos)("periodo")
                    rowVendas("qtd_pessoas") = dtDadosVendasSalao.Rows(pos)("numero_pessoas")
                    rowVendas("subtotal") = dtDadosVendasSalao.Rows(pos)("subtotal")
                    rowVendas("nome_cliente") = dtDadosVendasSalao.Rows(pos)("nome_completo_cliente")
                    rowVendas("finalizado") = dtDadosVendasSalao.Rows(pos)("pedido_finalizado")
                    rowVendas("numero_controle") = dtDadosVendasSalao.Rows(pos)("numero_controle_delivery")
                    rowVendas("baixa") = dtDadosVendasSalao.Rows(pos)("baixa")
                    ' A delivery row counts as a web order (1) when integracao_fantasia is not
                    ' empty, otherwise 0.
                    rowVendas("pedido_web") = IIf(String.IsNullOrEmpty(dtDadosVendasSalao.Rows(pos)("integracao_fantasia")), 0, 1)

                End If

                dtVendas.Rows.Add(rowVendas)

            Next
            ' The id column is dropped after filling so the file written by
            ' GeraArquivoTabelaCompativel carries no local ids; the target table must therefore
            ' have an id column, even when no rows were copied.
            dtVendas.Columns.Remove("id")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For every licensed store, downloads the list of closings still held by the provider in the
    ''' older format and imports each one. The license is always reloaded first, and a failure for
    ''' one store is logged without stopping the others.
    ''' </summary>
    Public Sub ImportacaoFechamentoVersaoAnterior()
        Try

            Dim ListaFechamento As List(Of FechamentoListagemAntiga)

            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If

            licenca.ObterDadosLicenca()

            For posLicenca = 0 To licenca.Cliente.Count - 1
                Try
                    ' Each message is placed in front of the previous status, and DoEvents lets
                    ' the window repaint between long steps.
                    _statusOperacao = "Baixando fechamento loja " & licenca.Cliente(posLicenca).DadosFiscais.IdLoja & " " & licenca.Cliente(posLicenca).DadosFiscais.Fantasia & vbCrLf & _statusOperacao
                    Application.DoEvents()

                    ListaFechamento = BaixaListaFechamento(licenca.Cliente(posLicenca).DadosFiscais.IdLoja)
                    BaixaArquivoFechamentoAnterior(ListaFechamento)

                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex)
                End Try
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' For each listed closing: deletes any local copy, downloads the file (name without ".zlib")
    ''' into the Fechamento folder, imports it through vendas, and confirms with the provider. An
    ''' empty or missing list returns at once.
    ''' </summary>
    Private Sub BaixaArquivoFechamentoAnterior(listagem As List(Of FechamentoListagemAntiga))
        Try

            If IsNothing(listagem) Then Return
            If listagem.Count = 0 Then Return

            If Not Directory.Exists(Application.StartupPath & "\Fechamento") Then
                Directory.CreateDirectory(Application.StartupPath & "\Fechamento")
            End If

            For pos = 0 To listagem.Count - 1
                Try


                    _statusOperacao = "verificando fechamento nº " & listagem(pos).numero_abertura & vbCrLf & _statusOperacao
                    Application.DoEvents()
                    ' A stale local copy is deleted first so the download writes a fresh file.
                    If File.Exists(Application.StartupPath & "\Fechamento\" & Replace(listagem(pos).arquivo, ".zlib", "")) = True Then
                        File.Delete(Application.StartupPath & "\Fechamento\" & Replace(listagem(pos).arquivo, ".zlib", ""))
                    End If

                    _statusOperacao = "Baixando fechamento nº " & listagem(pos).numero_abertura & vbCrLf & _statusOperacao
                    Application.DoEvents()

                    ' The server-side name drops ".zlib", e.g. "F12.xml.zlib" is fetched and
                    ' stored as "F12.xml".
                    utilitarios.DownLoadArquivo(Urls.UrlProvedorBase & "/fechamentos/" & Replace(listagem(pos).arquivo, ".zlib", ""), Application.StartupPath & "\Fechamento\" & Replace(listagem(pos).arquivo, ".zlib", ""))

                    _statusOperacao = "Importando fechamento nº " & listagem(pos).numero_abertura & vbCrLf & _statusOperacao & " Fechamento " & pos + 1 & " de " & listagem.Count
                    Application.DoEvents()
                    ' The import receives only the file name; it is expected to read it from the
                    ' Fechamento folder where it was just saved.
                    vendas.ImportaFechamentoAnterior(Replace(listagem(pos).arquivo, ".zlib", ""), listagem(pos).idloja, listagem(pos).numero_abertura)

                    _statusOperacao = "Confirmando com o provedor fechamento nº " & listagem(pos).numero_abertura & vbCrLf & _statusOperacao
                    Application.DoEvents()
                    ConfirmaFechamentoProvedor(listagem(pos).arquivo, listagem(pos).numero_abertura, listagem(pos).idloja)

                Catch ex As Exception
                    ' The inner Throw exists only to build an exception whose message adds the
                    ' store id and closing number, which is then logged.
                    Try
                        Throw New Exception(ex.Message & vbCrLf & " Idloja: " & listagem(pos).idloja & " Nº Fechamento: " & listagem(pos).numero_abertura)
                    Catch ext As Exception
                        _statusOperacao = "Erro fechamento nº " & listagem(pos).numero_abertura & " " & ex.Message & vbCrLf & _statusOperacao
                        Application.DoEvents()
                        utilitarios.GravaErroGeral(ext)
                        ' Even after a failed download or import, the closing is confirmed with
                        ' the provider, so the loop continues with the next item.
                        ConfirmaFechamentoProvedor(listagem(pos).arquivo, listagem(pos).numero_abertura, listagem(pos).idloja)
                    End Try
                End Try
            Next
            _statusOperacao = ""
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the closing with the provider, then asks it to delete the file under both its
    ''' listed name and its name without ".zlib", and finally deletes the local copy. Each step runs
    ''' only if the previous request returned 200; a non-OK reply stops the chain without an error.
    ''' </summary>
    Private Sub ConfirmaFechamentoProvedor(nomeArquivo As String, numeroFechamentoBaixa As Long, idlojaBaixa As Long)
        Try

            Dim response = utilitarios.WebService(Urls.UrlProvedorBase & "/fechamentos/confirmabaixafechamento.php?idloja=" & idlojaBaixa & "&fechamento=" & numeroFechamentoBaixa, New RestRequest With {
                    .Method = Method.GET
                    })

            If response.StatusCode = HttpStatusCode.OK Then
                response = utilitarios.WebService(Urls.UrlProvedorBase & "/fechamentos/excluirarquivo.php?caminho=" & nomeArquivo, New RestRequest With {
                            .Method = Method.GET
                            })
                If response.StatusCode = HttpStatusCode.OK Then
                    ' With "F12.xml.zlib" the first delete asks for that name and this one for
                    ' "F12.xml".
                    response = utilitarios.WebService(Urls.UrlProvedorBase & "/fechamentos/excluirarquivo.php?caminho=" & Replace(nomeArquivo, ".zlib", ""), New RestRequest With {
                                .Method = Method.GET
                                })
                    If response.StatusCode = HttpStatusCode.OK Then
                        If File.Exists(Application.StartupPath & "\Fechamento\" & Replace(nomeArquivo, ".zlib", "")) Then
                            File.Delete(Application.StartupPath & "\Fechamento\" & Replace(nomeArquivo, ".zlib", ""))
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the provider's XML list of closings for a store and returns one entry per registro
    ''' element with a non-empty file name. Fields are taken by position: child 0 idloja, 1 arquivo,
    ''' 2 numero_caixa, 3 numero_abertura. A registro with fewer children throws. A non-OK reply
    ''' throws with the transport error message.
    ''' </summary>
    Private Function BaixaListaFechamento(idlojaBaixa As Long) As List(Of FechamentoListagemAntiga)
        Try
            Dim LFechamento As New List(Of FechamentoListagemAntiga)


            Dim request As New RestRequest(Method.GET)
            Dim response As IRestResponse
            response = utilitarios.WebService(Urls.UrlProvedorBase & "/fechamentos/carregalistafechamentos.php?idloja=" & idlojaBaixa & "&setor=FECHAMENTO DE CAIXA", request)

            If response.StatusCode = HttpStatusCode.OK Then

                Dim xmlDoc As New XmlDocument
                ' When the reply does not start with "<", exactly one leading character is removed
                ' before parsing; more than one stray character still makes LoadXml fail.
                Dim iniciaComTag As Boolean = response.Content(0) = "<"
                If Not iniciaComTag Then response.Content = response.Content.Remove(0, 1)
                xmlDoc.LoadXml(response.Content.ToString)

                Dim registros As XmlNodeList = xmlDoc.GetElementsByTagName("registro")

                For pos = 0 To registros.Count - 1

                    ' Entries with a blank file name are skipped because there is nothing to
                    ' download.
                    If Not String.IsNullOrEmpty(registros.Item(pos).ChildNodes.Item(1).InnerText.Trim()) Then

                        LFechamento.Add(New FechamentoListagemAntiga With {
                            .idloja = registros.Item(pos).ChildNodes.Item(0).InnerText.Trim(),
                            .arquivo = registros.Item(pos).ChildNodes.Item(1).InnerText.Trim(),
                            .numero_caixa = registros.Item(pos).ChildNodes.Item(2).InnerText.Trim(),
                            .numero_abertura = registros.Item(pos).ChildNodes.Item(3).InnerText.Trim()
                            })

                    End If

                Next

            Else
                Throw New Exception(response.ErrorMessage)
            End If


            Return LFechamento
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Baixa de vendas"

    ''' <summary>
    ''' First processes the pending movement of the current closing through vendas, then imports
    ''' closings in the older format. Any failure of that legacy import is ignored here, so only the
    ''' first step can make this method throw.
    ''' </summary>
    Public Sub BaixaVendasProvedor()
        Try
            Dim idFechamento As Long = 0

            If IsNothing(vendas) Then vendas = New TorvaBex.Vendas

            _statusOperacao = "Verificando Fechamento Atual..."

            idFechamento = vendas.FechamentoCaixa.BaixaMovimentoPendente

            ' The legacy import gets its own Try so its errors never stop this call.
            Try
                _statusOperacao = "Verificando Fechamento Versão Anterior..."
                ImportacaoFechamentoVersaoAnterior()
            Catch exa As Exception

            End Try

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Entry point for sending closing files; failures reach the caller as a plain Exception
    ''' carrying only the message.
    ''' </summary>
    Public Sub EnviaFechamentoGuardiao()
        Try
            ProcessaEnvioFechamentoCaixa()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends every closing XML listed in gw_exportacao_fechamento with xml_pendente=1 and
    ''' enviado_pendente=0, oldest first, from the Fechamento\Gerenciador folder. A row whose file
    ''' is missing gets xml_pendente=0 so later scans skip it. A row that fails to send is left
    ''' pending and retried on the next run, with the error kept in _ocorrencia.
    ''' </summary>
    Public Sub ProcessaEnvioFechamentoCaixa()
        Try
            Dim dt As New DataTable
            Dim caminho As String = Application.StartupPath & "\Fechamento\Gerenciador\"


            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_exportacao_fechamento where xml_pendente=1 and enviado_pendente=0 order by id asc", 0)

            For pos = 0 To dt.Rows.Count - 1

                ' A missing file cannot be sent, so the row is taken out of the pending set
                ' instead of being retried forever.
                If File.Exists(caminho & dt.Rows(pos)("nome_xml")) = False Then
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_exportacao_fechamento set xml_pendente=0 where id='" & dt.Rows(pos)("id") & "'", 0)
                Else

                    Try
                        ' The file upload comes first and the closing numbers are registered
                        ' second; the row is marked sent and the local file deleted only after
                        ' both succeed.
                        EnviaArquivoFechamentoProvedor(caminho & dt.Rows(pos)("nome_xml"))
                        EnviaArquivoGravaDadosProvedor(dt.Rows(pos)("nome_xml"), dt.Rows(pos)("numero_caixa"), dt.Rows(pos)("numero_fechamento"))
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_exportacao_fechamento set enviado_pendente=1 where id='" & dt.Rows(pos)("id") & "'", 0)

                        If File.Exists(caminho & dt.Rows(pos)("nome_xml")) Then
                            File.Delete(caminho & dt.Rows(pos)("nome_xml"))
                        End If

                    Catch ex As Exception
                        ' Only the last failure of the loop remains in _ocorrencia, since each
                        ' failure overwrites the previous one.
                        _ocorrencia = ex.Message
                    End Try

                End If

            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Registers an uploaded closing file with the provider by query string: file name, current
    ''' store id, sector, cash number and closing number. Success requires the reply to contain the
    ''' literal "&lt;resp&gt;OK&lt;/resp&gt;"; any other reply is raised with its full text as the
    ''' message.
    ''' </summary>
    Private Sub EnviaArquivoGravaDadosProvedor(nomeArquivo As String, numeroCaixa As Integer, numeroFechamento As Integer)
        Try
            Dim client As RestClient
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse
            Dim resultado As String = "", retorno As New cls_retorno

            client = New RestClient(Urls.UrlProvedorBase & "/fechamentos/gravanumerofechamento.php?arquivo=" & nomeArquivo & "&idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & "&setor=FECHAMENTO DE CAIXA&numero_caixa=" & numeroCaixa & "&numero_fechamento=" & numeroFechamento)
            client.Proxy = Nothing
            request.Parameters.Clear()

            request.AddHeader("Content-Type", "application/x-www-form-urlencoded")

            response = client.Execute(request)
            resultado = response.Content

            ' InStr returns 0 when the marker is absent, which is treated as failure.
            If InStr(resultado, "<resp>OK</resp>") = 0 Then
                Throw New Exception(resultado)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads one closing file as the multipart field "file" and expects a JSON reply with retorno
    ''' equal to "sucesso". Any other retorno throws with the provider's msgerror; a reply that does
    ''' not deserialize throws with the transport error detail.
    ''' </summary>
    Private Sub EnviaArquivoFechamentoProvedor(nomeArquivoZipado As String)
        Try
            Dim client As RestClient
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse
            Dim resultado As String = "", retorno As New cls_retorno

            client = New RestClient(Urls.UrlProvedorBase & "/fechamentos/fechamento.php")

            client.Proxy = Nothing
            request.Parameters.Clear()

            request.AddHeader("Content-Type", "application/x-www-form-urlencoded")
            request.AddFile("file", nomeArquivoZipado, Nothing)

            response = client.Execute(request)
            resultado = response.Content

            retorno = JsonConvert.DeserializeObject(Of cls_retorno)(resultado)

            If IsNothing(retorno) Then
                Throw New Exception("Não foi possível obter o retorno do provedor, no envio dos arquivos fiscais!" & vbCrLf & response.ErrorException.InnerException.Message)
            Else
                If Not retorno.retorno = "sucesso" Then Throw New Exception("Erro ao enviar arquivo ao provedor! " & retorno.msgerror)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes one table section in the XML-style layout used by the live and closing files: an
    ''' outer element named after the table, one element per row named table plus "0", and one
    ''' element per column. Rows come from dtTemp when given, otherwise from a query with condicao
    ''' as the WHERE text. Values are formatted by column type; DBNull becomes 0 for numbers and
    ''' empty text for other types.
    ''' </summary>
    Private Sub GeraArquivoTabelaCompativel(numeroFechamento As Integer, arquiivo As StreamWriter, nomeTabela As String, condicao As String, Optional ByVal dtTemp As DataTable = Nothing)
        Try
            Dim dt As New DataTable
            Dim campos As String = ""
            Dim valorCampo As String = ""

            campos = utilitarios.ObterCamposTabela(nomeTabela, "id")
            If IsNothing(dtTemp) Then
                dt = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & " from " & nomeTabela & " where " & condicao, 0)
                ' Open transfers are written with finalizado 0; only the in-memory copy changes,
                ' since the DataTable is not saved back.
                If nomeTabela = "gw_trans_mesas" Then
                    For pos = 0 To dt.Rows.Count - 1
                        dt.Rows(pos)("finalizado") = 0
                    Next
                End If
            Else
                dt = dtTemp
            End If

            ' An empty table still writes an empty element pair, so the reader always finds every
            ' section.
            If dt.Rows.Count <= 0 Then
                arquiivo.WriteLine("<" & nomeTabela & "></" & nomeTabela & ">" & vbCrLf)
                Return
            End If

            ' The accumulated table is written under the regular table's tag; the query above
            ' already used the real table name.
            If nomeTabela = "gw_caixa_detalha_acumulado" Then nomeTabela = "gw_caixa_detalha"

            arquiivo.WriteLine("<" & nomeTabela & ">" & vbCrLf)
            For pos = 0 To dt.Rows.Count - 1
                ' Every row element uses the same suffix "0" rather than the row index, e.g.
                ' gw_mov_mesas0 repeated for each row.
                arquiivo.WriteLine("<" & nomeTabela & "0>" & vbCrLf)
                For pos1 = 0 To dt.Columns.Count - 1

                    Try
                        ' The choice is made on the column's .NET type name: dates and date-times
                        ' go through the MySQL date helpers, Double through the money formatter,
                        ' Int32/Int64 as they are, and anything else through accent removal.
                        Select Case dt.Columns(pos1).DataType.Name
                            Case "Date", "date"
                                valorCampo = utilitarios.FormataDataMysql(dt.Rows(pos)(dt.Columns(pos1).Caption))
                            Case "DateTime"
                                valorCampo = utilitarios.FormataDataHoraMysql(dt.Rows(pos)(dt.Columns(pos1).Caption))
                            Case "Double"
                                If IsDBNull(dt.Rows(pos)(dt.Columns(pos1).Caption)) Then
                                    valorCampo = 0
                                Else
                                    valorCampo = utilitarios.FormataMoedaMysql(dt.Rows(pos)(dt.Columns(pos1).Caption))
                                End If

                            Case "Int64", "Int32"

                                If IsDBNull(dt.Rows(pos)(dt.Columns(pos1).Caption)) Then
                                    valorCampo = 0
                                Else
                                    valorCampo = dt.Rows(pos)(dt.Columns(pos1).Caption)
                                End If

                            Case Else
                                If IsDBNull(dt.Rows(pos)(dt.Columns(pos1).Caption)) Then
                                    valorCampo = ""
                                Else
                                    valorCampo = utilitarios.RemoveAcentuacao(dt.Rows(pos)(dt.Columns(pos1).Caption))
                                End If
                        End Select

                        arquiivo.WriteLine("<" & dt.Columns(pos1).Caption & ">" & valorCampo & "</" & dt.Columns(pos1).Caption & ">" & vbCrLf)
                    Catch ex As Exception
                        ' A column that fails to format is left out of that row's output and the
                        ' rest of the row is still written.
                        Debug.Print(ex.Message)
                    End Try

                Next
                arquiivo.WriteLine("</" & nomeTabela & "0>" & vbCrLf)
            Next
            arquiivo.WriteLine("</" & nomeTabela & ">" & vbCrLf)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the gw_produto_mov section for one closing from gw_vendas_acumulado rows of the
    ''' current store that are not deleted and have baixa=1. Source columns are renamed to the older
    ''' layout, and some feed several tags: numero_pedido fills numero_pedido, numero_pedido_temp
    ''' and cupom; telefone fills telefone, tel_fixo and celular; cpf_cnpj fills cnpj and
    ''' cpf_cliente. An empty result writes an empty section.
    ''' </summary>
    Private Sub GeraArquivoProdutoMov(numeroFechamento As Integer, arquiivo As StreamWriter)
        Try
            Dim dt As New DataTable
            'DADOS gw_produto_mov
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas_acumulado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura_caixa='" & numeroFechamento & "' and excluido=0 and baixa=1", 0)
            If dt.Rows.Count <= 0 Then
                arquiivo.WriteLine("<gw_produto_mov></gw_produto_mov>" & vbCrLf)
                Return
            End If

            arquiivo.WriteLine("<gw_produto_mov>" & vbCrLf)
            For pos = 0 To dt.Rows.Count - 1
                ' Unlike GeraArquivoTabelaCompativel, row elements here carry the row index, e.g.
                ' gw_produto_mov0, gw_produto_mov1.
                arquiivo.WriteLine("<gw_produto_mov" & pos & ">" & vbCrLf)

                arquiivo.WriteLine("<id_base>" & dt.Rows(pos)("id") & "</id_base>" & vbCrLf)
                arquiivo.WriteLine("<idloja>" & dt.Rows(pos)("idloja") & "</idloja>" & vbCrLf)
                arquiivo.WriteLine("<idlojapedido>" & dt.Rows(pos)("idloja") & "</idlojapedido>" & vbCrLf)
                arquiivo.WriteLine("<numero_pedido>" & dt.Rows(pos)("numero_pedido") & "</numero_pedido>" & vbCrLf)
                arquiivo.WriteLine("<numero_pedido_temp>" & dt.Rows(pos)("numero_pedido") & "</numero_pedido_temp>" & vbCrLf)
                arquiivo.WriteLine("<codigo_cliente>" & dt.Rows(pos)("codigo_cliente") & "</codigo_cliente>" & vbCrLf)
                arquiivo.WriteLine("<codigo_produto>" & dt.Rows(pos)("codigo_produto") & "</codigo_produto>" & vbCrLf)
                arquiivo.WriteLine("<descricao>" & dt.Rows(pos)("descricao_produto") & "</descricao>" & vbCrLf)
                arquiivo.WriteLine("<qtd>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("quantidade"), 4) & "</qtd>" & vbCrLf)
                arquiivo.WriteLine("<total_produto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("total")) & "</total_produto>" & vbCrLf)
                arquiivo.WriteLine("<obs_produto>" & Trim(utilitarios.RemoveAcentuacao(dt.Rows(pos)("observacao_pedido"))) & "</obs_produto>" & vbCrLf)
                arquiivo.WriteLine("<datahora_pedido>" & utilitarios.FormataDataHoraMysql(dt.Rows(pos)("datahora_pedido")) & "</datahora_pedido>" & vbCrLf)
                arquiivo.WriteLine("<data_pedido>" & utilitarios.FormataDataMysql(dt.Rows(pos)("data_base_abertura")) & "</data_pedido>" & vbCrLf)
                arquiivo.WriteLine("<codigo_operador>" & dt.Rows(pos)("codigo_operador") & "</codigo_operador>" & vbCrLf)
                arquiivo.WriteLine("<nome_operador>" & dt.Rows(pos)("nome_operador") & "</nome_operador>" & vbCrLf)
                arquiivo.WriteLine("<numero_caixa>" & dt.Rows(pos)("numero_caixa") & "</numero_caixa>" & vbCrLf)
                arquiivo.WriteLine("<excluido>" & dt.Rows(pos)("excluido") & "</excluido>" & vbCrLf)
                arquiivo.WriteLine("<datahora_operacao>" & utilitarios.FormataDataHoraMysql(dt.Rows(pos)("datahora_exclusao")) & "</datahora_operacao>" & vbCrLf)

                ' A numeric area code is cut to its first two characters ("219" gives "21"); a
                ' non-numeric one is written as 0.
                arquiivo.WriteLine("<ddd>" & IIf(IsNumeric(dt.Rows(pos)("ddd")), Mid(dt.Rows(pos)("ddd"), 1, 2), 0) & "</ddd>" & vbCrLf)
                arquiivo.WriteLine("<telefone>" & dt.Rows(pos)("telefone") & "</telefone>" & vbCrLf)
                arquiivo.WriteLine("<unitario>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("valor_unitario"), 4) & "</unitario>" & vbCrLf)
                arquiivo.WriteLine("<und_venda>" & dt.Rows(pos)("unidade_venda") & "</und_venda>" & vbCrLf)
                arquiivo.WriteLine("<cod_gerente>" & dt.Rows(pos)("codigo_gerente") & "</cod_gerente>" & vbCrLf)
                arquiivo.WriteLine("<nome_gerente>" & dt.Rows(pos)("nome_gerente") & "</nome_gerente>" & vbCrLf)
                arquiivo.WriteLine("<datahora_excluido>" & utilitarios.FormataDataHoraMysql(dt.Rows(pos)("datahora_exclusao")) & "</datahora_excluido>" & vbCrLf)
                arquiivo.WriteLine("<motivo>" & dt.Rows(pos)("motivo_exclusao") & "</motivo>" & vbCrLf)
                arquiivo.WriteLine("<data_base>" & utilitarios.FormataDataMysql(dt.Rows(pos)("data_base_abertura")) & "</data_base>" & vbCrLf)
                arquiivo.WriteLine("<baixa>" & dt.Rows(pos)("baixa") & "</baixa>" & vbCrLf)
                arquiivo.WriteLine("<cupom>" & dt.Rows(pos)("numero_pedido") & "</cupom>" & vbCrLf)
                arquiivo.WriteLine("<local_impressao>" & dt.Rows(pos)("local_impressao") & "</local_impressao>" & vbCrLf)
                arquiivo.WriteLine("<numero_abertura>" & dt.Rows(pos)("numero_abertura_caixa") & "</numero_abertura>" & vbCrLf)
                arquiivo.WriteLine("<grupo>" & dt.Rows(pos)("grupo") & "</grupo>" & vbCrLf)
                arquiivo.WriteLine("<subgrupo>" & dt.Rows(pos)("subgrupo") & "</subgrupo>" & vbCrLf)
                arquiivo.WriteLine("<periodo>" & dt.Rows(pos)("periodo") & "</periodo>" & vbCrLf)
                arquiivo.WriteLine("<modulo>" & dt.Rows(pos)("modulo") & "</modulo>" & vbCrLf)
                arquiivo.WriteLine("<mesa>" & dt.Rows(pos)("mesa") & "</mesa>" & vbCrLf)
                arquiivo.WriteLine("<numero_pessoas>" & dt.Rows(pos)("numero_pessoas") & "</numero_pessoas>" & vbCrLf)
                arquiivo.WriteLine("<codigo_atendente>" & dt.Rows(pos)("codigo_atendente") & "</codigo_atendente>" & vbCrLf)
                arquiivo.WriteLine("<nome_atendente>" & dt.Rows(pos)("nome_atendente") & "</nome_atendente>" & vbCrLf)
                arquiivo.WriteLine("<desconto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("desconto")) & "</desconto>" & vbCrLf)
                arquiivo.WriteLine("<acrescimo>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("acrescimo")) & "</acrescimo>" & vbCrLf)
                arquiivo.WriteLine("<servico>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("servico")) & "</servico>" & vbCrLf)
                arquiivo.WriteLine("<plano1>" & dt.Rows(pos)("plano1") & "</plano1>" & vbCrLf)
                arquiivo.WriteLine("<plano2>" & dt.Rows(pos)("plano2") & "</plano2>" & vbCrLf)
                arquiivo.WriteLine("<plano3>" & dt.Rows(pos)("plano3") & "</plano3>" & vbCrLf)
                arquiivo.WriteLine("<plano4>" & dt.Rows(pos)("plano4") & "</plano4>" & vbCrLf)
                arquiivo.WriteLine("<fantasia>" & dt.Rows(pos)("nome_cliente") & "</fantasia>" & vbCrLf)
                arquiivo.WriteLine("<razao>" & dt.Rows(pos)("sobrenome_cliente") & "</razao>" & vbCrLf)
                arquiivo.WriteLine("<cnpj>" & dt.Rows(pos)("cpf_cnpj") & "</cnpj>" & vbCrLf)
                arquiivo.WriteLine("<cep>" & dt.Rows(pos)("cep") & "</cep>" & vbCrLf)
                arquiivo.WriteLine("<endereco>" & dt.Rows(pos)("endereco") & "</endereco>" & vbCrLf)
                arquiivo.WriteLine("<numero_end>" & dt.Rows(pos)("endereco_numero") & "</numero_end>" & vbCrLf)
                arquiivo.WriteLine("<complemento_endereco>" & dt.Rows(pos)("obs_endereco") & "</complemento_endereco>" & vbCrLf)
                arquiivo.WriteLine("<referencia>" & dt.Rows(pos)("obs_endereco") & "</referencia>" & vbCrLf)
                arquiivo.WriteLine("<bairro>" & dt.Rows(pos)("bairro") & "</bairro>" & vbCrLf)
                arquiivo.WriteLine("<cidade>" & dt.Rows(pos)("cidade") & "</cidade>" & vbCrLf)
                arquiivo.WriteLine("<estado>" & dt.Rows(pos)("uf") & "</estado>" & vbCrLf)
                arquiivo.WriteLine("<tel_fixo>" & dt.Rows(pos)("telefone") & "</tel_fixo>" & vbCrLf)
                arquiivo.WriteLine("<celular>" & dt.Rows(pos)("telefone") & "</celular>" & vbCrLf)
                arquiivo.WriteLine("<tipo_produto>" & dt.Rows(pos)("tipo_produto") & "</tipo_produto>" & vbCrLf)
                arquiivo.WriteLine("<subtotal>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("subtotal")) & "</subtotal>" & vbCrLf)
                arquiivo.WriteLine("<cpf_cliente>" & dt.Rows(pos)("cpf_cnpj") & "</cpf_cliente>" & vbCrLf)
                arquiivo.WriteLine("<setor_venda>" & dt.Rows(pos)("setor_lancamento") & "</setor_venda>" & vbCrLf)
                arquiivo.WriteLine("</gw_produto_mov" & pos & ">" & vbCrLf)
            Next
            arquiivo.WriteLine("</gw_produto_mov>" & vbCrLf)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the gw_recebimento_mov section for one closing: one element per order of the current
    ''' store with baixa=1, with the paid amounts split by payment type. Many older-layout fields
    ''' are written as fixed blanks or zeros, and each _bruto tag repeats the value of its matching
    ''' net tag. An empty result writes an empty section.
    ''' </summary>
    Private Sub GeraArquivoRecebimentoMov(numeroFechamento As Integer, arquiivo As StreamWriter)
        Try
            Dim dt As New DataTable
            Dim dtRecebimentos As New DataTable
            Dim dinheiro, cheque, cartao, ticket, cortesia, pendura, vlrTotal As Decimal
            Dim posRecebimento As Integer = 0

            Dim campos As String = utilitarios.ObterCamposTabela("gw_caixa_detalha_acumulado", "id")

            ' Each alias repeats sum(valor) so the DataTable gets a writable column for each
            ' payment type; the per-type loop below overwrites those columns for every order that
            ' has payment rows.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select " & campos & ",sum(valor) as valorRecebimento,sum(valor) as dinheiro,sum(valor) as cheque,sum(valor) as cartao,sum(valor) as ticket,sum(valor) as cortesia,sum(valor) as pendura from gw_caixa_detalha_acumulado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and baixa=1 group by numero_pedido order by id asc", 0)
            If dt.Rows.Count <= 0 Then
                arquiivo.WriteLine("<gw_recebimento_mov></gw_recebimento_mov>" & vbCrLf)
                Return
            End If

            'Totalizando valores por boleto
            For pos = 0 To dt.Rows.Count - 1
                ' A second query per order totals valor by tipo for the same closing and store,
                ' giving one row per payment type.
                dtRecebimentos = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha_acumulado where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_fechamento='" & numeroFechamento & "' and baixa=1 and numero_pedido='" & dt.Rows(pos)("numero_pedido") & "' group by tipo", 0)
                If dtRecebimentos.Rows.Count > 0 Then
                    dinheiro = 0
                    cheque = 0
                    cartao = 0
                    ticket = 0
                    cortesia = 0
                    pendura = 0
                    vlrTotal = 0
                    For posRecebimento = 0 To dtRecebimentos.Rows.Count - 1
                        ' Unknown types are counted as cash, e.g. rows DINHEIRO 30, CARTAO 50 and
                        ' an unlisted type 5 give dinheiro 35, cartao 50 and 0 for the rest.
                        Select Case dtRecebimentos.Rows(posRecebimento)("tipo")
                            Case "DINHEIRO", "ESPECIE"
                                dinheiro += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case "CHEQUE"
                                cheque += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case "CARTAO"
                                cartao += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case "TICKET"
                                ticket += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case "CORTESIA"
                                cortesia += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case "PENDURA"
                                pendura += dtRecebimentos.Rows(posRecebimento)("valor")
                            Case Else
                                dinheiro += dtRecebimentos.Rows(posRecebimento)("valor")
                        End Select
                    Next
                    dt.Rows(pos)("dinheiro") = dinheiro
                    dt.Rows(pos)("cheque") = cheque
                    dt.Rows(pos)("cartao") = cartao
                    dt.Rows(pos)("ticket") = ticket
                    dt.Rows(pos)("cortesia") = cortesia
                    dt.Rows(pos)("pendura") = pendura
                End If

            Next

            arquiivo.WriteLine("<gw_recebimento_mov>" & vbCrLf)

            ' The amounts written below come from the DataTable columns filled above; the locals
            ' reset here are not read in this loop.
            For pos = 0 To dt.Rows.Count - 1
                dinheiro = 0
                cheque = 0
                cartao = 0
                ticket = 0
                cortesia = 0
                pendura = 0
                vlrTotal = 0

                arquiivo.WriteLine("<gw_recebimento_mov0>" & vbCrLf)

                arquiivo.WriteLine("<cupom>" & dt.Rows(pos)("numero_pedido") & "</cupom>" & vbCrLf)
                arquiivo.WriteLine("<numero_caixa>" & dt.Rows(pos)("numero_caixa") & "</numero_caixa>" & vbCrLf)
                arquiivo.WriteLine("<idloja>" & dt.Rows(pos)("idloja") & "</idloja>" & vbCrLf)
                arquiivo.WriteLine("<codigo_operador>" & dt.Rows(pos)("codigo_operador") & "</codigo_operador>" & vbCrLf)
                arquiivo.WriteLine("<nome_operador>" & dt.Rows(pos)("nome_operador") & "</nome_operador>" & vbCrLf)
                arquiivo.WriteLine("<data_base>" & utilitarios.FormataDataMysql(dt.Rows(pos)("data_base")) & "</data_base>" & vbCrLf)
                arquiivo.WriteLine("<datahora>" & utilitarios.FormataDataHoraMysql(dt.Rows(pos)("datahora")) & "</datahora>" & vbCrLf)
                arquiivo.WriteLine("<numero_pedido>" & dt.Rows(pos)("numero_pedido") & "</numero_pedido>" & vbCrLf)
                arquiivo.WriteLine("<cpf>" & dt.Rows(pos)("cpf") & "</cpf>" & vbCrLf)
                arquiivo.WriteLine("<dinheiro>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("dinheiro")) & "</dinheiro>" & vbCrLf)
                arquiivo.WriteLine("<cheque>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cheque")) & "</cheque>" & vbCrLf)
                arquiivo.WriteLine("<cartao>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cartao")) & "</cartao>" & vbCrLf)
                arquiivo.WriteLine("<ticket>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("ticket")) & "</ticket>" & vbCrLf)
                arquiivo.WriteLine("<cortesia>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cortesia")) & "</cortesia>" & vbCrLf)
                arquiivo.WriteLine("<pendura>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("pendura")) & "</pendura>" & vbCrLf)
                arquiivo.WriteLine("<total_recebimento>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("valor_bruto")) & "</total_recebimento>" & vbCrLf)
                arquiivo.WriteLine("<troco>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("troco_diferenca")) & "</troco>" & vbCrLf)
                arquiivo.WriteLine("<total_produto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("subtotal_venda")) & "</total_produto>" & vbCrLf)
                arquiivo.WriteLine("<servico>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("servico_liquido")) & "</servico>" & vbCrLf)
                arquiivo.WriteLine("<desconto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("desconto_venda")) & "</desconto>" & vbCrLf)
                arquiivo.WriteLine("<liquido>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("total_com_servico")) & "</liquido>" & vbCrLf)
                ' The closing number passed in is written as numero_abertura instead of a value
                ' read from the row.
                arquiivo.WriteLine("<numero_abertura>" & numeroFechamento & "</numero_abertura>" & vbCrLf)
                arquiivo.WriteLine("<excluido>" & dt.Rows(pos)("excluido") & "</excluido>" & vbCrLf)
                arquiivo.WriteLine("<datahora_excluido>" & utilitarios.FormataDataHoraMysql(dt.Rows(pos)("datahora")) & "</datahora_excluido>" & vbCrLf)
                arquiivo.WriteLine("<cod_gerente>" & dt.Rows(pos)("codigo_operador") & "</cod_gerente>" & vbCrLf)
                arquiivo.WriteLine("<nome_gerente>" & dt.Rows(pos)("nome_operador") & "</nome_gerente>" & vbCrLf)
                arquiivo.WriteLine("<motivo></motivo>" & vbCrLf)
                arquiivo.WriteLine("<fechado>" & dt.Rows(pos)("fechado") & "</fechado>" & vbCrLf)

                arquiivo.WriteLine("<modulo>" & dt.Rows(pos)("modulo") & "</modulo>" & vbCrLf)
                arquiivo.WriteLine("<status_ecf></status_ecf>" & vbCrLf)
                arquiivo.WriteLine("<coo_ecf></coo_ecf>" & vbCrLf)
                arquiivo.WriteLine("<impresso_ecf>0</impresso_ecf>" & vbCrLf)
                arquiivo.WriteLine("<previsao_entrega></previsao_entrega>" & vbCrLf)
                arquiivo.WriteLine("<tempo_entrega>0</tempo_entrega>" & vbCrLf)
                arquiivo.WriteLine("<hora_inicial></hora_inicial>" & vbCrLf)
                arquiivo.WriteLine("<hora_final></hora_final>" & vbCrLf)
                arquiivo.WriteLine("<dif_hora></dif_hora>" & vbCrLf)
                arquiivo.WriteLine("<cod_entregador>0</cod_entregador>" & vbCrLf)
                arquiivo.WriteLine("<nome_entregador></nome_entregador>" & vbCrLf)
                arquiivo.WriteLine("<hora_saida></hora_saida>" & vbCrLf)
                arquiivo.WriteLine("<hora_chegada></hora_chegada>" & vbCrLf)
                arquiivo.WriteLine("<periodo>" & dt.Rows(pos)("periodo") & "</periodo>" & vbCrLf)
                arquiivo.WriteLine("<mesa>" & dt.Rows(pos)("mesa") & "</mesa>" & vbCrLf)
                arquiivo.WriteLine("<comissao_paga>0</comissao_paga>" & vbCrLf)
                arquiivo.WriteLine("<datahora_comissao>" & utilitarios.ObterDataHoraPadraoMysql & "</datahora_comissao>" & vbCrLf)
                arquiivo.WriteLine("<cod_operador_comissao>0</cod_operador_comissao>" & vbCrLf)
                arquiivo.WriteLine("<nome_operador_comissao></nome_operador_comissao>" & vbCrLf)
                arquiivo.WriteLine("<caixa_comissao>" & dt.Rows(pos)("numero_caixa") & "</caixa_comissao>" & vbCrLf)
                arquiivo.WriteLine("<codigo_atendente>" & dt.Rows(pos)("codigo_operador") & "</codigo_atendente>" & vbCrLf)
                arquiivo.WriteLine("<nome_atendente>" & dt.Rows(pos)("nome_operador") & "</nome_atendente>" & vbCrLf)
                arquiivo.WriteLine("<dinheiro_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("dinheiro")) & "</dinheiro_bruto>" & vbCrLf)
                arquiivo.WriteLine("<cheque_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cheque")) & "</cheque_bruto>" & vbCrLf)
                arquiivo.WriteLine("<cartao_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cartao")) & "</cartao_bruto>" & vbCrLf)
                arquiivo.WriteLine("<ticket_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("ticket")) & "</ticket_bruto>" & vbCrLf)
                arquiivo.WriteLine("<cortesia_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("cortesia")) & "</cortesia_bruto>" & vbCrLf)
                arquiivo.WriteLine("<pendura_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("pendura")) & "</pendura_bruto>" & vbCrLf)
                arquiivo.WriteLine("<total_recebimento_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("valor_bruto")) & "</total_recebimento_bruto>" & vbCrLf)
                arquiivo.WriteLine("<troco_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("troco_diferenca")) & "</troco_bruto>" & vbCrLf)
                arquiivo.WriteLine("<total_produto_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("subtotal_venda")) & "</total_produto_bruto>" & vbCrLf)
                arquiivo.WriteLine("<servico_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("servico_liquido")) & "</servico_bruto>" & vbCrLf)
                arquiivo.WriteLine("<desconto_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("desconto_venda")) & "</desconto_bruto>" & vbCrLf)
                arquiivo.WriteLine("<liquido_bruto>" & utilitarios.FormataMoedaMysql(dt.Rows(pos)("total_com_servico")) & "</liquido_bruto>" & vbCrLf)
                arquiivo.WriteLine("<pedido_web>0</pedido_web>" & vbCrLf)
                arquiivo.WriteLine("<ecf_sequencia></ecf_sequencia>" & vbCrLf)
                arquiivo.WriteLine("<ecf_modelonfe></ecf_modelonfe>" & vbCrLf)
                arquiivo.WriteLine("<ecf_modelo></ecf_modelo>" & vbCrLf)
                arquiivo.WriteLine("<ecf_numeroserie></ecf_numeroserie>" & vbCrLf)
                arquiivo.WriteLine("<ecf_numeroccf></ecf_numeroccf>" & vbCrLf)
                arquiivo.WriteLine("<codigo_cliente>" & dt.Rows(pos)("codigo_cliente") & "</codigo_cliente>" & vbCrLf)
                arquiivo.WriteLine("<nome_cliente>" & Trim(dt.Rows(pos)("nome_cliente")) & "</nome_cliente>" & vbCrLf)
                arquiivo.WriteLine("<sat_numero_serie></sat_numero_serie>" & vbCrLf)
                arquiivo.WriteLine("<sat_numero_cupom>" & dt.Rows(pos)("emissor_cupom") & "</sat_numero_cupom>" & vbCrLf)
                arquiivo.WriteLine("<numero_controle_delivery>0</numero_controle_delivery>" & vbCrLf)
                arquiivo.WriteLine("<sat_numero_cfe_cancelado></sat_numero_cfe_cancelado>" & vbCrLf)
                arquiivo.WriteLine("<sat_numero_cupom_cancelado></sat_numero_cupom_cancelado>" & vbCrLf)
                arquiivo.WriteLine("<nota_serie>0</nota_serie>" & vbCrLf)
                arquiivo.WriteLine("<nota_numero>0</nota_numero>" & vbCrLf)
                arquiivo.WriteLine("<nota_motivo></nota_motivo>" & vbCrLf)
                arquiivo.WriteLine("<cartao_pagamento_online>0</cartao_pagamento_online>" & vbCrLf)

                arquiivo.WriteLine("</gw_recebimento_mov0>" & vbCrLf)

            Next
            arquiivo.WriteLine("</gw_recebimento_mov>" & vbCrLf)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the gw_abertura_caixa section from the row whose id equals the given closing number
    ''' for the current store. Unlike the other sections, a missing row is an error and throws with
    ''' the number, since a closing file cannot be built without its opening record; only the first
    ''' row is written.
    ''' </summary>
    Private Sub GeraArquivoAberturaCaixa(numeroFechamento As Integer, arquiivo As StreamWriter)
        Try

            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_abertura_caixa where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and id='" & numeroFechamento & "'", 0)

            If dt.Rows.Count <= 0 Then
                Throw New Exception("Abertura de caixa não encontrada na tabela gw_abertura_caixa numero: " & numeroFechamento)
            Else
                arquiivo.WriteLine("<gw_abertura_caixa>" & vbCrLf)

                arquiivo.WriteLine("<gw_abertura_caixa0>" & vbCrLf)
                arquiivo.WriteLine("<numero_caixa>" & dt.Rows(0)("numero_caixa") & "</numero_caixa>" & vbCrLf)
                arquiivo.WriteLine("<idloja>" & dt.Rows(0)("idloja") & "</idloja>" & vbCrLf)
                arquiivo.WriteLine("<codigo_operador>" & dt.Rows(0)("codigo_operador") & "</codigo_operador>" & vbCrLf)
                arquiivo.WriteLine("<nome_operador>" & dt.Rows(0)("nome_operador") & "</nome_operador>" & vbCrLf)
                arquiivo.WriteLine("<datahoraabertura>" & utilitarios.FormataDataHoraMysql(dt.Rows(0)("datahoraabertura")) & "</datahoraabertura>" & vbCrLf)
                arquiivo.WriteLine("<datahorafechamento>" & utilitarios.FormataDataHoraMysql(dt.Rows(0)("datahorafechamento")) & "</datahorafechamento>" & vbCrLf)
                arquiivo.WriteLine("<data_base>" & utilitarios.FormataDataMysql(dt.Rows(0)("data_base")) & "</data_base>" & vbCrLf)
                arquiivo.WriteLine("<fechado>" & dt.Rows(0)("fechado") & "</fechado>" & vbCrLf)
                arquiivo.WriteLine("<troco>" & utilitarios.FormataMoedaMysql(dt.Rows(0)("troco")) & "</troco>" & vbCrLf)
                arquiivo.WriteLine("<periodo>" & dt.Rows(0)("periodo") & "</periodo>" & vbCrLf)
                arquiivo.WriteLine("<numero_fechamento>" & dt.Rows(0)("numero_fechamento") & "</numero_fechamento>" & vbCrLf)
                arquiivo.WriteLine("<codigo_gerente>" & dt.Rows(0)("codigo_gerente") & "</codigo_gerente>" & vbCrLf)
                arquiivo.WriteLine("<nome_gerente>" & dt.Rows(0)("nome_gerente") & "</nome_gerente>" & vbCrLf)
                arquiivo.WriteLine("<sequencia_cx>" & dt.Rows(0)("sequencia_cx") & "</sequencia_cx>" & vbCrLf)
                arquiivo.WriteLine("<integracao>" & dt.Rows(0)("integracao") & "</integracao>" & vbCrLf)
                arquiivo.WriteLine("<qtd_reimpressao>" & dt.Rows(0)("qtd_reimpressao") & "</qtd_reimpressao>" & vbCrLf)
                arquiivo.WriteLine("<codigo_operador_reimpressao>" & dt.Rows(0)("codigo_operador_reimpressao") & "</codigo_operador_reimpressao>" & vbCrLf)
                arquiivo.WriteLine("<nome_operador_reimpressao>" & dt.Rows(0)("nome_operador_reimpressao") & "</nome_operador_reimpressao>" & vbCrLf)
                arquiivo.WriteLine("<datahora_reimpressao>" & utilitarios.FormataDataHoraMysql(dt.Rows(0)("datahora_reimpressao")) & "</datahora_reimpressao>" & vbCrLf)

                arquiivo.WriteLine("</gw_abertura_caixa0>" & vbCrLf)
                arquiivo.WriteLine("</gw_abertura_caixa>" & vbCrLf)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the current store's gw_fiscal rows with exportado=0, copies each file from the
    ''' server's content folder into a temp folder, zips the copies, uploads the zip with the
    ''' remaining rows as JSON, then stores the zip name on those rows and marks them exported. Rows
    ''' whose file cannot be copied get exportado=2 with the reason and are left out of the zip.
    ''' With nothing left to send, no zip is saved and nothing is uploaded.
    ''' </summary>
    Public Sub ArquivosFiscais()
        Try
            Dim caminhoTemp As String = "C:\EvraFen\Temp\Fiscal\"
            ' The zip name is FISCAL, the store id, an underscore and a yyyyMMddHHmmss timestamp,
            ' e.g. store 7 gives "FISCAL7_" followed by fourteen digits.
            Dim nomeArquivoZipado As String = "FISCAL" & licenca.Cliente(0).DadosFiscais.IdLoja & "_" & Format(Now, "yyyyMMddHHmmss") & ".zip"
            Dim dt As DataTable = utilitarios.ExecutaConsulta("select * from gw_fiscal where idloja=@idloja and exportado=0 order by id asc", {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja)})

            Directory.CreateDirectory(caminhoTemp)
            Using zip As New ZipFile()
                ' Select() returns a separate array of rows, so removing a failed row from dt
                ' inside this loop does not break the iteration.
                For Each dr As DataRow In dt.Select()
                    ' The file name is the text after the last "/", e.g. "a/b/nota.xml" gives
                    ' "nota.xml"; with no "/" InStrRev returns 0 and the whole string is kept.
                    Dim nomeArquivo As String = Mid(dr("caminho_servidor").ToString, InStrRev(dr("caminho_servidor").ToString, "/") + 1)
                    If CopiaDoArquivoFiscal(dr("caminho_servidor").ToString, nomeArquivo) Then
                        zip.AddEntry(nomeArquivo, File.ReadAllBytes(caminhoTemp & nomeArquivo))
                    Else
                        ' The reason left in _ocorrencia by CopiaDoArquivoFiscal is written to the
                        ' row here, so these two calls must stay paired in this order.
                        EditaOcorrenciaArquivoFiscal(dr("id"))
                        dt.Rows.Remove(dr)
                    End If
                Next
                ' Exit Sub inside Using still disposes the zip object, and rows already marked
                ' exportado=2 keep that state.
                If dt.Rows.Count = 0 Then Exit Sub
                zip.Save(caminhoTemp & nomeArquivoZipado)
            End Using

            ' The remaining rows are sent as JSON alongside the zip; the rows are updated only
            ' after EnviaArquivoProvedor returns, since it throws on any rejected upload.
            EnviaArquivoProvedor(JsonConvert.SerializeObject(dt), nomeArquivoZipado)
            EditaNomeArquivoFiscal(dt, nomeArquivoZipado)
            For Each dr As DataRow In dt.Rows
                FiscalEditaComoExportado(dr("id"))
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the zip file name on each row sent in that upload, matching rows by id.
    ''' </summary>
    Private Sub EditaNomeArquivoFiscal(dtDados As DataTable, nomeArquivo As String)
        Try
            For pos = 0 To dtDados.Rows.Count - 1
                utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set arquivo_zipado='" & nomeArquivo & "' where id='" & dtDados.Rows(pos)("id") & "'", 0)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Posts the fiscal rows as the form field dadosFiscalJson and the zip from the fixed fiscal
    ''' temp folder as "file" to gw.php under the fiscal provider path, with store id, action and
    ''' zip name in the query string. Success requires a JSON reply whose retorno is "sucesso";
    ''' anything else throws.
    ''' </summary>
    Private Sub EnviaArquivoProvedor(dadosFiscais As String, nomeArquivoZipado As String)
        Try
            Dim client As RestClient
            Dim request As New RestRequest(Method.POST)
            Dim response As IRestResponse
            Dim resultado As String = "", retorno As New cls_retorno

            If IsNothing(utilitarios) Then utilitarios = New Funcoes()

            client = New RestClient(_caminhoProvedorArquivosFiscais & "gw.php?idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja & "&acao=SALVA ARQUIVO FISCAL&nomeArquivoZipado=" & nomeArquivoZipado)

            ' Unlike the closing uploads, which clear the proxy, this call uses the proxy from
            ' utilitarios.ObterProxy.
            client.Proxy = utilitarios.ObterProxy()
            request.Parameters.Clear()

            request.AddHeader("Content-Type", "application/x-www-form-urlencoded")
            request.AddParameter("dadosFiscalJson", dadosFiscais, ParameterType.GetOrPost)
            ' The folder here must match caminhoTemp in ArquivosFiscais, where the zip was saved.
            request.AddFile("file", "C:\EvraFen\Temp\Fiscal\" & nomeArquivoZipado, Nothing)

            response = client.Execute(request)
            resultado = response.Content

            retorno = JsonConvert.DeserializeObject(Of cls_retorno)(resultado)

            If IsNothing(retorno) Then
                Throw New Exception("Não foi possível obter o retorno do provedor, no envio dos arquivos fiscais!" & vbCrLf & response.ErrorMessage)
            Else
                If Not retorno.retorno = "sucesso" Then Throw New Exception("Erro ao enviar arquivo ao provedor! " & retorno.msgerror)
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks one gw_fiscal row as exported (exportado=1) with the current time and a fixed success
    ''' message.
    ''' </summary>
    Private Sub FiscalEditaComoExportado(idRegistro As Integer)
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set exportado=1,exportado_datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',ocorrencia='Exportado com sucesso.' where id='" & idRegistro & "'", 0)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks one gw_fiscal row as failed (exportado=2) with the accent-stripped, escaped text of
    ''' _ocorrencia, then clears that text. Ids of 0 or less are ignored.
    ''' </summary>
    Private Sub EditaOcorrenciaArquivoFiscal(idRegistro As Integer)
        Try
            If idRegistro <= 0 Then Return
            utilitarios.RealizaConecaoMysqlDataTable("update gw_fiscal set ocorrencia='" & Replace(Replace(utilitarios.RemoveAcentuacao(_ocorrencia), "\", "\\"), "'", "''") & "',exportado=2 where id='" & idRegistro & "'", 0)
            _ocorrencia = ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#Region "Funções gerais"

    ''' <summary>
    ''' Turns the provider's command text into the enum by exact text match; anything else throws
    ''' with the received text.
    ''' </summary>
    Private Function ObterComandoGerenciador(comando As String) As ComandoGerenciadorEnum
        Try
            Select Case comando
                Case "ABRIR_GERADORBD"
                    Return ComandoGerenciadorEnum.ABRIR_GERADORBD

                Case "ABRIR_UPDATE"
                    Return ComandoGerenciadorEnum.ABRIR_UPDATE

                Case Else
                    'um comando desconhecido não abre nada (o valor 0 do enum abriria o GeradorBd)
                    Throw New Exception("Comando externo desconhecido: " & comando)
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies one fiscal file from the local server's content folder into the fiscal temp folder,
    ''' overwriting any older copy. Returns False with the reason in _ocorrencia when the path or
    ''' name is empty, when the file never appears, or when the copy fails; ArquivosFiscais then
    ''' passes that reason to EditaOcorrenciaArquivoFiscal.
    ''' </summary>
    Private Function CopiaDoArquivoFiscal(caminhoArquivo As String, nomeArquivo As String) As Boolean
        Try
            Dim arquivo As String = ""
            Dim contLoop As Integer = 0

            _ocorrencia = ""

            If caminhoArquivo = "" Or nomeArquivo = "" Then
                _ocorrencia = "Caminho do arquivo não encontrado!"
                Return False
            End If

            ' The download prefix is removed and the rest is mapped under the fixed Content
            ' folder, e.g. "<prefix>xml/55/nota.xml" becomes "...\Content\xml\55\nota.xml".
            arquivo = Replace(caminhoArquivo, "/GwApiPdv/api/util/download/?arquivo=", "")
            arquivo = "C:\EvraFen\GwServer\Publish\Content\" & Replace(arquivo, "/", "\")

            ' The file is checked at most four times with three one-second pauses between checks
            ' (contLoop goes 0, 1, 2, 3), so a file still being written by the server gets about
            ' three seconds to appear.
            Do While True

                If File.Exists(arquivo) Then
                    Exit Do
                End If
                If contLoop > 2 Then
                    Exit Do
                End If

                contLoop += 1

                System.Threading.Thread.Sleep(1000)

            Loop

            If Not File.Exists(arquivo) Then
                _ocorrencia = "Arquivo não encontrado no diretório do servidor"
                Return False
            End If

            ' The copy goes to the same fixed folder that ArquivosFiscais reads the bytes from.
            File.Copy(arquivo, "C:\EvraFen\Temp\Fiscal\" & nomeArquivo, True)

            Return True

        Catch ex As Exception
            ' Any copy error becomes the reason text and a False result, so one bad file does not
            ' stop the others in ArquivosFiscais.
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

#End Region

End Class
