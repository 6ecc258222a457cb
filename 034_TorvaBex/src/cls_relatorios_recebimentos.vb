' Produces receipt report data from the cash-detail tables in MySQL, filtered by the public
' properties (stores, dates, hours, closing, order number), which callers must set before calling.
' CarregaRecebimentos composes one query from a filter option and a grouping option, applied
' identically to every store in IdLoja. CarregaRecebimentosParaRelatorioCupons calls it twice:
' once with the caller's grouping for the cupon rows, and once per order and payment description.
' It then fills each cupon with closing data from the products-sold helper and links products and
' receipts to cupons through DataSet relations. CarregarCuponsInutilizados is a standalone
' date-range query on gw_nfce_inutilizacao that takes its own arguments.
Imports CytaRio
Imports GwEnum

Public Class cls_relatorios_recebimentos
    ''' <summary>
    ''' These fields are created with the instance and shared by every method. vendas keeps the
    ''' store, period and closing values it was given between calls.
    ''' </summary>
    Private utilitarios As New Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    Private vendas As New cls_relatorios_produtos_vendidos

    Public Property NumeroPedido As Long
    Public Property HoraFinal As TimeSpan
    Public Property HoraInicial As TimeSpan
    Public Property DataFinal As Date
    ''' <summary>
    ''' For DATA_PEDIDO queries, CarregaRecebimentos overwrites DataInicial and DataFinal with the
    ''' date plus HoraInicial/HoraFinal, so later reads include those times.
    ''' </summary>
    Public Property DataInicial As Date
    Public Property NumeroFechamento As Integer
    ''' <summary>
    ''' Pipe-separated store ids, for example "1|4". The methods read the backing field _idLoja.
    ''' </summary>
    Public Property IdLoja As String

    ''' <summary>
    ''' Uses its parameters rather than the instance properties. The store is a single id.
    ''' </summary>
    Public Function CarregarCuponsInutilizados(idloja As Integer, dataInicial As Date, dataFinal As Date) As DataTable
        Try
            ' Moves the end to 23:59:59 of the same day so the inclusive datahora bound covers the
            ' whole final day. A final date given at midnight would otherwise drop that day's
            ' later records.
            dataFinal = New Date(dataFinal.Year, dataFinal.Month, dataFinal.Day, 23, 59, 59)
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_nfce_inutilizacao WHERE idloja='" & idloja & "' AND datahora>='" & utilitarios.FormataDataHoraMysql(dataInicial) & "' AND datahora<='" & utilitarios.FormataDataHoraMysql(dataFinal) & "'", TipoConexaoBancoDados.TipoServidor, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns the cupon table while it is still attached to a DataSet. Callers reach each cupon's
    ''' products and receipts through the relations "Produtos Vendidos" and "Recebimentos", for
    ''' example with GetChildRows.
    ''' </summary>
    Public Function CarregaRecebimentosParaRelatorioCupons(campoConsulta As OpcaoConsultaRelatorioVendas,
                                                           campoAgrupamento As OpcaoAgrupamentoReccebimentosEnum,
                                                           Optional somenteExcluidos As Boolean = False) As DataTable
        Try
            Dim ds As New DataSet
            Dim relation As DataRelation
            Dim dtCupons As New DataTable
            Dim dtProdutos As New DataTable
            Dim dtRecebimentos As New DataTable

            ' The caller's grouping shapes the cupon rows. The last argument True makes the query
            ' read gw_caixa_detalha_acumulado.
            dtCupons = CarregaRecebimentos(campoConsulta, campoAgrupamento, somenteExcluidos, True)


            ' The extra columns are added only when cupons exist. New cells start as DBNull until
            ' filled below.
            If dtCupons.Rows.Count > 0 Then


                dtCupons.Columns.Add("fechada_operador", GetType(System.String))
                dtCupons.Columns.Add("fechada_datahora_vazia", GetType(System.String))

                ' setor_lancamento exists only when this INI flag is "1". The row loop reads the
                ' same flag again before writing into the column.
                If utilitarios.LeArquivoINI("", "SERVIDOR", "REL. CUPONS SETOR LANCAMENTO", "0") = "1" Then
                    dtCupons.Columns.Add("setor_lancamento", GetType(System.String))
                End If


                vendas.IdLoja = _idLoja
                For i As Integer = 0 To dtCupons.Rows.Count - 1
                    ' Each cupon is looked up in its own store, so vendas.IdLoja is switched per
                    ' row. It is reset from _idLoja after the loop.
                    vendas.IdLoja = dtCupons.Rows(i)("idloja")
                    ' Runs one products query per cupon, keyed by that row's numero_pedido. Only
                    ' the first returned row's fields are copied, and cupons with no product rows
                    ' keep DBNull.
                    Dim dtProdutosNumeroPedido As DataTable = vendas.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO, opcaoAgrupamentoProdutosVendidos.NUMERO_PEDIDO, False, False, True, True, "", 0, dtCupons.Rows(i)("numero_pedido"))

                    If dtProdutosNumeroPedido.Rows.Count > 0 Then
                        dtCupons.Rows(i)("fechada_operador") = dtProdutosNumeroPedido.Rows(0)("fechada_operador")
                        dtCupons.Rows(i)("fechada_datahora_vazia") = dtProdutosNumeroPedido.Rows(0)("fechada_datahora_vazia")

                        If utilitarios.LeArquivoINI("", "SERVIDOR", "REL. CUPONS SETOR LANCAMENTO", "0") = "1" Then
                            dtCupons.Rows(i)("setor_lancamento") = dtProdutosNumeroPedido.Rows(0)("setor_lancamento")
                        End If

                    End If
                Next
            End If

            'CARREGAR PRODUTOS E RECEBIMENTOS
            dtRecebimentos = CarregaRecebimentos(campoConsulta, OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_DESCRICAO_FORMA, somenteExcluidos, True)
            ' Products use the instance's stores and period. These assignments run after both
            ' CarregaRecebimentos calls, so for DATA_PEDIDO the dates already carry the hour
            ' bounds. DataFinal is then pushed to 23:59:59.
            vendas.IdLoja = _idLoja
            vendas.DataInicial = _dataInicial
            vendas.DataFinal = New Date(_dataFinal.Year, _dataFinal.Month, _dataFinal.Day, 23, 59, 59)
            vendas.HoraInicial = _horaInicial
            vendas.HoraFinal = _horaFinal

            ' NumeroFechamento is copied only for closing queries. Otherwise vendas keeps the
            ' value from an earlier call.
            If campoConsulta = OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO Then
                vendas.NumeroFechamento = _numeroFechamento

            End If

            ' Fetches the products for all cupons in one query, grouped by product and order, with
            ' somenteExcluidos passed through.
            dtProdutos = vendas.ProdutosVendidos(campoConsulta, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_NUMERO_PEDIDO, somenteExcluidos, False, True, True, "", 0, "")

            dtCupons.TableName = "Cupons"
            dtProdutos.TableName = "Produtos Vendidos"
            dtRecebimentos.TableName = "Recebimentos"
            ' Both CarregaRecebimentos results are named after the table they read, so they are
            ' renamed before AddRange. A DataSet rejects two tables with the same name, and the
            ' relations below look tables up by these names.
            ds.Tables.AddRange(New DataTable() {dtCupons, dtProdutos, dtRecebimentos})

            ' Links cupons to products on mesa_agrupamento_numero_pedido, so every table needs
            ' that column. createConstraints False adds no unique or foreign-key constraint, so
            ' repeated parent keys or children without a cupon raise no error.
            relation = New DataRelation("Produtos Vendidos", New DataColumn() {ds.Tables("Cupons").Columns("mesa_agrupamento_numero_pedido")},
                        New DataColumn() {ds.Tables("Produtos Vendidos").Columns("mesa_agrupamento_numero_pedido")}, False)
            ds.Relations.Add(relation)

            relation = New DataRelation("Recebimentos", New DataColumn() {ds.Tables("Cupons").Columns("mesa_agrupamento_numero_pedido")},
                        New DataColumn() {ds.Tables("Recebimentos").Columns("mesa_agrupamento_numero_pedido")}, False)
            ds.Relations.Add(relation)

            ' The table keeps its DataSet, which is what holds the relations.
            Return ds.Tables("Cupons")

        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' campoConsulta picks the WHERE criterion. campoAgrupamento picks GROUP BY and ORDER BY, and
    ''' for two options also the column list. Every store in IdLoja gets the same criterion, joined
    ''' by OR.
    ''' </summary>
    Public Function CarregaRecebimentos(campoConsulta As OpcaoConsultaRelatorioVendas,
                                        campoAgrupamento As OpcaoAgrupamentoReccebimentosEnum,
                                        Optional somenteExcluidos As Boolean = False,
                                        Optional tabelaAcumulado As Boolean = True) As DataTable
        Try

            ' In VB a Nothing string compares equal to "", so an unset IdLoja is rejected too.
            If _idLoja = "" Then
                Throw New Exception("Id da empresa não foi informado!")
            End If

            Dim dt As New DataTable
            Dim sGroup$ = ""
            Dim sWhere$ = ""
            Dim sOrder$ = ""
            Dim sHead$ = ""
            Dim sCriterio$ = ""
            Dim sExcluido$ = ""
            Dim tabela$ = "gw_caixa_detalha_acumulado"
            ' The default column list holds plain columns, sum() of money and count fields, month
            ' and weekday labels, and the anoSistema/mesSistema/diaSistema numbers that the date
            ' groupings use. MySQL WEEKDAY returns 0 for Monday, so 'Seg' comes first.
            Dim sField$ = "id,idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,sum(valor) as valor,datahora,data_base,descricao,tipo,excluido,numero_pedido,modulo,fechado,codigo_forma,codigo_cliente,telefone,tef,tef_CodigoAutorizacaoTransacao,tef_CodigoRedeAutorizada,tef_DataHoraTransacaoComprovante,tef_DataHoraTransacaoHost,tef_DataHoraTransacaoLocal,tef_Debito,tef_Desconto,tef_DocumentoVinculado,tef_Finalizacao,tef_NomeAdministradora,tef_NSU,tef_Rede,nome_cliente,baixa,plano1,plano2,plano3,plano4,periodo,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(valor_bruto) as valor_bruto,nome_empresa,sat_numero_serie,sat_numero_cupom,sum(saldo) as saldo,numero_pedido_base,gravando,numero_cupom_promocao,sum(troco_diferenca) as troco_diferenca,sum(subtotal_venda) as subtotal_venda,sum(desconto_venda) as desconto_venda,sum(acrescimo_venda) as acrescimo_venda,sum(total_venda) as total_venda,sum(servico_bruto) as servico_bruto,sum(servico_liquido) as servico_liquido,sum(servico_diferenca) as servico_diferenca,sum(total_com_servico) as total_com_servico,emissor,emissor_cupom_serie,emissor_cupom,emissor_serie_equipamento,sum(repique_automatico) as repique_automatico,sum(repique_manual) as repique_manual,sum(repique_total) as repique_total,sum(numero_pessoas) as numero_pessoas,cpf,emissor_cancelado,emissor_cancelado_cupom,emissor_cancelado_serie,emissor_cancelado_motivo,emissor_cancelado_datahora,emissor_cancelado_codigo_operador,emissor_cancelado_nome_operador,CONVERT(CONCAT(ELT(MONTH(data_base), 'Jan', 'Fev', 'Mar', 'Abr', 'Mai', 'Jun', 'Jul', 'Ago', 'Set', 'Out', 'Nov', 'Dez'), '/', YEAR(data_base)),CHAR) as mesTextoAno,CONVERT((CASE WEEKDAY(data_base) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),CHAR) AS DiaSimples,CONVERT(concat((CASE WEEKDAY(data_base) when 0 then 'Seg' when 1 then 'Ter' when 2 then 'Qua' when 3 then 'Qui' when 4 then 'Sex' when 5 then 'Sáb' when 6 then 'Dom' END),'(',day(data_base),')'),CHAR) AS DiaSimplesMes,year(data_base) as anoSistema,month(data_base) as mesSistema,day(data_base) as diaSistema,mesa,mesa_agrupamento,mesa_agrupamento_numero_pedido,emissor_chave,numero_pedido_fast"

            Dim ids() As String = Split(_idLoja, "|")

            If ids.Length <= 0 Then
                Throw New Exception("Nenhum empresa informada!")
            End If

            ' Sets the excluido filter for each store clause. Two groupings below clear it.
            If somenteExcluidos Then
                sExcluido = " and excluido=1"
            Else
                sExcluido = " and excluido=0"
            End If

            If Not tabelaAcumulado Then
                ' The chosen table feeds the main query and the porcentagem subquery, and it
                ' becomes the result's TableName.
                tabela = "gw_caixa_detalha "
            End If

            Select Case campoConsulta

                Case OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO_SELECAO
                    ' Adds baixa=1 and excluido=0 inside the criterion. sExcluido is still
                    ' appended after it unless the grouping clears it.
                    sCriterio = " AND numero_pedido='" & _numeroPedido & "' and baixa=1 and excluido=0"
                Case OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA
                    sCriterio = " AND baixa=1"
                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' Joins the date part with the time (for example a date plus " 08:30:00") and
                    ' converts the string back to Date. This overwrites the properties, so every
                    ' later read sees the combined value.
                    _dataInicial = _dataInicial.Date & " " & _horaInicial.ToString
                    _dataFinal = _dataFinal.Date & " " & _horaFinal.ToString
                    ' The check runs after the hours are merged, so a single day with HoraInicial
                    ' later than HoraFinal is refused.
                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    ' datahora is bounded by date and time, with both ends inclusive.
                    ' TimeSpan.ToString gives hh:mm:ss, for example 08:30:00.
                    sCriterio = " And datahora>='" & utilitarios.FormataDataMysql(_dataInicial.Date) & " " & _horaInicial.ToString & "' and datahora<='" & utilitarios.FormataDataMysql(_dataFinal.Date) & " " & _horaFinal.ToString & "'"
                Case OpcaoConsultaRelatorioVendas.DATA_SISTEMA
                    If _dataInicial > _dataFinal Then
                        Throw New Exception("Data inicial superior a data final!")
                    End If
                    ' Business-date range, inclusive at both ends. The hour properties are ignored
                    ' here.
                    sCriterio = " and data_base>='" & utilitarios.FormataDataMysql(_dataInicial) & "' and data_base<='" & utilitarios.FormataDataMysql(_dataFinal) & "'"
                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    ' A closing number of zero or below is refused before any query runs.
                    If _numeroFechamento <= 0 Then
                        Throw New Exception("Numero Do fechamento não foi informado!")
                    End If
                    sCriterio = " and numero_fechamento='" & _numeroFechamento & "'"
            End Select

            Select Case campoAgrupamento

                ' Returns raw rows with "*" and no grouping. Clearing sExcluido returns deleted
                ' and non-deleted rows alike.
                Case OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_SELECAO
                    sGroup = ""
                    sOrder = " order by id asc"
                    sField = " * "
                    sExcluido = ""
                Case OpcaoAgrupamentoReccebimentosEnum.ENVIO_FECHAMENTO_CAIXA
                    sGroup = ""
                    sOrder = " order by id asc"
                    sField = " * "
                    sExcluido = ""
                Case OpcaoAgrupamentoReccebimentosEnum.MODULO_LISTAGEM
                    sGroup = " group by modulo,descricao"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.MODULO_AGRUPADO
                    sGroup = " group by modulo"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.DIA_LISTAGEM
                    sGroup = " group by data_base,descricao"
                    sOrder = " order by data_base asc"
                Case OpcaoAgrupamentoReccebimentosEnum.DIA_AGRUPADO
                    sGroup = " group by data_base"
                    sOrder = " order by data_base asc"
                Case OpcaoAgrupamentoReccebimentosEnum.MES_LISTAGEM
                    ' Groups by the anoSistema and mesSistema aliases from the default column
                    ' list.
                    sGroup = " group by anoSistema,mesSistema,descricao"
                    sOrder = " order by anoSistema asc,mesSistema asc"
                Case OpcaoAgrupamentoReccebimentosEnum.MES_AGRUPADO
                    sGroup = " group by mesSistema,anoSistema"
                    sOrder = " order by anoSistema asc,mesSistema asc"
                Case OpcaoAgrupamentoReccebimentosEnum.ANO_LISTAGEM
                    sGroup = " group by anoSistema,descricao"
                    sOrder = " order by anoSistema asc"
                Case OpcaoAgrupamentoReccebimentosEnum.ANO_AGRUPADO
                    sGroup = " group by anoSistema"
                    sOrder = " order by anoSistema asc"
                Case OpcaoAgrupamentoReccebimentosEnum.FECHAMENTO_LISTAGEM
                    sGroup = " group by numero_fechamento,descricao"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.FECHAMENTO_AGRUPADO
                    sGroup = " group by numero_fechamento"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.DESCRICAO_LISTAGEM
                    ' Grouping by id keeps one row per record, so each sum equals that row's own
                    ' value.
                    sGroup = " group by id"
                    sOrder = " order by valor asc"
                Case OpcaoAgrupamentoReccebimentosEnum.TIPO_FORMA_AGRUPADO_NUMERO_PEDIDO
                    ' Including idloja keeps equal order numbers from different stores apart.
                    sGroup = " group by tipo,numero_pedido,idloja"
                    sOrder = " order by valor asc"
                Case OpcaoAgrupamentoReccebimentosEnum.TIPO_FORMA_AGRUPADO
                    sGroup = " group by tipo"
                    sOrder = " order by valor asc"
                Case OpcaoAgrupamentoReccebimentosEnum.DESCRICAO_AGRUPADO_NUMERO_PEDIDO
                    sGroup = " group by descricao,numero_pedido,idloja"
                    sOrder = " order by valor asc"
                Case OpcaoAgrupamentoReccebimentosEnum.DESCRICAO_AGRUPADO
                    sGroup = " group by descricao"
                    sOrder = " order by valor asc"
                Case OpcaoAgrupamentoReccebimentosEnum.CAIXA_LISTAGEM
                    sGroup = " group by numero_caixa,descricao"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.CAIXA_AGRUPADO
                    sGroup = " group by numero_caixa"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.PERIODO_LISTAGEM
                    sGroup = " group by periodo,descricao"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.PERIODO_AGRUPADO
                    sGroup = " group by periodo"
                    sOrder = " order by valor desc"
                Case OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO
                    sGroup = " group by descricao"
                    sOrder = " order by valor desc"

                ' VB Case does not fall through, so NUMERO_FECHAMENTO leaves sGroup and sOrder
                ' empty while the sum() columns stay in the list.
                Case OpcaoAgrupamentoReccebimentosEnum.NUMERO_FECHAMENTO
                Case OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO
                    sGroup = " group by numero_pedido,idloja"
                    sOrder = " order by numero_pedido asc"
                Case OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_DESCRICAO_FORMA
                    ' CarregaRecebimentosParaRelatorioCupons uses this for the receipts child
                    ' table: one row per order, payment description and store.
                    sGroup = " group by numero_pedido,descricao,idloja"
                    sOrder = " order by numero_pedido asc"
            End Select

            ' For "1|4" with RESUMO_GERAL_CAIXA this builds idloja='1' AND baixa=1 and excluido=0
            ' or (idloja='4' AND baixa=1 and excluido=0).
            For i As Integer = 0 To ids.Length - 1
                ' Backslashes and single quotes are doubled before the id goes inside a quoted
                ' literal.
                Dim idSeguro As String = Replace(Replace(ids(i), "\", "\\"), "'", "''")
                If sWhere = "" Then
                    sWhere = " idloja='" & idSeguro & "'" & sCriterio & sExcluido
                Else
                    sWhere &= " or (idloja='" & idSeguro & "'" & sCriterio & sExcluido & ")"
                End If
            Next

            ' The share column is added only to aggregated queries. The two "*" options return raw
            ' rows.
            If campoAgrupamento <> OpcaoAgrupamentoReccebimentosEnum.ENVIO_FECHAMENTO_CAIXA AndAlso campoAgrupamento <> OpcaoAgrupamentoReccebimentosEnum.NUMERO_PEDIDO_SELECAO Then
                ' The subquery totals valor over the same WHERE for all groups together, so each
                ' row gets its fraction. A group summing 25 out of 200 gives round(12.5, 2) / 100
                ' = 0.125.
                sField &= ",round(( sum(valor)/(select sum(valor) from " & tabela & " where " & sWhere & ") * 100 ),2) / 100 AS porcentagem"
            End If

            dt = utilitarios.RealizaConecaoMysqlDataTable("Select " & sField & " from " & tabela & " where " & sWhere & sGroup & sOrder, TipoConexaoBancoDados.TipoServidor, "", "evrafen")
            ' The name follows the table read, so the two sources give differently named results.
            dt.TableName = tabela
            Return dt
        Catch ex As Exception
            ' Callers receive a new Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function



End Class
