' Maintains a store's observation catalogue in two MySQL tables. gw_cadobs_item holds each
' observation text under a numeric code, and gw_cadobs links codes to a group title, a subgroup
' and a display order. Callers first set the public properties (IdLoja, and usually the code,
' title, text and operator), then call a save, delete or load method, which builds SQL from those
' fields and runs it through the CytaRio.Funcoes helper. Most writes stamp the operator, the
' cash-register number from the license data and a timestamp, then record an audit entry through
' GravarLog, which reads the _log* fields the calling method has just set. Deletes only set
' excluido=1, and each query filters on idloja. Option Compare Text makes every = and <> string
' test in this file case-insensitive.
Option Compare Text
Imports GwEnum

Public Class cls_observacao_produto
    ''' <summary>
    ''' Runs every SQL statement in this class through RealizaConecaoMysqlDataTable, and also
    ''' supplies the MySQL timestamp text, accent removal and error recording.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Loaded by ObterDadosLicenca before writes. Its first Cliente's DadosFiscais provides the
    ''' NumeroCaixa stamped on rows and, in GravaObservacao, the store id.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Audit logger shared by all methods. GravarLog copies the _log* fields into it, and it also
    ''' generates the transaction codes that tie related entries together.
    ''' </summary>
    Private log As New cls_gw_log
    Private _idLoja As Integer
    ''' <summary>
    ''' Filled by CarregaObservacaoPeloSubGrupo. It holds whatever that call last returned.
    ''' </summary>
    Private _dtPesquisaObs As DataTable
    Private _subGrupo As String
    Private _observacao As String
    Private _codigoOperador As String
    Private _nomeOperador As String
    Private _codigoProduto As String
    Private _titulo As String
    Private _codigoObservacao As Integer
    Private _logOcorrencia As String
    ''' <summary>
    ''' Id of the database row that the next audit entry refers to. Each writing method sets it just
    ''' before calling GravarLog.
    ''' </summary>
    Private _logCodigoReferencia As Integer = 0
    Private _logOperacao As OperacoesFormularioEnum
    ''' <summary>
    ''' Stays 0 unless a method generates a code. Methods reset it to 0 at their end so that a later
    ''' call does not log under a stale transaction.
    ''' </summary>
    Private _logCodigoTransacao As Integer = 0
    ''' <summary>
    ''' Written to gw_cadobs.ordem. Lists loaded by title are sorted on this column ascending.
    ''' </summary>
    Private _ordemObservacao As Integer

    Public Property OrdemObservacao() As Integer
        Get
            Return _ordemObservacao
        End Get
        Set(ByVal value As Integer)
            _ordemObservacao = value
        End Set
    End Property
    Public Property LogCodigoTransacao() As Integer
        Get
            Return _logCodigoTransacao
        End Get
        Set(ByVal value As Integer)
            _logCodigoTransacao = value
        End Set
    End Property
    Public Property LogOperacao() As OperacoesFormularioEnum
        Get
            Return _logOperacao
        End Get
        Set(ByVal value As OperacoesFormularioEnum)
            _logOperacao = value
        End Set
    End Property
    Public Property LogcodigoReferencia() As Integer
        Get
            Return _logCodigoReferencia
        End Get
        Set(ByVal value As Integer)
            _logCodigoReferencia = value
        End Set
    End Property
    Public Property LogOcorrencia() As String
        Get
            Return _logOcorrencia
        End Get
        Set(ByVal value As String)
            _logOcorrencia = value
        End Set
    End Property
    Public Property CodigoObservacao() As Integer
        Get
            Return _codigoObservacao
        End Get
        Set(ByVal value As Integer)
            _codigoObservacao = value
        End Set
    End Property
    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property
    ''' <summary>
    ''' Although it is a string, CarregaObservacaoCodigoProduto compares it numerically, and
    ''' GravaObservacao stores it in the codigo column.
    ''' </summary>
    Public Property CodigoProduto() As String
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As String)
            _codigoProduto = value
        End Set
    End Property
    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property
    ''' <summary>
    ''' Although it is a string, the checks compare it numerically and GravarLog converts it with
    ''' CInt, so it must hold digits.
    ''' </summary>
    Public Property CodigoOperador() As String
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As String)
            _codigoOperador = value
        End Set
    End Property
    Public Property Observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property
    Public Property SubGrupo() As String
        Get
            Return _subGrupo
        End Get
        Set(ByVal value As String)
            _subGrupo = value
        End Set
    End Property
    Public Property DtPesquisaObs() As DataTable
        Get
            Return _dtPesquisaObs
        End Get
        Set(ByVal value As DataTable)
            _dtPesquisaObs = value
        End Set
    End Property
    Public Property IdLoja() As Integer
        Get
            Return _idLoja
        End Get
        Set(ByVal value As Integer)
            _idLoja = value
        End Set
    End Property
    ''' <summary>
    ''' Creates the item row for (IdLoja, CodigoObservacao) if none is active. It then overwrites
    ''' that row's text and operator data, marks it for export, and copies the operator stamp onto
    ''' matching group rows, logging each step.
    ''' </summary>
    Public Sub GravarItemObservacao()
        Try
            Dim dt As New DataTable
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código da observação não informado!")
            End If
            If Me._observacao = "" Then
                Throw New Exception("Observação não informada!")
            End If
            ' An unset name is Nothing, which VB treats as equal to "", so it fails this check as
            ' well.
            If Me._nomeOperador = "" Then
                Throw New Exception("Nome do operador logado não foi informado!")
            End If
            ' The string is compared as a number: "0" or "-3" fail here, and non-numeric text
            ' raises a conversion error that the catch passes on as its message.
            If Me._codigoOperador <= 0 Then
                Throw New Exception("Código do operador não informado!")
            End If

            ' This must succeed before the UPDATEs below, because they read NumeroCaixa from the
            ' loaded license data.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            End If

            ' dt ends up holding the active row's id in both branches. The UPDATE below always
            ' uses row 0 of it.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            ' With no active row, a bare row is inserted and then selected again to obtain its
            ' generated id for the log and the update.
            If dt.Rows.Count <= 0 Then
                'cadastra na tabela produto
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cadobs_item(idloja,codigo)VALUES('" & Me._idLoja & "','" & Me._codigoObservacao & "')", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

                'retorna id caso seja inserido no cadastro de produto
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Me._logCodigoReferencia = dt.Rows(0)("id")
                ' This insert entry is logged under whatever _logCodigoTransacao holds, normally
                ' 0, because the transaction code is generated only afterwards.
                Me._logOcorrencia = "O operador " & Me._nomeOperador & " inseriu uma nova observação: " & Me._observacao & " com o id: " & Me._logCodigoReferencia & " no cadastro de observações."
                Me._logOperacao = OperacoesFormularioEnum.INSERIR
                GravarLog()

            End If

            ' pendente_exportacao=1 queues the row for CarregaItensObservacaoGerenciadorWeb.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs_item SET obs='" & EscaparValorSql(Me._observacao) & "',nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            'setar essa variável caso seja alterado no cadastro de produto 
            Me._logCodigoReferencia = dt.Rows(0)("id")

            Me._logOcorrencia = "O operador " & Me._nomeOperador & " atualizou a observação: " & Me._observacao & " com o id: " & Me._logCodigoReferencia & " no cadastro de observações."
            Me._logOperacao = OperacoesFormularioEnum.ALTERAR
            ' The fresh code links this update entry with the group-propagation entry logged
            ' below.
            Me._logCodigoTransacao = Me.log.GerarCodigoTransacao()
            GravarLog()

            '         atualiza as informações no cadastro de grupo de observações
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND obs='" & EscaparValorSql(Me._observacao) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            ' Matches gw_cadobs rows for this code whose obs already equals the new text. Each
            ' match gets the operator, register and timestamp stamp, but not pendente_exportacao.
            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET obs='" & EscaparValorSql(Me._observacao) & "',nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "' WHERE id='" & dr("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Next
                ' This entry reuses the ALTERAR operation and the transaction code set above.
                Me._logOcorrencia = "Foram encontrados " & dt.Rows.Count & " registros desta observação: " & Me._codigoObservacao & " no cadastro de grupos de observações, e foram alterados também."
                GravarLog()
            End If
            Me._logCodigoTransacao = 0
        Catch ex As Exception
            ' Rethrows as a plain Exception carrying only the message. The original exception type
            ' and stack trace are dropped, here and in the other methods that use this pattern.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes one audit entry from the current _log* fields under the sector CADASTRO_OBSERVACAO.
    ''' Any failure, including the checks below, goes to GravaErroGeral and is not rethrown, so the
    ''' calling save or delete carries on even when its entry is not written.
    ''' </summary>
    Public Sub GravarLog()
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            ' Numeric comparison against the string. Non-numeric text raises a conversion error,
            ' which the catch records like any other failed check.
            If Me._codigoOperador = 0 Then
                Throw New Exception("Código do operador não informado!")
            End If
            If Me._nomeOperador = "" Then
                Throw New Exception("Nome do operador não informado!")
            End If
            If IsNothing(Me._logOperacao) Then
                Throw New Exception("Operação não informada!")
            End If
            If Me._logOcorrencia = "" Then
                Throw New Exception("Ocorrência não informada!")
            End If


            log.Idloja = Me._idLoja
            ' CInt turns "12" into 12. Text out of Integer range fails here and ends in
            ' GravaErroGeral.
            log.CodigoOperador = CInt(Me._codigoOperador)
            log.NomeOperador = Me._nomeOperador
            log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_OBSERVACAO
            log.Acao = Me._logOperacao
            log.DescricaoOperacao = Me._logOcorrencia
            log.CodigoReferencia = Me._logCodigoReferencia
            ' The transaction code is 0 when the caller generated none.
            log.GravaLogSistema(Me._logCodigoTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub
    ''' <summary>
    ''' Links CodigoObservacao to the group Titulo in gw_cadobs. It finds or inserts the (IdLoja,
    ''' Titulo, CodigoObservacao) row, then writes the text, operator, order and export flag onto
    ''' it.
    ''' </summary>
    Public Sub GravarGrupoDeObservacao()

        Try
            Dim dt As New DataTable
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código da observação não informado!")
            End If
            ' Observacao is not checked here. An unset value is written as an empty obs, because
            ' EscaparValorSql returns "" for Nothing.
            If Me._titulo = "" Then
                Throw New Exception("Título do grupo de observação não informado!")
            End If
            'OBTER DADOS FISCAIS DA LOJA
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(Me._titulo) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' An existing link's id becomes the log reference. The insert branch below
                ' replaces dt and sets it from the new row instead.
                Me._logCodigoReferencia = dt.Rows(0)("id")
            End If
            If dt.Rows.Count <= 0 Then
                'cadastra
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_cadobs(idloja,titulo,codigo)VALUES('" & Me._idLoja & "','" & EscaparValorSql(Me._titulo) & "','" & Me._codigoObservacao & "')", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                ' Selected again after the insert to obtain the generated id, which the UPDATE
                ' below reads from dt.
                dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(Me._titulo) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Me._logCodigoReferencia = dt.Rows(0)("id")
                Me._logOperacao = OperacoesFormularioEnum.INSERIR
                Me._logOcorrencia = "O operador " & Me._nomeOperador & " inseriu um novo grupo de observação chamado " & Me._titulo
                GravarLog()
            End If

            'atualiza as informações 
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET obs='" & EscaparValorSql(Me._observacao) & "',nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',ordem='" & Me._ordemObservacao & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            ' Both branches log this step as INSERIR, so refreshing an existing link is also
            ' logged as an insert.
            Me._logOperacao = OperacoesFormularioEnum.INSERIR
            Me._logOcorrencia = "O operador " & Me._nomeOperador & " inseriu no grupo de observação " & Me._titulo & " a observação " & Me._observacao & ", de código " & Me._codigoObservacao
            GravarLog()
            Me._logCodigoTransacao = 0
        Catch ex As Exception
            ' Unlike most methods here, errors are recorded through GravaErroGeral and not
            ' rethrown, so the caller sees no exception when the save fails.
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub
    ''' <summary>
    ''' Changes only the ordem of an existing (IdLoja, Titulo, CodigoObservacao) link row. When no
    ''' active row matches, nothing is written or logged.
    ''' </summary>
    Public Sub GravarOrdemObservacao()
        Try
            Dim dt As New DataTable
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código da observação não informado!")
            End If
            If Me._titulo = "" Then
                Throw New Exception("Título não informado!")
            End If
            ' Zero is accepted as an order value; only negative values are rejected.
            If Me._ordemObservacao < 0 Then
                Throw New Exception("Ordem da observação não informada!")
            End If
            'OBTER DADOS FISCAIS DA LOJA
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(Me._titulo) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            If dt.Rows.Count > 0 Then
                ' This update stamps the operator and register but does not set
                ' pendente_exportacao.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET ordem='" & Me._ordemObservacao & "',nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "', numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "' WHERE id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Me._logCodigoReferencia = dt.Rows(0)("id")
                Me._logOperacao = OperacoesFormularioEnum.ALTERAR
                Me._logOcorrencia = "O operador " & Me._nomeOperador & " alterou a ordem da observação de código " & Me._codigoObservacao & " para a ordem número " & Me._ordemObservacao
                GravarLog()
                Me._logCodigoTransacao = 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns active gw_cadobs rows for the store, shaped by the chosen grouping option.
    ''' </summary>
    Public Function CarregaListagemObservacao(ByVal opcao As OpcaoAgrupamentoObservacaoEnum) As DataTable
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Necessário informar o id da empresa!")
            End If
            ' An option without a Case below falls through to Return Nothing.
            Select Case opcao
                Case OpcaoAgrupamentoObservacaoEnum.APP
                    ' Keeps only rows that have both a title and a text, in no particular order.
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT titulo,obs,ordem FROM gw_cadobs WHERE excluido=0 AND idloja='" & Me._idLoja & "' AND titulo <> '' AND obs <> ''", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case OpcaoAgrupamentoObservacaoEnum.LISTAGEM
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadobs where excluido=0 and idloja='" & Me._idLoja & "' order by codigo asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case OpcaoAgrupamentoObservacaoEnum.OBS
                    ' GROUP BY with SELECT * gives one row per distinct obs. MySQL does not define
                    ' which row's other columns appear, and servers in ONLY_FULL_GROUP_BY mode
                    ' reject such queries. The same applies to the other grouped queries below.
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadobs where excluido=0 and idloja='" & Me._idLoja & "' group by obs order by codigo asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case OpcaoAgrupamentoObservacaoEnum.SUBGRUPO_OBS
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadobs where excluido=0 and idloja='" & Me._idLoja & "' group by subgrupo,obs order by codigo asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Case OpcaoAgrupamentoObservacaoEnum.TITULO
                    ' One row per non-empty title, ordered by the code of whichever row represents
                    ' it.
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs WHERE excluido=0 AND idloja='" & Me._idLoja & "' AND titulo<>'' GROUP BY titulo ORDER BY codigo asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
        ' Reached only when the option matched no Case.
        Return Nothing
    End Function
    ''' <summary>
    ''' Normalizes Observacao and, unless paraTodosSubGrupos is True, adds it as a subgroup row in
    ''' gw_cadobs. It returns True both when it inserts and when a matching row already exists.
    ''' </summary>
    Public Function GravaObservacao(ByVal paraTodosSubGrupos As Boolean) As Boolean
        Try
            Dim dt As New DataTable
            'REMOVE OS ESPAÇOS VAZIOS
            'A FUNÇÃO MID LIMITA O TAMANHO DOS REGISTROS
            'UCASE TRANSFORMA EM CAIXA ALTA

            Me._observacao = utilitarios.RemoveAcentuacao(UCase(Trim(Mid(Me._observacao, 1, 499))), False, True, 0, False, False, False, False, False)
            ' Because the text was trimmed first, whitespace-only input is rejected here.
            If Me._observacao = "" Then
                Throw New Exception("Necessário informar a observação!")
            End If

            'OBTER DADOS FISCAIS DA LOJA
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível selecionar os dados da observação!")
            End If

            ' When paraTodosSubGrupos is True, nothing is written, and True is returned after the
            ' license check.
            If paraTodosSubGrupos = True Then
            Else

                If Me._subGrupo = "" Then
                    Throw New Exception("SubGrupo não foi informado!")
                End If

                ' The store id here comes from the license data, not from IdLoja. The duplicate
                ' test uses title and text only, not the subgroup.
                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_cadobs where excluido=0 and idloja='" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "' and titulo='" & EscaparValorSql(Me._titulo) & "' and obs='" & EscaparValorSql(Me._observacao) & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                If dt.Rows.Count > 0 Then
                    Return True
                End If

                ' The insert stores CodigoProduto in the codigo column and sets no titulo.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_cadobs (idloja,subgrupo,obs,datahora,numero_caixa,codigo_operador,nome_operador,codigo) values ('" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & "','" & EscaparValorSql(Me._subGrupo) & "','" & EscaparValorSql(Me._observacao) & "','" & utilitarios.ObterDataHoraPadraoMysql() & "','" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "','" & EscaparValorSql(Me._codigoOperador) & "','" & EscaparValorSql(Me._nomeOperador) & "','" & EscaparValorSql(Me._codigoProduto) & "')", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")


            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the store's active rows for the given subgroup into DtPesquisaObs, sorted by text, and
    ''' reports whether any exist. IdLoja is not validated, so 0 is queried as is.
    ''' </summary>
    Public Function CarregaObservacaoPeloSubGrupo(ByVal subGrupoProdutoSelecaoObs As String) As Boolean
        Try
            Me._dtPesquisaObs = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_cadobs where excluido=0 and idloja='" & Me._idLoja & "' and subgrupo='" & EscaparValorSql(subGrupoProdutoSelecaoObs) & "' order by obs asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            If Me._dtPesquisaObs.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every gw_cadobs row of the store that is waiting for export, lowest id first.
    ''' Soft-deleted rows are included because excluido is not filtered.
    ''' </summary>
    Public Function CarregaGruposObservacaoGerenciadorWeb() As DataTable
        Try
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND pendente_exportacao=1 order by id asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            ' Named after its source table so that the group and item export tables can be told
            ' apart by name.
            dt.TableName = "gw_cadobs"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Item-table counterpart of the export query above, including soft-deleted items.
    ''' </summary>
    Public Function CarregaItensObservacaoGerenciadorWeb() As DataTable
        Try
            Dim dt As New DataTable
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND pendente_exportacao=1 order by id asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            dt.TableName = "gw_cadobs_item"
            Return dt
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Only LISTAGEM is handled. Any other option returns Nothing.
    ''' </summary>
    Public Function CarregaListagemItensObservacao(ByVal agruparPor As OpcaoAgrupamentoObservacaoEnum) As DataTable
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            Select Case agruparPor
                Case OpcaoAgrupamentoObservacaoEnum.LISTAGEM
                    Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND excluido=0 ORDER BY codigo ASC", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            End Select

            Return Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks for an active item with CodigoObservacao and copies the first match's obs into
    ''' Observacao. ExcluirItemObservacao requires that field and matches on it.
    ''' </summary>
    Public Function VerificaSeItemDeObservacaoExiste() As Boolean
        Try
            Dim dt As New DataTable

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,obs FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            If dt.Rows.Count <= 0 Then
                Return False
            Else
                Me._observacao = dt.Rows(0)("obs")
                Return True
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the active item that has this code and exact text, then soft-deletes gw_cadobs
    ''' rows with the same code and text. When no item matches, it returns False without writing or
    ''' logging anything.
    ''' </summary>
    Public Function ExcluirItemObservacao() As Boolean
        Try
            Dim dt As New DataTable

            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código de transação não informado!")
            End If
            If Me._observacao = "" Then
                Throw New Exception("Observação não informada!")
            End If

            'OBTER DADOS FISCAIS DA LOJA
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja selecionada!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,obs FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND codigo='" & Me._codigoObservacao & "' AND obs='" & EscaparValorSql(Me._observacao) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Return False
            End If

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs_item SET excluido=1,codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            'set log
            Me._logCodigoReferencia = dt.Rows(0)("id")
            Me._logOperacao = OperacoesFormularioEnum.EXCLUIR
            Me._logOcorrencia = "O operador " & Me._nomeOperador & " excluiu a observação " & Me._observacao & " de codigo " & Me._codigoObservacao & " no cadastro de observação."
            ' The fresh transaction code groups this entry with the group-deletion entry below.
            Me._logCodigoTransacao = Me.log.GerarCodigoTransacao
            Me.GravarLog()

            'excluir em gw_cadobs
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND obs='" & EscaparValorSql(Me._observacao) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    ' Only excluido is set on these rows, with no operator stamp and no export
                    ' flag.
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET excluido=1 WHERE id='" & dr("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                Next
                Me._logOcorrencia = "Foram encontrados " & dt.Rows.Count & " registros desta observação: " & Me._codigoObservacao & ", no cadastro de grupos de observações e foram excluídos também."
                Me.GravarLog()
            End If
            Me._logCodigoTransacao = 0
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists active items as (codigo, obs) whose code is not yet linked to Titulo. When Titulo is
    ''' empty, every active item is returned.
    ''' </summary>
    Public Function FiltrarObservacaoParaAmarracaoDoTitulo() As DataTable
        Try
            Dim dt As New DataTable
            Dim dtItens As New DataTable
            Dim dtFilter As New DataTable
            Dim existe As Integer

            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            ' The typed columns make Rows.Add convert each codigo to Int32 and each obs to String.
            dtFilter.Columns.Add("codigo", GetType(System.Int32))
            dtFilter.Columns.Add("obs", GetType(System.String))

            ' Codes already linked to the title. With an empty title this query still runs, but
            ' its result is not used.
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo FROM gw_cadobs WHERE titulo='" & EscaparValorSql(Me._titulo) & "' AND idloja='" & Me._idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            dtItens = utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo,obs FROM gw_cadobs_item WHERE idloja='" & Me._idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")

            ' Example: the title links codes 1 and 3, and the active items are 1, 2, 3 and 4, so
            ' the result is 2 and 4. The nested scan costs items × links comparisons.
            For a As Integer = 0 To dtItens.Rows.Count - 1
                If Me._titulo <> "" Then
                    existe = 0
                    'percorre dt 
                    For x = 0 To dt.Rows.Count - 1
                        ' Both values are compared as Object, so numeric columns compare by value.
                        If dt.Rows(x)("codigo") = dtItens.Rows(a)("codigo") Then
                            existe = existe + 1
                        End If
                    Next
                    If existe <= 0 Then
                        dtFilter.Rows.Add(
                            dtItens.Rows(a)("codigo"),
                            dtItens.Rows(a)("obs")
                            )
                    End If
                Else
                    dtFilter.Rows.Add(
                        dtItens.Rows(a)("codigo"),
                        dtItens.Rows(a)("obs")
                        )
                End If

            Next
            Return dtFilter
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the group's active rows ordered by ordem, which is how a group's observations are
    ''' listed in sequence.
    ''' </summary>
    Public Function CarregaObservacaoPeloTitulo() As DataTable
        Try
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._titulo = "" Then
                Throw New Exception("Título não informado!")
            End If

            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(Me._titulo) & "' AND excluido=0 ORDER BY ordem ASC", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the product's grupo_observacao and returns that group's active rows by ordem. When the
    ''' product is missing or has no group, it returns a new DataTable with no columns, not Nothing.
    ''' </summary>
    Public Function CarregaObservacaoCodigoProduto() As DataTable
        Try
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            ' CodigoProduto is a string compared numerically here. Non-numeric text raises a
            ' conversion error.
            If Me._codigoProduto <= 0 Then
                Throw New Exception("Necessário informar o código do produto!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("select grupo_observacao from gw_produto where excluido=0 and idloja='" & Me._idLoja & "' and codigo='" & EscaparValorSql(Me._codigoProduto) & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count > 0 Then
                ' Only the first matching product row is used.
                If dt.Rows(0)("grupo_observacao") <> "" Then
                    dt2 = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(dt.Rows(0)("grupo_observacao")) & "' AND excluido=0 ORDER BY ordem ASC", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                End If
            End If
            Return dt2
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes one (Titulo, CodigoObservacao) link row and leaves the item in gw_cadobs_item
    ''' untouched. Unlike ExcluirItemObservacao, a missing row raises an error instead of returning
    ''' False.
    ''' </summary>
    Public Function ExcluirObservacaoVinculada() As Boolean
        Try

            Dim dt As New DataTable

            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código da observação não informado!")
            End If
            If Me._titulo = "" Then
                Throw New Exception("Título não informado!")
            End If

            'OBTER DADOS FISCAIS DA LOJA
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja selecionada!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(Me._titulo) & "' AND codigo='" & Me._codigoObservacao & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Throw New Exception("Erro na tentativa de excluir observação vinculada!" & vbNewLine & " Não foi possível obter id do registro.")
            End If

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET excluido=1,nome_operador='" & EscaparValorSql(Me._nomeOperador) & "',codigo_operador='" & EscaparValorSql(Me._codigoOperador) & "',numero_caixa='" & licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql() & "',pendente_exportacao=1 WHERE id='" & dt.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            Me._logCodigoReferencia = dt.Rows(0)("id")
            Me._logOperacao = OperacoesFormularioEnum.EXCLUIR
            Me._logOcorrencia = "O operador " & Me._nomeOperador & " excluiu a observacao de código número " & Me._codigoObservacao & " do grupo de observação " & Me._titulo
            ' Logged under the current transaction code, since none is generated in this method.
            GravarLog()
            Me._logCodigoTransacao = 0
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the store's distinct non-empty titles, or an empty list when there are none.
    ''' </summary>
    Public Function carregaListaDeTitulosObsrvacoes() As List(Of String)
        Try
            Dim dt As New DataTable
            Dim listaTitulo As New List(Of String)
            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT titulo FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND excluido=0 AND titulo<>'' GROUP BY titulo", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For a As Integer = 0 To dt.Rows.Count - 1
                    listaTitulo.Add(dt.Rows(a)("titulo"))
                Next
            End If
            Return listaTitulo
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' True when at least one active product uses Titulo as its grupo_observacao. LIMIT 0,01 stops
    ''' at the first match. Titulo is not checked, so an empty one matches products with an empty
    ''' group.
    ''' </summary>
    Public Function VerificaProdutovinculadoAoGrupoObservacao() As Boolean
        Try
            Dim dt As New DataTable

            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & Me._idLoja & "' AND grupo_observacao='" & EscaparValorSql(Me._titulo) & "' AND excluido=0 LIMIT 0,01", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count <= 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when some group holds this code as its only active row, and stores that group's
    ''' title in Titulo; the first such group in query order wins. This runs one extra query per
    ''' distinct title, and the empty title counts as a group.
    ''' </summary>
    Public Function VerificarSeObservacaoEUnicaNoGrupo() As Boolean
        Try
            Dim dt As New DataTable
            Dim dtCount As New DataTable

            If Me._idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If

            If Me._codigoObservacao <= 0 Then
                Throw New Exception("Código da observação não informado!")
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT titulo FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND excluido=0 GROUP BY titulo", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For a As Integer = 0 To dt.Rows.Count - 1
                    dtCount = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,codigo FROM gw_cadobs WHERE idloja='" & Me._idLoja & "' AND titulo='" & EscaparValorSql(dt.Rows(a)("titulo")) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                    ' Example: group A holds only code 5 and group B holds codes 5 and 7. For code
                    ' 5 the result is True with Titulo = A; for code 7 it is False.
                    If dtCount.Rows.Count = 1 Then
                        If dtCount.Rows(0)("codigo") = Me._codigoObservacao Then
                            Me._titulo = dt.Rows(a)("titulo")
                            Return True
                        End If
                    End If
                Next
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing or DBNull becomes "", backslashes
    ''' are doubled and single quotes are doubled; for example, it's\a becomes it''s\\a.
    ''' </summary>
    Private Function EscaparValorSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return CStr(valor).Replace("\", "\\").Replace("'", "''")
    End Function
End Class
