' Records virtual-manager snapshots of an order, rebuilds delivery order notes, forwards a
' customer name in the background, prints a credit-account statement, and escapes text for SQL
' literals. GerenteVirtualGravarAsync resolves the order number from the module when none is
' given, optionally runs the sold-items listing, inserts a gw_vendas_gerente row, reads back its
' id, and fills that row with totals from LancamentoDados and store data from licenca. The
' delivery-note routine first clears every delivery observacao_pedido of the store, then copies
' each product note from gw_produto_mov back onto matching rows. The three Function methods call
' Inicializar before touching utilitarios and licenca, and every SQL statement is built by string
' concatenation with SqlTextoSeguro applied to text values.
Imports GwCadastro
Imports GwEnum
Imports GwOffice.Models
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp
Partial Public Class Vendas

#Region "GERENTE VIRTUAL"

    ''' <summary>
    ''' Returns True when all steps finish; any failure, including a missing inserted row, reaches
    ''' the caller as an exception. The monetary fields written at the end are read from
    ''' LancamentoDados as it stands after the optional CarregaVendaRealizadaListagem call, which
    ''' runs only when baixaRealizada is False.
    ''' </summary>
    Public Async Function GerenteVirtualGravarAsync(dadosGerenciador As cls_gerente_virtual, Optional baixaRealizada As Boolean = False) As Task(Of Boolean)
        Try

            Inicializar()

            Dim dtConsulta As New DataTable

            ' These start as the single table and order and are replaced by comma-grouped lists
            ' for MESA and CARTAO; numeroPedidoPesquisaGeralSql is what ends up in
            ' numero_pedido_origem.
            Dim mesaSql As String = dadosGerenciador.Mesa
            Dim numeroPedidoSql As String = dadosGerenciador.NumeroPedido
            Dim numeroPedidoPesquisaGeralSql As Integer = dadosGerenciador.NumeroPedido

            ' A number above zero is kept as given. Otherwise MESA and CARTAO look it up by table,
            ' DELIVERY by customer code, and BALCAO leaves it unchanged; the origin number then
            ' follows the looked-up value.
            If dadosGerenciador.NumeroPedido > 0 Then
            Else
                Select Case dadosGerenciador.Modulo
                    Case ModuloSistema.BALCAO
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO
                        dadosGerenciador.NumeroPedido = MesaObterNumeroPedidoPelaMesa(dadosGerenciador.Mesa)
                    Case ModuloSistema.DELIVERY
                        dadosGerenciador.NumeroPedido = DeliveryObterNumeroPedidoPeloCodigoDoCliente(False)
                End Select
                numeroPedidoPesquisaGeralSql = dadosGerenciador.NumeroPedido
            End If

            ' Set before the grouping helpers below, which receive no table argument of their own.
            LancamentoDados.MesaCartao = dadosGerenciador.Mesa

            If dadosGerenciador.Modulo = ModuloSistema.MESA Or dadosGerenciador.Modulo = ModuloSistema.CARTAO Then
                ' If either grouping call throws, the exception is discarded and whatever values
                ' were already assigned stay, so the record is still written; mesaSql may then be
                ' grouped while numeroPedidoSql is still the single order.
                Try

                    mesaSql = MesaMontaSqlMesaCartao(opcaoMontagemSqlEnum.SOMENTE_AGRUPADOS_POR_VIRGULA, False, True, False, "", 0L)
                    numeroPedidoSql = MesaObterNumeroPedidoAgrupadoPorVirgula()

                    ' For a transfer the order number is read again from the table even when one
                    ' was passed in, so the record points at the table's current order.
                    If dadosGerenciador.Status = StatusGerenteVirtualEnum.TRANSFERENCIA Then
                        dadosGerenciador.NumeroPedido = MesaObterNumeroPedidoPelaMesa(dadosGerenciador.Mesa)
                    End If

                Catch ex As Exception
                End Try
            End If

            If baixaRealizada = False Then
                CarregaVendaRealizadaListagem(baixaRealizada, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
            End If

            ' For closing and expedition statuses, older rows of the same store, order and status
            ' with monitora=0 are flagged monitora=1; this runs before the insert, so it never
            ' touches the row created below.
            If dadosGerenciador.Status = StatusGerenteVirtualEnum.FECHAMENTO_CONTA Or dadosGerenciador.Status = StatusGerenteVirtualEnum.FECHAMENTO_SEM_SERVICO Or dadosGerenciador.Status = StatusGerenteVirtualEnum.EXPEDICAO Then
                Me.utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_gerente set monitora=1 where idloja='" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & dadosGerenciador.NumeroPedido & "' and monitora=0 and status='" & dadosGerenciador.Status.ToString & "'", TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")
            End If

            ' The row is created with only its keys and then located again by store, order and
            ' control number; order by id desc limit 0,1 picks the newest when the same key has
            ' been inserted more than once.
            Me.utilitarios.RealizaConecaoMysqlDataTable("insert into gw_vendas_gerente (idloja,numero_pedido,numero_controle) values ('" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "','" & dadosGerenciador.NumeroPedido & "','" & SqlTextoSeguro(dadosGerenciador.NumeroControle) & "')", TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")

            dtConsulta = Me.utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas_gerente where idloja='" & Me.licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & dadosGerenciador.NumeroPedido & "' and numero_controle='" & SqlTextoSeguro(dadosGerenciador.NumeroControle) & "' order by id desc limit 0,1", TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")

            If dtConsulta.Rows.Count = 0 Then
                Throw New Exception("Não foi possível obter os dados do registro gerenciador virtual!")
            End If

            ' A zero opening number is filled from the cash register check, taking
            ' Abertura.NumeroFechamento after VerificaCaixaAberto(0L).
            If dadosGerenciador.NumeroAbertura = 0 Then
                Abertura.VerificaCaixaAberto(0L)
                dadosGerenciador.NumeroAbertura = Abertura.NumeroFechamento
            End If

            ' Money values are formatted with two decimals, and the grouped strings are cut to
            ' their first 199 characters with Mid, so a 250-character table list is stored as 199
            ' characters. numero_abertura_caixa is the only value written without quotes.
            Me.utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_gerente set modulo='" & dadosGerenciador.Modulo.ToString & "'," &
                                                        "fantasia='" & SqlTextoSeguro(Me.licenca.Cliente(0).DadosFiscais.Fantasia) & "'," &
                                                        "razao='" & SqlTextoSeguro(Me.licenca.Cliente(0).DadosFiscais.RazaoSocial) & "'," &
                                                        "mesa='" & SqlTextoSeguro(dadosGerenciador.Mesa) & "'," &
                                                        "status='" & dadosGerenciador.Status.ToString & "'," &
                                                        "data_base='" & Me.utilitarios.FormataDataMysql(dadosGerenciador.DataBase) & "'," &
                                                        "datahora='" & Me.utilitarios.ObterDataHoraPadraoMysql() & "'," &
                                                        "subtotal='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.SubTotal, 2, True) & "'," &
                                                        "servico='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.Servico, 2, True) & "'," &
                                                        "total='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.Total, 2, True) & "'," &
                                                        "codigo_operador='" & dadosGerenciador.CodigoOperador & "'," &
                                                        "nome_operador='" & SqlTextoSeguro(dadosGerenciador.NomeOperador) & "'," &
                                                        "mesa_agrupamento='" & SqlTextoSeguro(Mid(mesaSql, 1, 199)) & "'," &
                                                        "numero_pedido_agrupamento='" & SqlTextoSeguro(Mid(numeroPedidoSql, 1, 199)) & "'," &
                                                        "desconto='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "'," &
                                                        "acrescimo='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.Acrescimo, 2, True) & "'," &
                                                        "total_com_servico='" & Me.utilitarios.FormataMoedaMysql(LancamentoDados.TotalComServico, 2, True) & "'," &
                                                        "qtd_pessoas='" & LancamentoDados.NumeroPessoas & "'," &
                                                        "numero_pedido_origem='" & numeroPedidoPesquisaGeralSql & "'," &
                                                        "numero_abertura_caixa=" & dadosGerenciador.NumeroAbertura & " where id='" & dtConsulta.Rows(0)("id") & "'", TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "CORREÇÃO OBSERVAÇÃO PEDIDO DELIVERY"

    ''' <summary>
    ''' Reports progress through AtualizaStatus as (total, current, text) and collects per-order
    ''' failures in _ocorrencia instead of stopping, so the caller should read _ocorrencia after it
    ''' completes.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Async Function ModulacaoHistoricoObservacaoPedidoDelivery() As Task

        Dim i As Integer

        Try

            Inicializar()

            _ocorrencia = ""

            Dim dtPedidos As New DataTable

            i = 0

            RaiseEvent AtualizaStatus(100, 50, "Carregando dados...")

            ' One row per sold item, so an order with several items appears several times and the
            ' inner loop runs for that order once per appearance.
            dtPedidos = Me.utilitarios.RealizaConecaoMysqlDataTable("SELECT numero_pedido,codigo_produto FROM gw_vendas_acumulado WHERE modulo='DELIVERY' AND idloja=" & Me.licenca.Cliente(0).DadosFiscais.IdLoja, _
                                                                    TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")

            RaiseEvent AtualizaStatus(100, 100, "Carregando dados...")

            ' The For Each below walks dtPedidos.Rows, not DefaultView, so rows are visited in the
            ' order the query returned them.
            If dtPedidos.Rows.Count > 0 Then dtPedidos.DefaultView.Sort = "codigo_produto ASC"

            RaiseEvent AtualizaStatus(100, 50, "Limpando observações...")

            ' Clearing first is what lets the refill work: the per-item lookup below only matches
            ' rows whose observacao_pedido is empty.
            Me.utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_vendas_acumulado SET observacao_pedido='' WHERE modulo='DELIVERY' AND idloja=" & Me.licenca.Cliente(0).DadosFiscais.IdLoja, _
                                                        TipoConexaoBancoDados.PDV_CENTRAL, "", "evrafen")

            RaiseEvent AtualizaStatus(100, 100, "Limpando observações...")

            i = 0
            For Each dr As DataRow In dtPedidos.Rows

                Try

                    Dim dtMov As DataTable
                    Dim dt As DataTable
                    Dim ii As Integer

                    RaiseEvent AtualizaStatus(dtPedidos.Rows.Count, i, "Inserindo observações...")

                    dtMov = Await Me.utilitarios.RealizaConecaoMysqlDataTableAsync("SELECT obs_produto,codigo_produto FROM gw_produto_mov WHERE numero_pedido=" & dr("numero_pedido"), TipoConexaoBancoDados.PDV_CENTRAL, "")

                    ' Each movement row fills the first still-empty accumulated row of the same
                    ' order and product, so two movements of product 10 with notes A and B land on
                    ' two different rows; the first row taken is the query's first, since the
                    ' DefaultView sort does not change AsEnumerable order.
                    For ii = 0 To dtMov.Rows.Count - 1

                        dt = Await Me.utilitarios.RealizaConecaoMysqlDataTableAsync("SELECT id,codigo_produto FROM gw_vendas_acumulado WHERE numero_pedido=" & dr("numero_pedido") &
                                                                                    " AND observacao_pedido='' AND codigo_produto=" & dtMov.AsEnumerable().ElementAtOrDefault(ii)("codigo_produto"), TipoConexaoBancoDados.PDV_CENTRAL, "")

                        If dt.Rows.Count > 0 Then

                            dt.DefaultView.Sort = "codigo_produto ASC"

                            Await Me.utilitarios.RealizaConecaoMysqlDataTableAsync("UPDATE gw_vendas_acumulado SET observacao_pedido='" & SqlTextoSeguro(dtMov.AsEnumerable().ElementAtOrDefault(ii)("obs_produto")) &
                                                                                   "' WHERE id=" & dt.AsEnumerable().ElementAtOrDefault(0)("id"), TipoConexaoBancoDados.PDV_CENTRAL, "")

                        End If

                    Next

                    ' Only successful orders advance the counter, so after a failure the progress
                    ' value lags behind the rows processed.
                    i += 1

                Catch ex As Exception

                    ' A failure in one order is appended to _ocorrencia and logged, and the loop
                    ' moves on to the next row.
                    _ocorrencia += "Erro durante a tentativa de tratar as observações do pedido de número " & dr("numero_pedido") & "Segue o retorno: " & vbNewLine & ex.Message

                    Me.utilitarios.GravaErroGeral(ex, ModuloSistema.MESA, False)

                End Try

            Next

        Catch ex As Exception

            ' Failures while loading or clearing end the whole run and are rethrown unchanged.
            Throw

        End Try

    End Function

#End Region

#Region "GRAVA NOME DO CLIENTE QUE VEIO DO ANDROID"

    ''' <summary>
    ''' Nome enviado quando o usário fecha uma conta.
    ''' </summary>
    Public Async Sub GravaNomeClienteIdentificacaoAsync(nomeCompletoCliente As String)

        ' As an Async Sub it cannot be awaited; GravaNomeClienteIdentificacao runs on a
        ' thread-pool task and any exception it raises is discarded here.
        Try

            Await Task.Run(Sub()
                               GravaNomeClienteIdentificacao(nomeCompletoCliente)
                           End Sub)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "PENDURA"

    ''' <summary>
    ''' Builds the statement into Impressao, creating it and its content list when absent and
    ''' clearing the content so each statement starts empty. The async helpers are waited on
    ''' synchronously with GetAwaiter.GetResult; extratoSintetico chooses the summary or detailed
    ''' layout, and for legal and natural persons the call and arguments are the same.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Async Function PenduraImpressaoExtrato(extratoSintetico As Boolean, dataInicial As Date, dataFinal As Date, codigoClienteConsulta As Long) As Task(Of Boolean)

        Try

            Inicializar()

            Dim dtConsultaExtratoCliente As New DataTable

            If IsNothing(Impressao) Then
                Impressao = New cls_impressao_doc_nao_fiscal
            End If
            If IsNothing(Impressao.Conteudo) Then
                Impressao.Conteudo = New List(Of cls_impressao)
            End If

            Impressao.Conteudo.Clear()

            utilitarios.ObterVersaoSistema()

            dtConsultaExtratoCliente = Pendura.ConsulaExtratoClienteAsync(codigoClienteConsulta, OpcaoPesquisaCliente.CODIGO, dataInicial, dataFinal).GetAwaiter.GetResult()

            If extratoSintetico = True Then

                If cadastro.Cliente.TipoPessoaEnum = TipoPessoaEnum.JURIDICA Then
                    PenduraImpressaoExtratoSintetico(dataInicial, dataFinal, codigoClienteConsulta, dtConsultaExtratoCliente, False).GetAwaiter.GetResult()
                Else
                    PenduraImpressaoExtratoSintetico(dataInicial, dataFinal, codigoClienteConsulta, dtConsultaExtratoCliente, False).GetAwaiter.GetResult()
                End If

            Else
                If cadastro.Cliente.TipoPessoaEnum = TipoPessoaEnum.JURIDICA Then
                    PenduraExtratoAnalico(dtConsultaExtratoCliente, False).GetAwaiter.GetResult()
                Else
                    PenduraExtratoAnalico(dtConsultaExtratoCliente, False).GetAwaiter.GetResult()
                End If
            End If

            Return True

        Catch ex As Exception
            ' The caller receives a new Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns "" for Nothing or DBNull; otherwise doubles each backslash and each single quote, so
    ''' a\b'c becomes a\\b''c inside a quoted MySQL literal.
    ''' </summary>
    Private Shared Function SqlTextoSeguro(valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return valor.ToString().Replace("\", "\\").Replace("'", "''")
    End Function

End Class
