' Keeps a running stock balance for each product of a store in gw_historico_estoque, and derives
' cost and inventory figures from that history. A movement comes in through FechamentoCaixa or
' RealizaOperacaoEstoque. TrataFichaTecnica expands it through the product's recipe, and each
' resulting product reaches BaixaEstoque. BaixaEstoque reads the balance as of the movement date,
' inserts the new history row and soft-deletes the later-dated rows of that product and sector
' into dtHistoricoProduto. VoltaHistoricoProduto then replays those rows in date order, so every
' later balance is rebuilt on top of the new movement. Sale costing is written alongside through
' InsumosPorFornecedor and CustoCMV, while GetDreEstoque, GetInventarioTotal and EditaCustoCmv
' read or rewrite cost figures for a date range.
Imports GwEnum.Enuns
Imports GwEnum.Retorno
''' <summary>
''' Most methods call Inicializar before touching the helper fields. The quantity and cost
''' properties keep the results of the last ObterQuantidadeEstoque or CalculaCustoProduto call, so
''' an instance carries state between calls. A movement posted through one instance should finish,
''' including its history replay, before another starts on the same instance.
''' </summary>
Public Class GwEstoque
    ' Os objetos abaixo são utilizados para execuçao das regras de negócio
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Shared product lookup used by RealizaOperacaoEstoque, EditaCustoCmv and CalculaCustoProduto.
    ''' BaixaEstoque, ObterQuantidadeEstoque, TrataFichaTecnica and InsumosPorFornecedor declare
    ''' their own instances of the same type, so their lookups do not replace the product loaded
    ''' here.
    ''' </summary>
    Dim cadastro As GwCadastro.Operacoes
    ''' <summary>
    ''' Created in Inicializar; the local variable with the same name in VoltaHistoricoProduto
    ''' shadows it inside that method.
    ''' </summary>
    Dim configuracao As MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Carries every SQL statement written in this class. RealizaConecaoMysqlDataTable runs
    ''' concatenated SQL and returns a DataTable, ExecutaConsulta runs the parameterized updates,
    ''' and the Formata helpers turn dates and decimals into the text the SQL embeds.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' InsumosPorFornecedor replaces this with a new instance on each call, so the last-purchase
    ''' data it holds belongs to the ingredient most recently recorded there.
    ''' </summary>
    Dim compras As GwCompras.GwCompras
    ''' <summary>
    ''' Hand-off between BaixaEstoque and VoltaHistoricoProduto. BaixaEstoque fills it with the
    ''' product's history rows dated after the new movement, after marking them excluido=1.
    ''' VoltaHistoricoProduto replays those rows and then replaces the table with an empty one.
    ''' </summary>
    Public dtHistoricoProduto As New DataTable
    ''' <summary>
    ''' Message text for the caller. InventarioGerado clears it and, when a later finalized
    ''' inventory blocks the date, fills it with that inventory's date, number and operator.
    ''' </summary>
    Private _ocorrencia As String
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property
    ''' <summary>
    ''' The four quantity properties expose the balances that ObterQuantidadeEstoque loads from the
    ''' latest history row on or before the movement date. Atual is the balance after that row's
    ''' movement and Anterior the balance before it, in sale units (Venda) and purchase units
    ''' (Compra).
    ''' </summary>
    Public Property QtdEstoqueUnidadeCompraAnterior As Decimal
        Get
            Return _qtdEstoqueUnidadeCompraAnterior
        End Get
        Set(value As Decimal)
            _qtdEstoqueUnidadeCompraAnterior = value
        End Set
    End Property
    Public Property QtdEstoqueUnidadeVendaAnterior As Decimal
        Get
            Return _qtdEstoqueUnidadeVendaAnterior
        End Get
        Set(value As Decimal)
            _qtdEstoqueUnidadeVendaAnterior = value
        End Set
    End Property
    Public Property QtdEstoqueUnidadeCompraAtual As Decimal
        Get
            Return _qtdEstoqueUnidadeCompraAtual
        End Get
        Set(value As Decimal)
            _qtdEstoqueUnidadeCompraAtual = value
        End Set
    End Property
    Public Property QtdEstoqueUnidadeVendaAtual As Decimal
        Get
            Return _qtdEstoqueUnidadeVendaAtual
        End Get
        Set(value As Decimal)
            _qtdEstoqueUnidadeVendaAtual = value
        End Set
    End Property
    ''' <summary>
    ''' CustoUnidadeCompra and CustoUnidadeVenda carry the totals CalculaCustoProduto computes for
    ''' the requested quantity; both are reset to zero at the start of each call.
    ''' </summary>
    Public Property CustoUnidadeCompra As Decimal
        Get
            Return _custoUnidadeCompra
        End Get
        Set(value As Decimal)
            _custoUnidadeCompra = value
        End Set
    End Property
    Public Property CustoUnidadeVenda As Decimal
        Get
            Return _custoUnidadeVenda
        End Get
        Set(value As Decimal)
            _custoUnidadeVenda = value
        End Set
    End Property
    ''' <summary>
    ''' Método responsável por validar e inicializar a classe!
    ''' </summary>
    Public Sub Inicializar()
        ' Each helper is created only while it is still Nothing. Calling this at the top of every
        ' method is therefore cheap, and it keeps any product already loaded in the shared
        ' cadastro field.
        Try
            ' Inicializando conforme necessidade
            If IsNothing(licenca) Then licenca = New GwLicenca.Gw.Licenca
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            If IsNothing(configuracao) Then configuracao = New MireVel.Configuracao.Funcoes
            If IsNothing(utilitarios) Then utilitarios = New CytaRio.Funcoes
            If IsNothing(compras) Then compras = New GwCompras.GwCompras
        Catch ex As Exception
            ' Throw ex rethrows the same exception object but restarts its stack trace at this
            ' point.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Método utilizado para gerar movimentação de estoque a partir do nº do fechamento do caixa!
    ''' </summary>
    ''' <param name="numeroFechamento">Nº do fechamento</param>
    ''' <param name="idLojaFechamento">id da loja onde foi realizado o fechamento</param>
    Public Sub FechamentoCaixa(ByVal numeroFechamento As Long,
                               ByVal idLojaFechamento As Long,
                               Optional fechamentoRealizado As Boolean = False,
                               Optional versao As VersaoSistemaEnum = Nothing)
        ' Both numbers must be positive. versao picks the source table. A versao outside the three
        ' cases leaves dtFechamento empty, and the method returns without moving any stock.
        Try
            ' Inicializando classe
            Inicializar()

            ' Stays empty unless one of the three queries below runs, which makes the Rows.Count
            ' test the single gate for the whole posting.
            Dim dtFechamento As New DataTable
            Dim setorEstoque As String = ""
            Dim descricaoOperacao As String = ""
            ' Only the Acumulado query uses this name. With fechamentoRealizado False it reads
            ' gw_vendas, otherwise gw_vendas_acumulado; the Perdas and Acai queries name their own
            ' tables.
            Dim tabela As String = IIf(fechamentoRealizado, "gw_vendas_acumulado", "gw_vendas")

            ' Both checks run before any query, so an invalid cash number or store never reaches
            ' the database.
            If Not numeroFechamento > 0 Then Throw New Exception("Fechamento inválido!")
            If Not idLojaFechamento > 0 Then Throw New Exception("id da loja inválido!")

            ' Selecionando todos os produtos do fechamento de caixa para start a baixa de estoque
            Select Case versao
                ' Loss records are reshaped to the column names the loop expects. The operator
                ' doubles as attendant, periodo fills modulo, numero_operacao becomes
                ' numero_pedido, and qtdinformada_fator_venda fills both quantidade and total.
                Case Versao.Perdas
                    dtFechamento = utilitarios.RealizaConecaoMysqlDataTable("select id,codigo_operador as codigo_atendente,nome_operador as nome_atendente,codigo_operador,nome_operador,periodo as modulo,numero_operacao as numero_pedido,periodo,numero_fechamento as numero_abertura_caixa,sum(qtdinformada_fator_venda) as quantidade,sum(qtdinformada_fator_venda) as total,data_base as data_base_abertura,setor_estoque,codigo_produto" & " from gw_estoque_perdas" & " where excluido=0 and idloja='" & idLojaFechamento & "' and numero_fechamento='" & numeroFechamento & "' group by id", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                ' Only lines of this cash session that have baixa=1 and pedido_finalizado=1 and
                ' are not deleted are read.
                Case Versao.Acumulado
                    dtFechamento = utilitarios.RealizaConecaoMysqlDataTable("select id,codigo_atendente,nome_atendente,codigo_operador,nome_operador,modulo,numero_pedido,periodo,numero_abertura_caixa,sum(quantidade) as quantidade,sum(total) as total,data_base_abertura,setor_estoque,codigo_produto" & " from " & tabela & " where excluido=0 And baixa=1 And pedido_finalizado=1 And idloja='" & idLojaFechamento & "' and numero_abertura_caixa='" & numeroFechamento & "' group by id", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                ' This query selects no setor_estoque column, which is why the loop fixes the
                ' sector to ESTOQUE CENTRAL for this version instead of reading it from the row.
                Case Versao.Acai
                    dtFechamento = utilitarios.RealizaConecaoMysqlDataTable("select id,codigo_atendente,codigo_operador,codigo_produto,modulo,nome_atendente,nome_operador,numero_pedido,periodo,sum(qtd) as quantidade,sum(total_produto) as total,data_base as data_base_abertura,numero_abertura as numero_abertura_caixa from gw_produto_mov where  excluido=0 And idloja='" & idLojaFechamento & "' and numero_abertura='" & numeroFechamento & "' group by id", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
            End Select
            ' Grouping by id keeps one row per source id, so each line is posted separately rather
            ' than summed per product.
            If dtFechamento.Rows.Count > 0 Then

                ' Only the first row's total is tested for DBNull; when it is null, no row of the
                ' batch is processed.
                If Not IsDBNull(dtFechamento.Rows(0)("total")) Then

                    ' Adicionando a baixa de estoque
                    For i As Long = 0 To dtFechamento.Rows.Count - 1


                        ' Each line runs in its own Try. A failure is logged through
                        ' GravaErroGeral and the loop moves on, so one bad product does not stop
                        ' the rest of the cash close.
                        Try
                            If versao = Versao.Acai Then
                                ' Matches the fixed sector the Acai query relies on, since that
                                ' query returns no sector.
                                setorEstoque = "ESTOQUE CENTRAL"
                            Else
                                setorEstoque = dtFechamento.Rows(i).Item("setor_estoque")
                            End If


                            descricaoOperacao = "Fechamento de caixa nº: " & dtFechamento.Rows(i).Item("numero_abertura_caixa")
                            If versao = Versao.Perdas Then
                                ' For losses, numero_pedido holds the aliased numero_operacao, so
                                ' the description names the loss record instead of the cash
                                ' session.
                                descricaoOperacao = "Perda de mercadoria nº: " & dtFechamento.Rows(i).Item("numero_pedido")
                            End If


                            ' Every line is posted as a SAIDA under FECHAMENTO_CAIXA, including
                            ' losses. The product code is repeated as the principal product and
                            ' the line quantity as the principal quantity. numero_abertura_caixa
                            ' becomes the operation number that ProdutoExistenteEstoqueHistorico
                            ' checks, so re-running the same cash close skips products already
                            ' posted.
                            RealizaOperacaoEstoque(
                            dtFechamento.Rows(i).Item("id"),
                            dtFechamento.Rows(i).Item("codigo_produto"),
                            dtFechamento.Rows(i).Item("quantidade"),
                            dtFechamento.Rows(i).Item("codigo_operador"),
                            dtFechamento.Rows(i).Item("nome_operador"),
                            dtFechamento.Rows(i).Item("data_base_abertura"),
                            OperacaoEstoqueEnum.FECHAMENTO_CAIXA,
                            dtFechamento.Rows(i).Item("numero_abertura_caixa"),
                            OperadorEstoqueEnum.SAIDA,
                            setorEstoque,
                            idLojaFechamento,
                            descricaoOperacao,
                        dtFechamento.Rows(i).Item("codigo_produto"),
                            dtFechamento.Rows(i).Item("quantidade"),
                            dtFechamento.Rows(i).Item("numero_pedido"),
                            decimal.Zero,
                            dtFechamento.Rows(i).Item("codigo_atendente"),
                            dtFechamento.Rows(i).Item("nome_atendente"),
                            dtFechamento.Rows(i).Item("periodo"),
                            dtFechamento.Rows(i).Item("modulo"),
                            decimal.Zero
                        )

                        Catch ex As Exception
                            ' The error is only logged, so a caller cannot tell from the return
                            ' which lines failed.
                            utilitarios.GravaErroGeral(ex)
                        End Try

                    Next


                End If
            End If

        Catch ex As Exception
            ' Callers receive a new Exception carrying only the message; the original exception
            ' type and stack trace are not passed on.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Método responsável por realizar a volta do histórico do produto em caso de divergência de valores 
    ''' </summary>
    Public Sub VoltaHistoricoProduto()
        ' Replays the rows BaixaEstoque stashed in dtHistoricoProduto, in the order it read them
        ' (data asc, id asc). Each replayed row therefore reads the balance left by the row
        ' replayed before it.
        Try
            ' Inicializando classe
            Inicializar()

            ' Se o datatable de histórico estiver vazio, saindo do método
            If IsNothing(dtHistoricoProduto) Then Exit Sub
            ' Nothing to rebuild when the last BaixaEstoque found no later-dated rows.
            If Not dtHistoricoProduto.Rows.Count > 0 Then Exit Sub

            ' Iterando datatable para voltar todos os registros posteriores ao histórico!
            For i As Long = 0 To dtHistoricoProduto.Rows.Count - 1
                ' A fresh config per row keeps values from one replay out of the next. The local
                ' name hides the class field configuracao.
                Dim configuracao As New cls_estoque_config
                With configuracao
                    ' The stored row holds only operator columns, so they fill both the operator
                    ' and the attendant fields. numero_operacao likewise doubles as the order
                    ' number.
                    .CodigoAtendente = dtHistoricoProduto.Rows(i).Item("codigo_operador")
                    .CodigoProduto = dtHistoricoProduto.Rows(i).Item("codigo_produto")
                    .CodigoOperador = dtHistoricoProduto.Rows(i).Item("codigo_operador")
                    .CodigoProdutoPrincipal = dtHistoricoProduto.Rows(i).Item("codigo_produto")
                    .DataEstoque = dtHistoricoProduto.Rows(i).Item("data")
                    .DescricaoOperacao = dtHistoricoProduto.Rows(i).Item("descricao_operacao")
                    .IdLoja = dtHistoricoProduto.Rows(i).Item("idloja")
                    ' Modulo is empty because a replay never reaches the recipe lookup, which is
                    ' the only place the module matters.
                    .Modulo = ""
                    .NomeAtendente = dtHistoricoProduto.Rows(i).Item("nome_operador")
                    .NomeOperadorCompleto = dtHistoricoProduto.Rows(i).Item("nome_operador")
                    .NumeroOperacao = dtHistoricoProduto.Rows(i).Item("numero_operacao")
                    .NumeroPedido = dtHistoricoProduto.Rows(i).Item("numero_operacao")
                    ' Maps the setor_operacao text written by ObterTextoEnumOperacaoEstoque back
                    ' to the enum. Text that function does not know yields the enum's default
                    ' value, because the mapping then ends without a Return.
                    .OperacaoEstoque = ObterEnumOperacaoEstoque(dtHistoricoProduto.Rows(i).Item("setor_operacao"))
                    ' operador was stored as OperadorEstoque.ToString. Only ENTRADA and SAIDA map
                    ' back, so an ACERTO row returns as the enum's default value.
                    .OperadorEstoque = ObterEnumOperadorEstoque(dtHistoricoProduto.Rows(i).Item("operador"))
                    .Periodo = dtHistoricoProduto.Rows(i).Item("setor_operacao")
                    ' The stored quantity in sale units is applied again unchanged. An ENTRADA or
                    ' SAIDA row therefore adds or subtracts the same amount, now from the rebuilt
                    ' balance.
                    .QtdProdutoPrincipal = dtHistoricoProduto.Rows(i).Item("qtdinformada_fator_venda")
                    .QuantidadeVenda = dtHistoricoProduto.Rows(i).Item("qtdinformada_fator_venda")
                    .SetorEstoque = dtHistoricoProduto.Rows(i).Item("setor_estoque")
                    ' Both values start at zero; BaixaEstoque computes ValorOperacao again from
                    ' the current unit price.
                    .TotalProdutoPrincipal = decimal.Zero
                    .ValorOperacao = decimal.Zero
                End With

                ' voltandoHistorico True stops BaixaEstoque from writing the ingredient and CMV
                ' records a second time. It also stops BaixaEstoque from reloading
                ' dtHistoricoProduto, the very table this loop iterates. The original rows are
                ' already marked excluido, so the duplicate guard lets them be inserted again; a
                ' finalized inventory on or after a row's date still makes BaixaEstoque return
                ' False for it.
                BaixaEstoque(configuracao, True)
            Next


            ' Zera o datatable para que o continuum não continue a voltar o histórico do produto
            dtHistoricoProduto = New DataTable
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes stored cost figures for a store and an inclusive date range from each product's
    ''' current PrecoCompraUnitario. It handles consolidated sale lines first and ingredient
    ''' movements second. Rows whose product is not found keep their stored values.
    ''' </summary>
    Public Sub EditaCustoCmv(ByVal idLoja As Long, ByVal dataInicial As Date, ByVal dataFinal As Date)

        Try
            Dim dt As DataTable
            Dim custo As Decimal = 0
            Dim total As Decimal = 0
            Dim lucroPrejuizo As Decimal = 0
            ' Inicializando classe
            Inicializar()

            ' Only non-deleted consolidated lines whose data_base_abertura falls between the two
            ' dates, both inclusive, are read.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id,codigo_produto,total,quantidade from gw_vendas_acumulado where excluido=0 and idloja='" & idLoja & "' and data_base_abertura>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base_abertura<='" & utilitarios.FormataDataMysql(dataFinal) & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            If dt.Rows.Count > 0 Then
                For i As Long = 0 To dt.Rows.Count - 1
                    ' The shared cadastro field is reloaded for every row, so after the loop it
                    ' holds the last product looked up.
                    cadastro.Produtos.IdLoja = idLoja
                    cadastro.Produtos.DadosGerais.CodigoProduto = dt.Rows(i).Item("codigo_produto")
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MariaDB, True, True, False, False, "", False) Then
                        total = dt.Rows(i).Item("total")
                        ' Example: a line with total 30 and quantidade 2, for a product with unit
                        ' purchase price 8, gets custo 16 and lucro_prejuizo 14. A negative result
                        ' records a loss.
                        custo = cadastro.Produtos.DadosGerais.PrecoCompraUnitario * CDec(dt.Rows(i).Item("quantidade"))

                        lucroPrejuizo = total - custo
                        ' Each line is updated by its own id, one statement per row.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas_acumulado set custo='" & utilitarios.FormataMoedaMysql(custo) & "',lucro_prejuizo='" & utilitarios.FormataMoedaMysql(lucroPrejuizo) & "' where id='" & dt.Rows(i).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                    End If
                Next
            End If

            ' The ingredient query reads every row of the range, whatever its excluido value.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_mov_insumos where idloja='" & idLoja & "' and data_base>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(dataFinal) & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            If dt.Rows.Count > 0 Then
                For i As Long = 0 To dt.Rows.Count - 1
                    cadastro.Produtos.IdLoja = idLoja
                    cadastro.Produtos.DadosGerais.CodigoProduto = dt.Rows(i).Item("codigo_produto")
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.MariaDB, True, True, False, False, "", False) Then
                        custo = cadastro.Produtos.DadosGerais.PrecoCompraUnitario
                        ' lucroPrejuizo is reused here as the line total. Example: unit price 8
                        ' and qtd 0.25 store valor_compra 8 and total 2.
                        lucroPrejuizo = custo * CDec(dt.Rows(i).Item("qtd"))
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_mov_insumos set valor_compra='" & utilitarios.FormataMoedaMysql(custo) & "',total='" & utilitarios.FormataMoedaMysql(lucroPrejuizo) & "' where id='" & dt.Rows(i).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns all columns of the store's non-deleted rows in gw_setores_estoque.
    ''' </summary>
    Public Function GetListagemSetorEstoque(idLoja As Integer) As DataTable
        Try
            ' Inicializando classe
            Inicializar()
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_setores_estoque WHERE excluido = 0 and idloja = '" & idLoja & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Cost of goods for a period: opening inventory plus purchases minus closing inventory, summed
    ''' over the given sectors. Example: opening 1000, valorCompras 500 and closing 300 give 1200.
    ''' </summary>
    Public Function GetDreEstoque(idLoja As Long, dataInicial As Date, dataFinal As Date, valorCompras As Decimal, setoresEstoque As List(Of EstoqueSetores), toleranciaEstoqueInicial As Integer, toleranciaEstoqueFinal As Integer) As Decimal
        Try
            ' The opening count is searched from toleranciaEstoqueInicial days before dataInicial
            ' up to dataFinal, taking the earliest count per sector. The text "-" & n is converted
            ' implicitly to a negative day count, so a tolerance of 3 starts the search three days
            ' earlier.
            Dim inventarioInicial As Decimal = GetInventarioTotal(idLoja, EstoqueInventario.Inicial, dataInicial.AddDays("-" & toleranciaEstoqueInicial), dataFinal, setoresEstoque)
            ' The closing count is searched from dataFinal up to toleranciaEstoqueFinal days after
            ' it, taking the latest count per sector.
            Dim inventarioFinal As Decimal = GetInventarioTotal(idLoja, EstoqueInventario.Final, dataFinal, dataFinal.AddDays(toleranciaEstoqueFinal), setoresEstoque)
            ' Retornando o valor do estoque
            Return inventarioInicial + valorCompras - inventarioFinal
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Método responsável por verificar se o estoque já foi ajustado
    ''' </summary>
    Public Function InventarioGerado(idLoja As Integer, dataBase As Date) As Boolean
        ' Inicializando classe
        Try
            ' Inventory lookup that blocks postings: a finalized count after dataBase means stock
            ' for that date has already been settled by a count.
            Inicializar()
            ' Cleared first, so a False result never leaves an older message behind.
            Ocorrencia = ""
            ' Only finalized, non-deleted inventories strictly after dataBase count, and limit 0,1
            ' returns at most one of them for the message.
            Dim dtInventario As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_estoque_inventario where excluido=0 and idloja='" & idLoja & "' and data_contagem>'" & utilitarios.FormataDataMysql(dataBase) & "' and finalizado=1 limit 0,1", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
            If dtInventario.Rows.Count > 0 Then
                ' The message is built from the first matching row only; the True result is what
                ' callers act on.
                Ocorrencia = "Já existe um inventário superior a data informada" & vbCrLf & "Data do inventário: " & dtInventario.Rows(0).Item("data_contagem") & vbCrLf & "Nº: " & dtInventario.Rows(0).Item("numero_inventario") & vbCrLf & "Operador: " & dtInventario.Rows(0).Item("nome_operador")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Método responsável por consultar se existem produtos posteriores de entrada(Inventário)!
    ''' </summary>
    Public Function ProdutoIventarioPosterior(ByVal idLoja As Long, ByVal codigoProduto As Long, ByVal dataBase As Date) As Boolean
        ' Inicializando classe
        Try
            ' Per-product variant used by RealizaOperacaoEstoque and BaixaEstoque to refuse a
            ' movement dated before a finalized count of that product.
            Inicializar()

            ' Unlike InventarioGerado this uses >=, so a count on the same day as the movement
            ' also blocks it.
            Dim dtProduto As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_estoque_inventario where finalizado=1 and excluido=0 and idloja='" & idLoja & "' and data_contagem>='" & utilitarios.FormataDataMysql(dataBase) & "' and codigo_produto='" & codigoProduto & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
            ' True tells the caller not to move this product.
            If dtProduto.Rows.Count > 0 Then Return True
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Método responsável por consultar o histórico de estoque para verificar se o produto já existe!
    ''' </summary>
    Public Function ProdutoExistenteEstoqueHistorico(idloja As Integer, numeroFechamento As Integer, codigoProduto As Integer) As Boolean
        ' Inicializando classe
        Try
            ' Duplicate guard keyed by store, operation number and product.
            Inicializar()
            Dim dtProduto As New DataTable

            ' Any non-deleted row with these keys returns True, whatever its operation type or
            ' sector. Rows BaixaEstoque marks excluido=1 no longer count, which is what lets
            ' VoltaHistoricoProduto insert them again.
            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_historico_estoque WHERE idloja='" & idloja & "' AND numero_operacao='" & numeroFechamento & "' AND codigo_produto='" & codigoProduto & "' AND excluido=0 ", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")


            ' One match is enough; callers return False on True, so the same product is never
            ' posted twice under one operation number.
            If dtProduto.Rows.Count > 0 Then Return True

            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Método responsável por obeter o valor do inventário inicial ou final!
    ''' </summary>
    ''' <param name="opcao">0 - Inicial/ 1 - Final</param>
    Public Function GetInventarioTotal(idloja As Long, opcao As EstoqueInventario, dataInicial As Date, dataFinal As Date, setoresEstoque As List(Of EstoqueSetores)) As Decimal

        ' Declaração das variáveis
        Dim valorEstoque As Decimal = 0
        ' Ascending order picks the earliest count in the window for the opening value; descending
        ' picks the latest for the closing value.
        Dim ordenacao As String = IIf(opcao = EstoqueInventario.Inicial, " order by data_contagem asc ", " order by data_contagem desc ")
        Dim dtInventario As DataTable
        Try

            ' Inicializando classe
            Inicializar()

            ' Each sector is resolved on its own. A sector with no finalized count in the window
            ' adds nothing, and an empty list returns 0.
            For i As Long = 0 To setoresEstoque.Count - 1
                ' First step finds only the inventory number; limit 1 with the chosen order gives
                ' one count per sector.
                dtInventario = utilitarios.RealizaConecaoMysqlDataTable("select numero_inventario from gw_estoque_inventario where excluido=0 and finalizado=1 and idloja='" & idloja & "' and descricao_estoque='" & setoresEstoque(i).estoque & "' and data_contagem>='" & utilitarios.FormataDataMysql(dataInicial) & "' and data_contagem<='" & utilitarios.FormataDataMysql(dataFinal) & "'" & ordenacao & " limit 1", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

                If dtInventario.Rows.Count > 0 Then
                    ' Second step sums valor_estoque_atual over every row of that count in this
                    ' sector. Example: two sectors summing 600 and 400 return 1000.
                    dtInventario = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_estoque_atual) as total from gw_estoque_inventario where excluido=0 and finalizado=1 and idloja='" & idloja & "' and descricao_estoque='" & setoresEstoque(i).estoque & "' and numero_inventario='" & dtInventario.Rows(0).Item("numero_inventario") & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                    If dtInventario.Rows.Count > 0 Then
                        ' A null sum is skipped rather than converted, so it adds nothing.
                        If Not IsDBNull(dtInventario.Rows(0).Item("total")) Then
                            valorEstoque += dtInventario.Rows(0).Item("total")
                        End If
                    End If
                End If
            Next

            ' The sum covers the sectors the caller passed, not every sector of the store.
            Return valorEstoque
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns, for one cash close, the latest history row of each product.
    ''' </summary>
    Public Function CarregaProdutosPorSetor(configEstoque As cls_estoque_config) As DataTable
        Try
            ' Inicializando a classe
            Inicializar()

            If Not configEstoque.IdLoja > 0 Then Throw New Exception("Necessário informar o id da Empresa!")
            ' The license must load and switch to the requested store before the query. The query
            ' filters by the store id read back from the license's first client, not by
            ' configEstoque.IdLoja.
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not licenca.AlteraDadosEmpresa(configEstoque.IdLoja) Then Throw New Exception("Não foi possível alterar os dados da Empresa!")

            If Not configEstoque.NumeroOperacao > 0 Then Throw New Exception("Necessário informar o numero da operação!")
            ' Only FECHAMENTO_CAIXA is handled; any other operation ends the function without a
            ' Return, so it yields Nothing.
            Select Case configEstoque.OperacaoEstoque
                Case OperacaoEstoqueEnum.FECHAMENTO_CAIXA
                    ' The subquery keeps max(id) per product, so each product appears once with
                    ' its most recent history row for this cash close. Neither query filters on
                    ' excluido.
                    Return utilitarios.RealizaConecaoMysqlDataTable("select * from evrafen.gw_historico_estoque where setor_operacao='FECHAMENTO DE CAIXA' and numero_operacao='" & configEstoque.NumeroOperacao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' And id in (select max(id) from evrafen.gw_historico_estoque where setor_operacao='FECHAMENTO DE CAIXA' and numero_operacao='" & configEstoque.NumeroOperacao & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' group by codigo_produto)", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Método responsável por realizar o lançamento e calculo das operações de estoque sobrecarga!
    ''' </summary>
    ''' <param name="idRegistro">Id referencia, onde foi selecionado o produto a ser ajustado o custo</param>
    ''' <param name="codigoProduto">Código do produto</param>
    ''' <param name="quantidadeVenda">Quantidade a ser adicionada ou baixada do estoque</param>
    ''' <param name="codigoOperador">Código do operador que está executando a ação</param>
    ''' <param name="dataEstoque">Data base da movimentação de estoque</param>
    ''' <param name="operacaoEstoque">Tipo da operação de estoque: Fechamento de caixa, Venda, Inventário</param>
    ''' <param name="numeroOperacao">Nº onde está sendo feita a operação</param>
    ''' <param name="operadorEstoque">Entrada / Saída</param>
    ''' <param name="setorEstoque">Será passado o estoque central, mas poderá ser informado sub-setores da empresa</param>
    ''' <param name="idLoja">Id da loja</param>
    ''' <param name="descricaoOperacao">Descricação do tipo de movimentação para controle, Entrada por compra, por inventário, fechamento de Caixa Id tal... </param>
    ''' <param name="codigoProdutoPrincipal">Código do produto pincipal, somente para controle</param>
    ''' <param name="qtdProdutoPrincipal">quantidade do produto principal somente para controle</param>
    ''' <param name="numeroPedido">Número do pedido somente para controle</param>
    ''' <param name="totalProdutoPrincipal">Total do produto princiapal somente para controle</param>
    ''' <param name="valorOperacao">Uso geral</param>
    Public Function RealizaOperacaoEstoque(ByVal idRegistro As Long,
                                           ByVal codigoProduto As Decimal,
                                           ByVal quantidadeVenda As Decimal,
                                           codigoOperador As Integer,
                                           nomeOperadorCompleto As String,
                                           dataEstoque As Date,
                                           operacaoEstoque As OperacaoEstoqueEnum,
                                           numeroOperacao As Long,
                                           operadorEstoque As OperadorEstoqueEnum,
                                           setorEstoque As String,
                                           idLoja As Integer,
                                           descricaoOperacao As String,
                                           ByVal codigoProdutoPrincipal As Decimal,
                                           ByVal qtdProdutoPrincipal As Decimal,
                                           ByVal numeroPedido As Long,
                                           ByVal totalProdutoPrincipal As Decimal,
                                           ByVal codigoAtendente As Integer,
                                           ByVal nomeAtendente As String,
                                           ByVal periodo As String,
                                           ByVal modulo As String,
                                           ByVal valorOperacao As Decimal) As Boolean
        ' Convenience overload: it copies the positional arguments into a cls_estoque_config and
        ' delegates to the overload below, where all checks and posting happen.
        Try

            ' Inicializando a classe
            Inicializar()
            Dim configuracao As New cls_estoque_config

            With configuracao
                .Id = idRegistro
                .CodigoAtendente = codigoAtendente
                .CodigoOperador = codigoOperador
                .CodigoProduto = codigoProduto
                .CodigoProdutoPrincipal = codigoProdutoPrincipal
                .DataEstoque = dataEstoque
                .DescricaoOperacao = descricaoOperacao
                .IdLoja = idLoja
                .Modulo = modulo
                .NomeAtendente = nomeAtendente
                .NomeOperadorCompleto = nomeOperadorCompleto
                .NumeroOperacao = numeroOperacao
                .NumeroPedido = numeroPedido
                .OperacaoEstoque = operacaoEstoque
                .OperadorEstoque = operadorEstoque
                .Periodo = periodo
                .QtdProdutoPrincipal = qtdProdutoPrincipal
                .QuantidadeVenda = quantidadeVenda
                .SetorEstoque = setorEstoque
                .TotalProdutoPrincipal = totalProdutoPrincipal
                .ValorOperacao = valorOperacao
            End With

            ' The Boolean result comes straight from the config overload, including its False for
            ' blocked or duplicate products.
            Return RealizaOperacaoEstoque(configuracao)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Posts one movement for a product and, through its recipe, for its ingredients down the
    ''' recipe tree. Returns False without posting when a later inventory or a history row with the
    ''' same operation number exists. Otherwise returns True, even when BaixaEstoque skipped some
    ''' items.
    ''' </summary>
    Public Function RealizaOperacaoEstoque(configEstoque As cls_estoque_config) As Boolean

        ' Holds recipe ingredients that have their own recipe, encoded as code@qty entries joined
        ' by |, waiting for the next expansion pass.
        Dim extorno As String = " "
        Dim baixaFichaTecnica As String = ""
        Dim retornoFiltro As String = ""
        Dim arrrayFichaTecnica() As String
        Dim arrayProduto() As String
        ' Counts expansion passes and caps the loop below.
        Dim anterior As Integer = 0
        Dim quantidadeVenda As Decimal = 0
        ' One config object is reused for every nested entry; each pass reassigns the fields it
        ' needs before use.
        Dim configEstoqueInsumos As New cls_estoque_config

        Try
            ' Inicializando a classe
            Inicializar()

            ' The license must load and switch to this store, because BaixaEstoque reads the cash
            ' number and company name from the license's first client.
            If Not configEstoque.IdLoja > 0 Then Throw New Exception("Necessário informar o id da Empresa!")
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not licenca.AlteraDadosEmpresa(configEstoque.IdLoja) Then Throw New Exception("Não foi possível alterar os dados da Empresa!")

            ' Validações
            If Not configEstoque.CodigoProduto > 0 Then Throw New Exception("Código do produto inválido!")
            ' Zero or negative quantities are rejected. Direction comes only from OperadorEstoque,
            ' never from the sign.
            If Not configEstoque.QuantidadeVenda > 0 Then Throw New Exception("Quantidade do produto inválida!")

            ' Copied but not read again in this method.
            quantidadeVenda = configEstoque.QuantidadeVenda

            cadastro.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            cadastro.Produtos.IdLoja = configEstoque.IdLoja
            ' Uses the shared cadastro field only to confirm the product exists in this store
            ' before anything is written.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Throw New Exception("Produto não encontrado no cadastro para realização da baixa: " & configEstoque.CodigoProduto & " id loja: " & configEstoque.IdLoja)
            ' Both guards run before TrataFichaTecnica, so a blocked product moves none of its
            ' ingredients either. BaixaEstoque repeats them for each ingredient.
            If ProdutoIventarioPosterior(configEstoque.IdLoja, configEstoque.CodigoProduto, configEstoque.DataEstoque) Then Return False
            If ProdutoExistenteEstoqueHistorico(configEstoque.IdLoja, configEstoque.NumeroOperacao, configEstoque.CodigoProduto) Then Return False

            ' Obtendo configurações do produto principal
            extorno = TrataFichaTecnica(configEstoque)

            While extorno <> ""
                If extorno <> "" Then

                    ' Iterando array de produtos da ficha auxiliar, buscando a ficha técnica dos produtos da ficha auxiliar
                    arrayProduto = Split(extorno, "|")
                    For ii As Integer = 0 To arrayProduto.Length - 1
                        ' Iterando array de produtos da ficha técnica principal, buscando a ficha escondida dos produtos
                        arrrayFichaTecnica = Split(arrayProduto(ii), "@")
                        With configEstoqueInsumos
                            .Id = configEstoque.Id
                            .CodigoOperador = configEstoque.CodigoOperador
                            ' The entry's code becomes the product to expand; the principal
                            ' product, order and sale fields stay those of the top-level movement.
                            .CodigoProduto = arrrayFichaTecnica(0)
                            .DataEstoque = configEstoque.DataEstoque
                            .DescricaoOperacao = configEstoque.DescricaoOperacao
                            .IdLoja = configEstoque.IdLoja
                            .NomeOperadorCompleto = configEstoque.NomeOperadorCompleto
                            .NumeroOperacao = configEstoque.NumeroOperacao
                            .OperacaoEstoque = configEstoque.OperacaoEstoque
                            ' The multiplier is the top-level QuantidadeVenda times the entry's
                            ' quantity. Entries returned from deeper levels carry only their own
                            ' recipe quantity, so a nested ingredient listed with 3 under a sale
                            ' of 2 is expanded with 6.
                            .QuantidadeVenda = configEstoque.QuantidadeVenda * CDec(arrrayFichaTecnica(1))
                            .SetorEstoque = configEstoque.SetorEstoque
                            .OperadorEstoque = configEstoque.OperadorEstoque
                            .Periodo = configEstoque.Periodo
                            .QtdProdutoPrincipal = configEstoque.QtdProdutoPrincipal
                            .TotalProdutoPrincipal = configEstoque.TotalProdutoPrincipal
                            .CodigoProdutoPrincipal = configEstoque.CodigoProdutoPrincipal
                            .Modulo = configEstoque.Modulo
                            .NomeAtendente = configEstoque.NomeAtendente
                            .CodigoAtendente = configEstoque.CodigoAtendente
                            .NumeroPedido = configEstoque.NumeroPedido
                        End With

                        ' Obtendo a ficha taécnica do produto finalizado com a ficha escondida que foi adicionada ao array 
                        baixaFichaTecnica = TrataFichaTecnica(configEstoqueInsumos)
                        ' Nested ingredients found at this level are gathered in retornoFiltro.
                        ' That list becomes the next pass's input, and an empty list ends the
                        ' loop.
                        If baixaFichaTecnica <> "" Then
                            If retornoFiltro = "" Then
                                retornoFiltro = baixaFichaTecnica
                            Else
                                retornoFiltro = retornoFiltro & "|" & baixaFichaTecnica
                            End If
                        End If
                    Next

                    ' Swapping the lists and clearing retornoFiltro keeps entries from one level
                    ' out of the next.
                    extorno = retornoFiltro
                    retornoFiltro = ""
                End If
                ' Adiciondo um anterior, pois caso o sistema realize mais de 500 loops, ele inicia 
                ' a baixa do estoque desde a última ficha técnica.
                anterior += 1
                ' After more than 500 passes the list is cleared and the loop stops, so a recipe
                ' that contains itself cannot loop forever. Stock posted in earlier passes stays
                ' posted.
                If anterior > 500 Then
                    extorno = ""
                End If
            End While

            ' True means the expansion finished, not that every item was posted: BaixaEstoque
            ' returns False silently for an empty sector, a later inventory or a duplicate, and
            ' nothing here checks it.
            Return True

            ' Controlando erro al realizar a operação de estoque
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, unlike the other methods here,
            ' which wrap only the message.
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Writes one history row for one product. It computes the new balance from the latest row on
    ''' or before the movement date and inserts the row. Unless it is replaying, it first
    ''' soft-deletes the later-dated rows into dtHistoricoProduto so VoltaHistoricoProduto can
    ''' rebuild them on top of the new balance.
    ''' </summary>
    Private Function BaixaEstoque(ByVal configEstoque As cls_estoque_config, Optional ByVal voltandoHistorico As Boolean = False) As Boolean
        ' The local cadastro below hides the class field, so the product loaded here does not
        ' replace the one RealizaOperacaoEstoque or CalculaCustoProduto holds.
        Try
            ' Inicializando a classe
            Inicializar()

            ' Criando instância da minha classe de cadastro que neste caso será utilizada para alterar o custo do produto  e valor de venda automaticamente
            Dim cadastro As New GwCadastro.Operacoes

            ' Declaração de vaiáveis auxiliares para cálculo
            Dim estoqueAtualUnVenda As Decimal = 0
            Dim estoqueAtualUnCompra As Decimal = 0

            Dim dtIdEstoque As New DataTable                ' Dt utilizado para obter o Id do estoque
            Dim idEstoque As Integer = 0                    ' Id/Código do estoque que será baixado/adicionado

            ' estoqueMoeda is the value of the new balance; qtdatualEstoqueMoeda is the moved
            ' quantity converted to purchase units.
            Dim estoqueMoeda As Decimal = 0
            Dim qtdatualEstoqueMoeda As Decimal = 0
            Dim valorOperacao As Decimal = 0

            ' Distance from the minimum stock in sale units: negative means below the minimum, and
            ' it is 0 when no minimum is set.
            Dim estoqueAbaixoMinimo As Decimal = 0

            ' Obtendo custo da unidade de compra e venda
            If (configEstoque.OperacaoEstoque = OperacaoEstoqueEnum.FECHAMENTO_CAIXA Or configEstoque.OperacaoEstoque = OperacaoEstoqueEnum.VENDA) Then
                If Not voltandoHistorico Then
                    InsumosPorFornecedor(configEstoque)
                    CustoCMV(configEstoque, False)
                End If
            End If
            ' Se o setor de estoque não for informado, não realiza a baixa
            If configEstoque.SetorEstoque = "" Then
                ' An empty sector stops here with False and nothing written, before any later row
                ' is soft-deleted.
                Return False
            End If

            ' Defaults the description to the enum member's name.
            If configEstoque.DescricaoOperacao = "" Then : configEstoque.DescricaoOperacao = configEstoque.OperacaoEstoque.ToString : End If

            ' Checked again per product, because the guards in RealizaOperacaoEstoque cover only
            ' the top product.
            If ProdutoIventarioPosterior(configEstoque.IdLoja, configEstoque.CodigoProduto, configEstoque.DataEstoque) Then Return False
            If ProdutoExistenteEstoqueHistorico(configEstoque.IdLoja, configEstoque.NumeroOperacao, configEstoque.CodigoProduto) Then Return False

            ' Carragando informação do estoque
            cadastro.Produtos.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            ' The product's Fator, purchase price and minimum stock drive every calculation below.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Throw New Exception("Produto não econtrado no cadastro!")

            ' Example: QuantidadeVenda 6 with Fator 12 gives 0.5 purchase units. Fator must be
            ' nonzero, since Decimal division by zero throws.
            qtdatualEstoqueMoeda = utilitarios.FormataMoedaBrasil(configEstoque.QuantidadeVenda / cadastro.Produtos.DadosGerais.Fator, True, 4)


            ' Validações
            If Not voltandoHistorico Then
                ' Later rows are read by product and sector only, so rows of every operation type
                ' are included. They are ordered by data, then id, so the replay runs in posting
                ' order.
                dtHistoricoProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where excluido=0 and idloja='" & configEstoque.IdLoja & "' and codigo_produto='" & configEstoque.CodigoProduto & "' and setor_estoque='" & configEstoque.SetorEstoque & "' and data>'" & utilitarios.FormataDataMysql(configEstoque.DataEstoque) & "' order by data asc,id asc", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

                If dtHistoricoProduto.Rows.Count > 0 Then
                    For i As Long = 0 To dtHistoricoProduto.Rows.Count - 1
                        ' Each later row is soft-deleted before the new one is posted. The balance
                        ' read next then ends at the new movement's date, and the duplicate guard
                        ' no longer sees these rows.
                        utilitarios.RealizaConecaoMysqlDataTable("update gw_historico_estoque set excluido=1 where id='" & dtHistoricoProduto.Rows(i).Item("id") & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")
                    Next
                End If
            End If



            ' Obtendo o estoque atual, realizando os calculos conforme operação
            ObterQuantidadeEstoque(configEstoque)

            ' Controlando operador da quantidade de estoque
            Select Case configEstoque.OperadorEstoque
                ' Example with a balance of 24 sale units (2 purchase units) and Fator 12: SAIDA
                ' of 6 gives 18 and 1.5, ENTRADA of 6 gives 30 and 2.5, and ACERTO of 6 sets 6 and
                ' 0.5 whatever the previous balance. Any other operator leaves both at 0.
                Case OperadorEstoqueEnum.ENTRADA
                    estoqueAtualUnVenda = utilitarios.FormataMoedaBrasil(_qtdEstoqueUnidadeVendaAtual + configEstoque.QuantidadeVenda, True, 4)
                    estoqueAtualUnCompra = utilitarios.FormataMoedaBrasil(_qtdEstoqueUnidadeCompraAtual + (configEstoque.QuantidadeVenda / cadastro.Produtos.DadosGerais.Fator), True, 4)

                Case OperadorEstoqueEnum.SAIDA
                    estoqueAtualUnVenda = utilitarios.FormataMoedaBrasil(_qtdEstoqueUnidadeVendaAtual - configEstoque.QuantidadeVenda, True, 4)
                    estoqueAtualUnCompra = utilitarios.FormataMoedaBrasil(_qtdEstoqueUnidadeCompraAtual - configEstoque.QuantidadeVenda / cadastro.Produtos.DadosGerais.Fator, True, 4)
                Case OperadorEstoqueEnum.ACERTO
                    estoqueAtualUnVenda = configEstoque.QuantidadeVenda
                    estoqueAtualUnCompra = utilitarios.FormataMoedaBrasil(configEstoque.QuantidadeVenda / cadastro.Produtos.DadosGerais.Fator, True, 4)
            End Select

            ' Obtendo valor de estoque
            valorOperacao = utilitarios.FormataMoedaBrasil(configEstoque.QuantidadeVenda * cadastro.Produtos.DadosGerais.PrecoCompraUnitario, True, 2)

            ' The moved quantity and the new balance are both valued at the current
            ' PrecoCompraUnitario and rounded to 2 places. Example: a balance of 18 at 2.50 gives
            ' 45.00.
            estoqueMoeda = utilitarios.FormataMoedaBrasil(estoqueAtualUnVenda * cadastro.Produtos.DadosGerais.PrecoCompraUnitario, True, 2)

            If cadastro.Produtos.DadosGerais.EstoqueMinimoUndVenda > 0 Then
                ' Example: a balance of 18 against a minimum of 20 stores -2.
                estoqueAbaixoMinimo = estoqueAtualUnVenda - cadastro.Produtos.DadosGerais.EstoqueMinimoUndVenda
            Else
                estoqueAbaixoMinimo = 0
            End If

            ' Written back so the config carries the computed value after the call.
            configEstoque.ValorOperacao = valorOperacao

            ' Realizando o lançamento do estoque
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,setor_operacao,numero_operacao,codigo_produto,setor_estoque,data) values ('" & configEstoque.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & configEstoque.CodigoOperador & "','" & ObterTextoEnumOperacaoEstoque(configEstoque) & "','" & configEstoque.NumeroOperacao & "','" & configEstoque.CodigoProduto & "','" & configEstoque.SetorEstoque & "','" & utilitarios.FormataDataMysql(configEstoque.DataEstoque) & "')", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            ' Obtendo o Id da última inserção
            dtIdEstoque = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_historico_estoque where idloja='" & configEstoque.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and codigo_operador='" & configEstoque.CodigoOperador & "' and setor_operacao='" & ObterTextoEnumOperacaoEstoque(configEstoque) & "' and numero_operacao='" & configEstoque.NumeroOperacao & "' and codigo_produto='" & configEstoque.CodigoProduto & "' and setor_estoque='" & configEstoque.SetorEstoque & "' and data='" & utilitarios.FormataDataMysql(configEstoque.DataEstoque) & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            ' The row is first inserted with its key columns only, then found again by those same
            ' values, newest id first; the details go in through the update below. For VENDA,
            ' ObterTextoEnumOperacaoEstoque returns Nothing, which concatenates as an empty
            ' setor_operacao.
            If Not dtIdEstoque.Rows.Count > 0 Then Throw New Exception("Não foi possível obter o id de lançamento na baixa do estoque!")
            ' Every later column of this posting is written by this id, so an id that cannot be
            ' found aborts before the update.
            idEstoque = dtIdEstoque.Rows(0).Item("id")

            ' The anterior columns take the balance loaded by ObterQuantidadeEstoque, the atual
            ' columns the computed balance, and the two qtdinformada columns the moved quantity in
            ' sale and purchase units. fator_venda is stored as 1 and fator_compra as the
            ' product's Fator, matching the division used above. Text values go through
            ' MySqlParameter, with Nothing replaced by an empty string.
            utilitarios.ExecutaConsulta("update gw_historico_estoque set nome_operador=@nome_operador,datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao=@descricao,grupo=@grupo,subgrupo=@subgrupo,preco_compra='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoCompra) & "',preco_venda='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoVenda) & "',und_venda=@und_venda,und_compra=@und_compra,fator_venda=1,fator_compra='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.Fator) & "',estoque_fator_venda_anterior='" & utilitarios.FormataMoedaMysql(Me.QtdEstoqueUnidadeVendaAtual, 4) & "',estoque_fator_compra_anterior='" & utilitarios.FormataMoedaMysql(Me.QtdEstoqueUnidadeCompraAtual, 4) & "',qtdinformada_fator_venda='" & utilitarios.FormataMoedaMysql(configEstoque.QuantidadeVenda, 4) & "',qtdinformada_fator_compra='" & utilitarios.FormataMoedaMysql(qtdatualEstoqueMoeda, 4) & "',estoque_fator_venda_atual='" & utilitarios.FormataMoedaMysql(estoqueAtualUnVenda, 4) & "',estoque_fator_compra_atual='" & utilitarios.FormataMoedaMysql(estoqueAtualUnCompra, 4) & "',setor_estoque=@setor_estoque,operador='" & configEstoque.OperadorEstoque.ToString & "',plano1_despesa=@plano1_despesa,plano2_despesa=@plano2_despesa,plano3_despesa=@plano3_despesa,plano4_despesa=@plano4_despesa,plano1_receita=@plano1_receita,plano2_receita=@plano2_receita,plano3_receita=@plano3_receita,plano4_receita=@plano4_receita,valor_unitario_compra='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoCompraUnitario, 4) & "',valor_unitario_venda='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.PrecoCompraUnitario, 4) & "',valor_estoque='" & utilitarios.FormataMoedaMysql(estoqueMoeda) & "',sub_setor_estoque='',descricao_operacao=@descricao_operacao,valor_operacao='" & utilitarios.FormataMoedaMysql(valorOperacao) & "',valor_unitario_venda_media=0,valor_unitario_compra_media=0,fantasia_empresa=@fantasia_empresa,estoque_minimo_venda='" & utilitarios.FormataMoedaMysql(cadastro.Produtos.DadosGerais.EstoqueMinimoUndVenda, 4) & "',estoque_diferenca_venda='" & utilitarios.FormataMoedaMysql(estoqueAbaixoMinimo) & "',produto_estoque=" & cadastro.Produtos.DadosGerais.ProdutoDeEstoque & " where id='" & idEstoque & "'",
                {New MySqlParameter("@nome_operador", If(configEstoque.NomeOperadorCompleto, "")), New MySqlParameter("@descricao", If(cadastro.Produtos.DadosGerais.DescricaoProduto, "")), New MySqlParameter("@grupo", If(cadastro.Produtos.DadosGerais.Grupo, "")), New MySqlParameter("@subgrupo", If(cadastro.Produtos.DadosGerais.SubGrupo, "")), New MySqlParameter("@und_venda", If(cadastro.Produtos.DadosGerais.UnidadeVenda, "")), New MySqlParameter("@und_compra", If(cadastro.Produtos.DadosGerais.UnidadeCompra, "")), New MySqlParameter("@setor_estoque", If(configEstoque.SetorEstoque, "")), New MySqlParameter("@plano1_despesa", If(cadastro.Produtos.DadosGerais.PlanoContaCompra1, "")), New MySqlParameter("@plano2_despesa", If(cadastro.Produtos.DadosGerais.PlanoContaCompra2, "")), New MySqlParameter("@plano3_despesa", If(cadastro.Produtos.DadosGerais.PlanoContaCompra3, "")), New MySqlParameter("@plano4_despesa", If(cadastro.Produtos.DadosGerais.PlanoContaCompra4, "")), New MySqlParameter("@plano1_receita", If(cadastro.Produtos.DadosGerais.PlanoContaVenda1, "")), New MySqlParameter("@plano2_receita", If(cadastro.Produtos.DadosGerais.PlanoContaVenda2, "")), New MySqlParameter("@plano3_receita", If(cadastro.Produtos.DadosGerais.PlanoContaVenda3, "")), New MySqlParameter("@plano4_receita", If(cadastro.Produtos.DadosGerais.PlanoContaVenda4, "")), New MySqlParameter("@descricao_operacao", If(configEstoque.DescricaoOperacao, "")), New MySqlParameter("@fantasia_empresa", If(licenca.Cliente(0).DadosFiscais.Fantasia, ""))}, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets custo and lucro_prejuizo on one sale line. The cost is the sum of ingredient movements
    ''' recorded for that order, principal product and principal quantity; the profit is the line
    ''' total minus that cost. Example: ingredients summing 12.50 on a line totalling 30 give custo
    ''' 12.50 and lucro_prejuizo 17.50.
    ''' </summary>
    Public Sub CustoCMV(ByVal configEstoque As cls_estoque_config, ByVal isAcumulado As Boolean)
        Try
            Dim dt As DataTable
            Dim custoTotalProduto As Decimal = 0
            Dim custoRateadoItem As Decimal = 0
            Dim custoFinalitem As Decimal = 0
            ' isAcumulado decides the table only when no ingredient total is found; otherwise the
            ' table is chosen by where the line id turns up.
            Dim tabela As String = IIf(isAcumulado, "gw_vendas_acumulado", "gw_vendas")

            Inicializar()

            ' Both an order number and a sale line id are required; without them nothing is
            ' updated.
            If Not configEstoque.NumeroPedido > 0 Then Exit Sub
            If Not configEstoque.Id > 0 Then Exit Sub

            ' Obtendo o custo total do produto
            dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total) as total from gw_produto_mov_insumos where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & configEstoque.NumeroPedido & "' and codigo_produto_principal='" & configEstoque.CodigoProdutoPrincipal & "' and qtd_principal='" & utilitarios.FormataMoedaMysql(configEstoque.QtdProdutoPrincipal) & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            ' The ingredient sum above filters by the store id from the license's first client,
            ' not by configEstoque.IdLoja. It matches qtd_principal against text formatted by
            ' FormataMoedaMysql.
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item("total")) Then

                    custoTotalProduto = dt.Rows(0).Item("total")
                    ' O calculo da gw_vendas e gw_vendas acumulado é diferente

                    dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and numero_pedido='" & configEstoque.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & configEstoque.CodigoProdutoPrincipal & "' and id='" & configEstoque.Id & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

                    ' The line id is looked up in gw_vendas first; if it is not there,
                    ' gw_vendas_acumulado is used.
                    If dt.Rows.Count > 0 Then
                        tabela = "gw_vendas"
                    Else
                        tabela = "gw_vendas_acumulado"
                    End If

                    dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(total) as total from " & tabela & " where excluido=0 and numero_pedido='" & configEstoque.NumeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & configEstoque.CodigoProdutoPrincipal & "' and id='" & configEstoque.Id & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

                    If dt.Rows.Count > 0 Then
                        If Not IsDBNull(dt.Rows(0).Item("total")) Then
                            ' The line total can be null when no non-deleted line matches, and
                            ' then the item value stays 0.
                            custoRateadoItem = dt.Rows(0).Item("total")
                        End If
                    End If
                End If
            End If
            ' With no ingredient total, both values stay 0, so the update writes custo 0 and
            ' lucro_prejuizo 0 to the table isAcumulado selected.
            custoFinalitem = custoRateadoItem - custoTotalProduto
            utilitarios.RealizaConecaoMysqlDataTable("update " & tabela & " set custo='" & utilitarios.FormataMoedaMysql(custoTotalProduto, 4) & "',lucro_prejuizo='" & utilitarios.FormataMoedaMysql(custoFinalitem, 4) & "' where id='" & configEstoque.Id & "'", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Records one ingredient movement in gw_produto_mov_insumos with its cost, its principal
    ''' product and the supplier of its last purchase. Returns False without writing when either the
    ''' ingredient or the principal product is missing from the catalog.
    ''' </summary>
    Private Function InsumosPorFornecedor(ByVal configEstoque As cls_estoque_config) As Boolean

        Try
            ' Inicializando classe
            Inicializar()

            ' Declaração de variáveis
            Dim dt As New DataTable
            ' Two separate lookups, so the ingredient and the principal product are held at the
            ' same time for the update below.
            Dim cadastroProduto As New GwCadastro.Operacoes
            Dim cadastroProdutoPrincipal As New GwCadastro.Operacoes

            cadastroProduto.Produtos.IdLoja = configEstoque.IdLoja
            cadastroProduto.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            If Not cadastroProduto.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Return False

            cadastroProdutoPrincipal.Produtos.IdLoja = configEstoque.IdLoja
            cadastroProdutoPrincipal.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProdutoPrincipal
            If Not cadastroProdutoPrincipal.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Return False

            ' A new GwCompras per call replaces the field, so no data from a previous ingredient's
            ' last purchase carries over.
            compras = New GwCompras.GwCompras
            compras.IdLoja = configEstoque.IdLoja
            compras.Produto.CodigoProduto = configEstoque.CodigoProduto
            ' Fills the date, invoice control number and supplier that the update copies into the
            ' ingredient row.
            compras.ObtemDadosUltimaCompraProduto()

            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_produto_mov_insumos (idloja,numero_fechamento,codigo_produto,numero_pedido) values ('" & configEstoque.IdLoja & "','" & configEstoque.NumeroOperacao & "','" & configEstoque.CodigoProduto & "','" & configEstoque.NumeroPedido & "')", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            ' Same insert-then-find pattern as BaixaEstoque: the row is found again by store,
            ' operation number, product and order number, newest id first.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_mov_insumos where idloja='" & configEstoque.IdLoja & "' and numero_fechamento='" & configEstoque.NumeroOperacao & "' and codigo_produto='" & configEstoque.CodigoProduto & "' and numero_pedido='" & configEstoque.NumeroPedido & "' order by id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            If Not dt.Rows.Count > 0 Then Throw New Exception("Não foi possível selecionar o registro do insumos do fornecedor!")

            ' total is PrecoCompraUnitario times the moved quantity, stored with 4 places; for
            ' example 0.2 at 40 gives 8. These totals are what CustoCMV sums into the sale line's
            ' cost.
            utilitarios.ExecutaConsulta("update gw_produto_mov_insumos set fantasia_empresa=@fantasia_empresa,razao_empresa=@razao_empresa,codigo_operador='" & configEstoque.CodigoOperador & "',nome_operador=@nome_operador,codigo_atendente='" & configEstoque.CodigoAtendente & "',nome_atendente=@nome_atendente,datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(configEstoque.DataEstoque) & "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',numero_fechamento='" & configEstoque.NumeroOperacao & "',nome_produto=@nome_produto,qtd='" & utilitarios.FormataMoedaMysql(configEstoque.QuantidadeVenda, 4) & "',und=@und,grupo=@grupo,subgrupo=@subgrupo,periodo=@periodo,modulo=@modulo,plano1=@plano1,plano2=@plano2,plano3=@plano3,plano4=@plano4,valor_compra='" & utilitarios.FormataMoedaMysql(cadastroProduto.Produtos.DadosGerais.PrecoCompraUnitario, 4) & "',total='" & utilitarios.FormataMoedaMysql(cadastroProduto.Produtos.DadosGerais.PrecoCompraUnitario * configEstoque.QuantidadeVenda, 4) & "',fantasia_fornecedor=@fantasia_fornecedor,razao_fornecedor=@razao_fornecedor,cnpj_fornecedor=@cnpj_fornecedor,data_ultima_compra='" & utilitarios.FormataDataMysql(compras.Produto.DataUltimaCompra) & "',numero_controle_compra='" & compras.NotaFiscal.NumeroControle & "',codigo_fornecedor='" & compras.Fornecedor.CodigoFornecedor & "',codigo_produto_principal='" & configEstoque.CodigoProdutoPrincipal & "',nome_produto_principal=@nome_produto_principal,qtd_principal='" & utilitarios.FormataMoedaMysql(configEstoque.QtdProdutoPrincipal, 4) & "',und_principal=@und_principal,total_principal='" & utilitarios.FormataMoedaMysql(configEstoque.TotalProdutoPrincipal) & "',plano1_despesa=@plano1_despesa,plano2_despesa=@plano2_despesa,plano3_despesa=@plano3_despesa,plano4_despesa=@plano4_despesa where id='" & dt.Rows(0).Item("id") & "'",
                {New MySqlParameter("@fantasia_empresa", If(licenca.Cliente(0).DadosFiscais.Fantasia, "")), New MySqlParameter("@razao_empresa", If(licenca.Cliente(0).DadosFiscais.RazaoSocial, "")), New MySqlParameter("@nome_operador", If(configEstoque.NomeOperadorCompleto, "")), New MySqlParameter("@nome_atendente", If(configEstoque.NomeAtendente, "")), New MySqlParameter("@nome_produto", If(cadastroProduto.Produtos.DadosGerais.DescricaoProduto, "")), New MySqlParameter("@und", If(cadastroProduto.Produtos.DadosGerais.UnidadeVenda, "")), New MySqlParameter("@grupo", If(cadastroProduto.Produtos.DadosGerais.Grupo, "")), New MySqlParameter("@subgrupo", If(cadastroProduto.Produtos.DadosGerais.SubGrupo, "")), New MySqlParameter("@periodo", If(configEstoque.Periodo, "")), New MySqlParameter("@modulo", If(configEstoque.Modulo, "")), New MySqlParameter("@plano1", If(cadastroProduto.Produtos.DadosGerais.PlanoContaVenda1, "")), New MySqlParameter("@plano2", If(cadastroProduto.Produtos.DadosGerais.PlanoContaVenda2, "")), New MySqlParameter("@plano3", If(cadastroProduto.Produtos.DadosGerais.PlanoContaVenda3, "")), New MySqlParameter("@plano4", If(cadastroProduto.Produtos.DadosGerais.PlanoContaVenda4, "")), New MySqlParameter("@fantasia_fornecedor", If(compras.Fornecedor.Fantasia, "")), New MySqlParameter("@razao_fornecedor", If(compras.Fornecedor.RazaoSocial, "")), New MySqlParameter("@cnpj_fornecedor", If(compras.Fornecedor.Cnpj, "")), New MySqlParameter("@nome_produto_principal", If(cadastroProdutoPrincipal.Produtos.DadosGerais.DescricaoProduto, "")), New MySqlParameter("@und_principal", If(cadastroProdutoPrincipal.Produtos.DadosGerais.UnidadeVenda, "")), New MySqlParameter("@plano1_despesa", If(cadastroProduto.Produtos.DadosGerais.PlanoContaCompra1, "")), New MySqlParameter("@plano2_despesa", If(cadastroProduto.Produtos.DadosGerais.PlanoContaCompra2, "")), New MySqlParameter("@plano3_despesa", If(cadastroProduto.Produtos.DadosGerais.PlanoContaCompra3, "")), New MySqlParameter("@plano4_despesa", If(cadastroProduto.Produtos.DadosGerais.PlanoContaCompra4, ""))}, "", "evrafen")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the operador text stored in history back to the enum for VoltaHistoricoProduto.
    ''' </summary>
    Public Function ObterEnumOperadorEstoque(ByVal configEstoque As String) As OperadorEstoqueEnum

        Try
            Inicializar()
            ' Only ENTRADA and SAIDA are mapped. Any other text, including the ACERTO that
            ' BaixaEstoque can write, ends the function without a Return and yields the enum's
            ' default value.
            Select Case configEstoque
                Case "ENTRADA"
                    Return OperadorEstoqueEnum.ENTRADA
                Case "SAIDA"
                    Return OperadorEstoqueEnum.SAIDA
            End Select
            ' MÉTODO RESPONSÁVEL POR OBTER OS DADOS DO ENUM PASSANDO COMO VALOR STRING
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function ObterEnumOperacaoEstoque(ByVal configEstoque As String) As OperacaoEstoqueEnum

        Try
            ' Reverses ObterTextoEnumOperacaoEstoque for the texts stored in setor_operacao, and
            ' also accepts VENDA, which that function never writes. Unknown text yields the enum's
            ' default value.
            Select Case configEstoque
                Case "FECHAMENTO DE CAIXA"
                    Return OperacaoEstoqueEnum.FECHAMENTO_CAIXA
                Case "INVENTARIO"
                    Return OperacaoEstoqueEnum.INVENTARIO
                Case "VENDA"
                    Return OperacaoEstoqueEnum.VENDA


            End Select
            ' MÉTODO RESPONSÁVEL POR OBTER OS DADOS DO ENUM PASSANDO COMO VALOR STRING
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ' Variáveis utilizadas para retornor a quantidade de estoque atual
    Private _qtdEstoqueUnidadeVendaAtual As Decimal
    ''' <summary>
    ''' Backing fields for the four quantity properties. ObterQuantidadeEstoque zeroes and refills
    ''' them, and BaixaEstoque reads the Atual pair to compute the new balance.
    ''' </summary>
    Private _qtdEstoqueUnidadeCompraAtual As Decimal
    Private _qtdEstoqueUnidadeCompraAnterior As Decimal
    Private _qtdEstoqueUnidadeVendaAnterior As Decimal

    Public Function ObterTextoEnumOperacaoEstoque(ByVal configEstoque As cls_estoque_config) As String
        Try
            ' Only FECHAMENTO_CAIXA and INVENTARIO have a text; any other operation returns
            ' Nothing. These texts must match ObterEnumOperacaoEstoque and the literal used in
            ' CarregaProdutosPorSetor.
            Select Case configEstoque.OperacaoEstoque
                Case OperacaoEstoqueEnum.FECHAMENTO_CAIXA
                    Return "FECHAMENTO DE CAIXA"
                Case OperacaoEstoqueEnum.INVENTARIO
                    Return "INVENTARIO"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the balance of a product in one sector as of DataEstoque into the quantity fields. A
    ''' product with no earlier history gets all four set to 0.
    ''' </summary>
    Public Function ObterQuantidadeEstoque(ByVal configEstoque As cls_estoque_config) As Boolean
        Try
            ' Inicializando classe
            Inicializar()

            Dim cadastro As New GwCadastro.Operacoes
            Dim dtEstoque As New DataTable

            ' Necessário informar a empresa
            If configEstoque.IdLoja <= 0 Then Throw New Exception("Id da empresa não foi informado!")
            ' The product code must be positive; the store check just above uses <= 0 for the same
            ' rule.
            If Not configEstoque.CodigoProduto > 0 Then Throw New Exception("Código do produto inválido!")
            ' An empty sector defaults to ESTOQUE CENTRAL on the config itself. BaixaEstoque never
            ' arrives here with an empty sector, because it returns earlier.
            If configEstoque.SetorEstoque = "" Then : configEstoque.SetorEstoque = "ESTOQUE CENTRAL" : End If

            ' Reset before the lookup so a failed or empty lookup never leaves the previous
            ' product's balance in place.
            _qtdEstoqueUnidadeVendaAtual = 0
            _qtdEstoqueUnidadeCompraAtual = 0
            _qtdEstoqueUnidadeCompraAnterior = 0
            _qtdEstoqueUnidadeVendaAnterior = 0

            ' Validando se o produto possui cadastro
            cadastro.Produtos.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Throw New Exception("Produto não econtrado no cadastro!")

            'Obtendo quantidade e estoque anterior
            dtEstoque = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where excluido=0 and idloja='" & configEstoque.IdLoja & "' and setor_estoque='" & configEstoque.SetorEstoque & "' and codigo_produto='" & configEstoque.CodigoProduto & "' and data<='" & utilitarios.FormataDataMysql(configEstoque.DataEstoque) & "' order by data desc,id desc limit 0,1", CytaRio.TipoConexaoBancoDados.MariaDB, , "evrafen")

            ' The query above takes the latest non-deleted row on or before the date, ordering by
            ' data desc and id desc. A row posted earlier on the same day counts; rows
            ' soft-deleted by BaixaEstoque do not.
            If dtEstoque.Rows.Count > 0 Then
                _qtdEstoqueUnidadeVendaAtual = utilitarios.FormataMoedaBrasil(dtEstoque.Rows(0).Item("estoque_fator_venda_atual"), True, 4)
                _qtdEstoqueUnidadeCompraAtual = utilitarios.FormataMoedaBrasil(dtEstoque.Rows(0).Item("estoque_fator_compra_atual"), True, 4)

                ' The anterior pair is only exposed through the properties; BaixaEstoque stores
                ' the atual pair as the new row's anterior values.
                _qtdEstoqueUnidadeCompraAnterior = utilitarios.FormataMoedaBrasil(dtEstoque.Rows(0).Item("estoque_fator_compra_anterior"), True, 4)
                _qtdEstoqueUnidadeVendaAnterior = utilitarios.FormataMoedaBrasil(dtEstoque.Rows(0).Item("estoque_fator_venda_anterior"), True, 4)
            End If

            ' Returns True whenever no exception is thrown, including when no history row exists.
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Moves stock for one product through one level of its recipe. Plain ingredients are posted at
    ''' once through BaixaEstoque. Ingredients that have their own recipe are returned as code@qty
    ''' entries joined by | for RealizaOperacaoEstoque to expand. A product with no recipe rows is
    ''' posted itself.
    ''' </summary>
    Private Function TrataFichaTecnica(ByVal configEstoque As cls_estoque_config) As String
        Try
            ' Inicializando classe
            Inicializar()

            ' Declaração das variáveis
            Dim extorno As String = ""
            Dim dtFichaTecnica As New DataTable
            ' Local instance: reloading it per ingredient does not touch the shared cadastro
            ' field.
            Dim cadastro As New GwCadastro.Operacoes
            Dim configEstoqueInsumos As New cls_estoque_config
            Dim achouFichaTecnica As Boolean = False

            ' Criando instãncia do meu cadastro para conferir os custos, preço, estoque de cada item que será adicionado a lista de materiais
            cadastro.Produtos.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            ' The recipe loader reads its store and product from these fields as well as from its
            ' arguments.
            cadastro.Produtos.FichaTecnica.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.FichaTecnica.CodigoProduto = configEstoque.CodigoProduto
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then Throw New Exception("Produto não cadastrado!")

            ' Obtendo os insumos do produto principal
            If configEstoque.OperacaoEstoque = OperacaoEstoqueEnum.FECHAMENTO_CAIXA Then
                ' Cash closes load the recipe for the sale's Modulo; other operations pass an
                ' empty module.
                dtFichaTecnica = cadastro.Produtos.FichaTecnica.CarregaDadosFichaTecnica(configEstoque.Modulo, configEstoque.CodigoProduto, configEstoque.IdLoja)
            Else
                dtFichaTecnica = cadastro.Produtos.FichaTecnica.CarregaDadosFichaTecnica("", configEstoque.CodigoProduto, configEstoque.IdLoja)
            End If

            If dtFichaTecnica.Rows.Count > 0 Then
                ' A cash close of a product with ProdutoDeProducao set ignores its recipe, so the
                ' else branch below posts the product itself instead of its ingredients.
                If cadastro.Produtos.DadosGerais.ProdutoDeProducao And configEstoque.OperacaoEstoque = OperacaoEstoqueEnum.FECHAMENTO_CAIXA Then
                    dtFichaTecnica.Rows.Clear()
                End If
            End If
            ' Se existir ficha, controlar a quantidade a ser vendida do produto principal!
            If dtFichaTecnica.Rows.Count > 0 Then

                For i As Integer = 0 To dtFichaTecnica.Rows.Count - 1
                    ' Buscando os dados do produto!
                    cadastro.Produtos.DadosGerais.CodigoProduto = dtFichaTecnica.Rows(i).Item("codigo_insumo")
                    ' An ingredient missing from the catalog is skipped without posting and
                    ' without an error.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then
                        ' Controla a qtd do produto principal para controle de estoque
                        If cadastro.Produtos.DadosGerais.ContemFichaTecnica Then
                            If extorno = "" Then
                                ' CDec and concatenation turn the recipe quantity into text in the
                                ' current culture; RealizaOperacaoEstoque parses it back with CDec
                                ' under the same culture.
                                extorno = dtFichaTecnica.Rows(i).Item("codigo_insumo") & "@" & CDec(dtFichaTecnica.Rows(i).Item("qtd"))
                            Else
                                extorno += "|" & dtFichaTecnica.Rows(i).Item("codigo_insumo") & "@" & CDec(dtFichaTecnica.Rows(i).Item("qtd"))
                            End If
                        Else

                            With configEstoqueInsumos
                                .Id = configEstoque.Id
                                .CodigoOperador = configEstoque.CodigoOperador
                                ' The ingredient becomes the product being posted, while
                                ' CodigoProdutoPrincipal and the order fields stay those of the
                                ' sale, which InsumosPorFornecedor and CustoCMV use.
                                .CodigoProduto = dtFichaTecnica.Rows(i).Item("codigo_insumo")
                                .DataEstoque = configEstoque.DataEstoque
                                .DescricaoOperacao = configEstoque.DescricaoOperacao
                                .IdLoja = configEstoque.IdLoja
                                .NomeOperadorCompleto = configEstoque.NomeOperadorCompleto
                                .NumeroOperacao = configEstoque.NumeroOperacao
                                .OperacaoEstoque = configEstoque.OperacaoEstoque
                                ' Example: a quantity of 2 with recipe qtd 0.15 posts 0.3 of the
                                ' ingredient.
                                .QuantidadeVenda = configEstoque.QuantidadeVenda * CDec(dtFichaTecnica.Rows(i).Item("qtd"))
                                .SetorEstoque = configEstoque.SetorEstoque
                                .OperadorEstoque = configEstoque.OperadorEstoque
                                .Periodo = configEstoque.Periodo
                                .QtdProdutoPrincipal = configEstoque.QtdProdutoPrincipal
                                .TotalProdutoPrincipal = configEstoque.TotalProdutoPrincipal
                                .CodigoProdutoPrincipal = configEstoque.CodigoProdutoPrincipal
                                .Modulo = configEstoque.Modulo
                                .NomeAtendente = configEstoque.NomeAtendente
                                .CodigoAtendente = configEstoque.CodigoAtendente
                                .NumeroPedido = configEstoque.NumeroPedido

                            End With

                            ' VoltaHistoricoProduto must follow each BaixaEstoque. The next
                            ' BaixaEstoque would replace dtHistoricoProduto, and rows already
                            ' soft-deleted would never be rebuilt.
                            BaixaEstoque(configEstoqueInsumos)
                            VoltaHistoricoProduto()

                        End If
                    End If
                Next
            Else
                ' Caso não exista fica técnica, então dá baixa no estoque!
                ' Este if é utilizado na validação dos locais que possuem ficha técnica e ao mesmo tempo a mesma ficha é utilizada como produto
                ' Exemplo: No seu estoque, um molho de páprica é utilizado como insumo, porém ele também é vendido como molho de page separado! Caso seja utilizada como molho separado, o estoque é baixado aqui!
                BaixaEstoque(configEstoque)
                ' Same pairing for a product posted without a recipe.
                VoltaHistoricoProduto()

            End If

            ' Somente passa na condição quando estiver lançando a ficha escondida de produtos
            ' Nesta condição, o estoque do produto é baixado
            Return extorno
        Catch ex As Exception
            ' Errors from BaixaEstoque or the replay reach the caller as a message-only exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ' Variáveis que informam o custo e valor unitário da unidade de compra e venda
    Private _custoUnidadeCompra As Decimal
    ''' <summary>
    ''' Backing fields for CustoUnidadeCompra and CustoUnidadeVenda, written only by
    ''' CalculaCustoProduto.
    ''' </summary>
    Private _custoUnidadeVenda As Decimal
    ''' <summary>
    ''' Computes the cost of QuantidadeVenda units into CustoUnidadeVenda and CustoUnidadeCompra. It
    ''' uses the recipe cost when the product has a recipe and the purchase prices otherwise.
    ''' Returns False when the product is not in the catalog.
    ''' </summary>
    Public Function CalculaCustoProduto(ByVal configEstoque As cls_estoque_config, Optional relCadastroProduto As Boolean = False) As Boolean
        Try
            ' Inicializando classe
            Inicializar()

            ' Realizando validações
            If Not configEstoque.IdLoja > 0 Then Throw New Exception("Necessário informar o id da Empresa!")
            If Not licenca.ObterDadosLicenca Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Not licenca.AlteraDadosEmpresa(configEstoque.IdLoja) Then Throw New Exception("Não foi possível alterar os dados da Empresa!")

            If Not configEstoque.CodigoProduto > 0 Then Throw New Exception("Código do produto inválido!")
            ' Rejected before the reset below, so an invalid call leaves the previous costs in
            ' place.
            If Not configEstoque.QuantidadeVenda > 0 Then Throw New Exception("Quantidade inválida!")

            ' Zeroed so that += below starts from nothing on every call.
            _custoUnidadeCompra = 0
            _custoUnidadeVenda = 0

            ' Validação do produto
            cadastro.Produtos.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = configEstoque.CodigoProduto
            ' Uses the shared cadastro field, so after this call it holds this product.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto Then Return False

            cadastro.Produtos.FichaTecnica.IdLoja = configEstoque.IdLoja
            cadastro.Produtos.FichaTecnica.CodigoProduto = configEstoque.CodigoProduto

            If cadastro.Produtos.DadosGerais.ContemFichaTecnica Then
                'Controla a qtd do produto principal para controle de estoque
                _custoUnidadeVenda += configEstoque.QuantidadeVenda * cadastro.Produtos.FichaTecnica.ObterCustoFichaTecnica
                ' Example: recipe cost 2.50, Fator 6 and quantity 3 give CustoUnidadeVenda 7.50
                ' and CustoUnidadeCompra 45. ObterCustoFichaTecnica is evaluated once for each of
                ' the two lines.
                _custoUnidadeCompra += configEstoque.QuantidadeVenda * (cadastro.Produtos.FichaTecnica.ObterCustoFichaTecnica * cadastro.Produtos.DadosGerais.Fator)
            Else
                ' O relCadastroProduto é utilizado somente pára controlar o custo no relátório do Cadastro de produtos!
                If relCadastroProduto Then
                    ' Report mode stores PrecoCompra without multiplying it by the quantity, and
                    ' returns with CustoUnidadeCompra still 0.
                    _custoUnidadeVenda = cadastro.Produtos.DadosGerais.PrecoCompra
                    Return True
                End If
                ' Example: quantity 3 with PrecoCompraUnitario 1.20 and PrecoCompra 7.20 gives
                ' 3.60 and 21.60.
                _custoUnidadeVenda += configEstoque.QuantidadeVenda * cadastro.Produtos.DadosGerais.PrecoCompraUnitario
                _custoUnidadeCompra += configEstoque.QuantidadeVenda * cadastro.Produtos.DadosGerais.PrecoCompra
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Creates no helpers here; methods build them on demand through Inicializar.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
