' Sets up the sales class's helper objects, keeps KDS order records in step with sales orders, and
' rebuilds accumulated cash-detail rows from receipt movement. Inicializar creates the license,
' configuration and service objects only when they are still Nothing, and applies two INI
' overrides when the configuration is first loaded. The KDS methods read gw_kds_pedido and
' gw_vendas, delete stale KDS rows and hand regeneration, item deletion or status changes to
' GravarKds and cls_venda. Every database call goes through
' utilitarios.RealizaConecaoMysqlDataTable with SQL built by string concatenation and the same
' trailing arguments. RecebimentoMovModulacao reports progress through the AtualizaStatus event
' while it works store by store.
Imports GwKdsDll

Partial Public Class Vendas
    ''' <summary>
    ''' Unlike the public helpers below, this field is not created at declaration, so it stays
    ''' Nothing until Inicializar runs.
    ''' </summary>
    Private tef As GwTef.Gw.TefOperacoes
    Public fiscal As New GwFiscal.Emissor.Funcoes
    Public Abertura As New cls_abertura_caixa
    Public cadastro As New GwCadastro.Operacoes
    Public utilitarios As New CytaRio.Funcoes
    Public Impressao As New cls_impressao_doc_nao_fiscal
    Public LancamentoDados As New cls_dados_lancamento
    Public Recebimento As New cls_recebimento
    Public Pendura As New cls_penduras
    Public Cortesia As New cls_cortesia
    Public Movimento As New cls_movimento_produtos
    Public FechamentoCaixa As New cls_fechamento
    Public Relatorios As New cls_relatoiros_ponte
    Public CardapioFavorito As New cls_cardapio_favorito
    Public AutoAtendimento As New cls_auto_atendimento
    Private _ocorrencia As String
    Private _calculadoraConfirmaValor As Boolean
    Private _calculadoraValorCalculado As Double

    Private _dtVendaRealizada As New DataTable
    Private _dtVendaRealizadaAgrupada As New DataTable

    Private textoProdutoEspecial As String = ""

    Private subTotalSoma As Double = 0
    Private descontoSoma As Double = 0
    Private descontoAutomaticoSoma As Double = 0
    Private acrescimoSoma As Double = 0
    Private acrescimoSomaAutomatico As Double = 0
    Private totalSoma As Double = 0
    Private servicoSoma As Double = 0
    Private totalComServicoSoma As Double = 0

    Private _historicoPedidoDelivery As DataTable
    Private _barraTotal As Int64
    Private _barraAtual As Int64
    Private _agruparDesagruparRecebimento As Boolean

    ''' <summary>
    ''' Raised with a total, a current position and a message; RecebimentoMovModulacao first uses a
    ''' fixed total of 100 and then the row counts of the lists it walks.
    ''' </summary>
    Public Event AtualizaStatus As AtualizaStatusEventHandler

    Public Property AgruparDesagruparRecebimento As Boolean
        Get
            Return _agruparDesagruparRecebimento
        End Get
        Set(value As Boolean)
            _agruparDesagruparRecebimento = value
        End Set
    End Property

    Public Property BarraAtual As Int64
        Get
            Return _barraAtual
        End Get
        Set(value As Int64)
            _barraAtual = value
        End Set
    End Property

    Public Property BarraTotal As Int64
        Get
            Return _barraTotal
        End Get
        Set(value As Int64)
            _barraTotal = value
        End Set
    End Property

    Public Property HistoricoPedidoDelivery As DataTable
        Get
            Return _historicoPedidoDelivery
        End Get
        Set(value As DataTable)
            _historicoPedidoDelivery = value
        End Set
    End Property

    Public Property DtVendaRealizadaAgrupada As DataTable
        Get
            Return _dtVendaRealizadaAgrupada
        End Get
        Set(value As DataTable)
            _dtVendaRealizadaAgrupada = value
        End Set
    End Property

    Public Property DtVendaRealizada As DataTable
        Get
            Return _dtVendaRealizada
        End Get
        Set(value As DataTable)
            _dtVendaRealizada = value
        End Set
    End Property

    Public Property CalculadoraValorCalculado As Double
        Get
            Return _calculadoraValorCalculado
        End Get
        Set(value As Double)
            _calculadoraValorCalculado = value
        End Set
    End Property

    Public Property CalculadoraConfirmaValor As Boolean
        Get
            Return _calculadoraConfirmaValor
        End Get
        Set(value As Boolean)
            _calculadoraConfirmaValor = value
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
    ''' Each object is created only when it is Nothing, so repeated calls keep existing instances
    ''' and never reload them.
    ''' </summary>
    Public Sub Inicializar()

        Try
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            If IsNothing(configuracao) Then
                configuracao = New MireVel.Configuracao.Funcoes
                configuracao.ObterConfiguracao(0)

                ' Both INI overrides are read only when the configuration is first created, so
                ' later calls do not reapply them; they can only switch a flag to True, never back
                ' to False.
                If utilitarios.LeArquivoINI("", "SERVIDOR", "DESABILITAR_CONTROLE_STATUS", "0") = "1" Then
                    configuracao.Geral.ControleStatusMesaDesabilitado = True
                End If

                If utilitarios.LeArquivoINI("", "SERVIDOR", "IGNORAR SETOR LANCAMENTO", "0") = "1" Then
                    configuracao.Geral.IgnorarSetorLancamento = True
                End If
            End If
            If IsNothing(tef) Then
                tef = New GwTef.Gw.TefOperacoes
            End If
            If IsNothing(cadastro) Then
                cadastro = New GwCadastro.Operacoes
            End If
            If IsNothing(fiscal) Then
                fiscal = New GwFiscal.Emissor.Funcoes
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds KDS records for both orders after a transfer. For example, if the whole origin
    ''' order moved, the origin has no gw_vendas rows left, so only the destination gets new KDS
    ''' records.
    ''' </summary>
    Sub TransfereKds(NumeroPedidoOrigem As Int64, NumeroPedidoDestino As Int64)
        Dim dtKdsOrigem As DataTable
        dtKdsOrigem = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_kds_pedido WHERE numero_pedido=" & NumeroPedidoOrigem, 0, "", "evrafen")
        Dim dtKdsDestino As DataTable
        dtKdsDestino = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_kds_pedido WHERE numero_pedido=" & NumeroPedidoDestino, 0, "", "evrafen")
        Dim statusKdsOriginal As Boolean = False
        Dim statusKdsTransfere As Boolean = False

        ' A FINALIZADO row in either order leaves all KDS data untouched.
        If dtKdsOrigem.Select("status_pedido='FINALIZADO'").Length > 0 Then statusKdsOriginal = True
        ' A nonzero Length converts to True here, so this behaves like the origin check above.
        If dtKdsDestino.Select("status_pedido='FINALIZADO'").Length Then statusKdsTransfere = True

        ' The PRONTO checks and the FINALIZADO check all return before any delete runs, so the
        ' method either rebuilds both orders or changes nothing.
        If dtKdsOrigem.Select("status_pedido='PRONTO'").Length > 0 Then Exit Sub
        If dtKdsDestino.Select("status_pedido='PRONTO'").Length Then Exit Sub
        If statusKdsOriginal Or statusKdsTransfere Then Exit Sub

        If dtKdsOrigem.Rows.Count > 0 Then
            For Each dw In dtKdsOrigem.Rows
                ' Product rows point at their KDS order through numero_pedido_kds, so they are
                ' deleted by that id before the order row itself.
                utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_kds_produto WHERE numero_pedido_kds=" & dw("id"), 0, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_kds_pedido WHERE id=" & dw("id"), 0, "", "evrafen")
            Next

        End If
        If dtKdsDestino.Rows.Count > 0 Then
            For Each dw In dtKdsDestino.Rows
                utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_kds_produto WHERE numero_pedido_kds=" & dw("id"), 0, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_kds_pedido WHERE id=" & dw("id"), 0, "", "evrafen")
            Next
        End If

        ' GravarKds is called for an order only while it still has sale rows, which is how an
        ' emptied order ends up with no KDS records.
        Dim dtPedidoOrigem As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE numero_pedido=" & NumeroPedidoOrigem, 0, "", "evrafen")
        If dtPedidoOrigem.Rows.Count > 0 Then
            GravarKds(NumeroPedidoOrigem)
        End If

        Dim dtPedidoDestino As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE numero_pedido=" & NumeroPedidoDestino, 0, "", "evrafen")
        If dtPedidoDestino.Rows.Count > 0 Then
            GravarKds(NumeroPedidoDestino)
        End If
    End Sub

    ''' <summary>
    ''' Passes each sale row's id to cls_venda.ExcluirItemPedido together with the manager code and
    ''' name currently held in LancamentoDados; an order with no sale rows does nothing.
    ''' </summary>
    Sub ExcluiKds(numeroPedido As Int64)
        Dim kds As New cls_venda
        Dim dtPedido As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas WHERE numero_pedido=" & numeroPedido, 0, "", "evrafen")
        For Each dw As DataRow In dtPedido.Rows
            kds.ExcluirItemPedido(dw("id"), LancamentoDados.CodigoGerente, LancamentoDados.NomeGerente)
        Next
    End Sub

    ''' <summary>
    ''' Sets the order's status through cls_venda.AlterarStatus with code 4, without reading any KDS
    ''' row first.
    ''' </summary>
    Sub FinalizaKds(numeroPedido As Int64)
        Dim kds As New cls_venda
        kds.AlterarStatus(numeroPedido, 4)

    End Sub

    ''' <summary>
    ''' For each store, finds the cash openings in gw_vendas_acumulado that have no matching
    ''' numero_fechamento in gw_caixa_detalha_acumulado, and rebuilds their detail rows from
    ''' gw_recebimento_mov. The match treats an opening number and a closing number as the same
    ''' value.
    ''' </summary>
    Sub RecebimentoMovModulacao()
        Try

            Dim strInsert As String = ""
            Dim itens As String = ""
            Dim i As Integer = 0
            RaiseEvent AtualizaStatus(100, 30, "Selecionando empresas...")
            Dim dtLoja As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT idloja FROM gw_empresasatende", 0, "", "evrafen")
            For Each dw As DataRow In dtLoja.Rows
                RaiseEvent AtualizaStatus(100, 60, String.Format("Selecionando movimento acumulado da loja {0} ...", dw("idloja")))
                ' Grouping by numero_abertura_caixa yields one row per opening, so each opening is
                ' checked once.
                Dim dtMovAcumulado As DataTable = utilitarios.RealizaConecaoMysqlDataTable(String.Format("SELECT idloja,numero_abertura_caixa FROM gw_vendas_acumulado WHERE idloja={0}  group by numero_abertura_caixa", dw("idloja")), 0, "", "evrafen")

                RaiseEvent AtualizaStatus(100, 100, String.Format("Selecionando faturamento acumulado da loja {0}...", dw("idloja")))
                Dim dtFaturamentoAcumulado As DataTable = utilitarios.RealizaConecaoMysqlDataTable(String.Format("SELECT idloja,numero_fechamento FROM gw_caixa_detalha_acumulado WHERE idloja={0} group by numero_fechamento", dw("idloja")), 0, "", "evrafen")
                Dim listRow As New List(Of DataRow)
                i = 0
                For Each dwMov As DataRow In dtMovAcumulado.Rows
                    RaiseEvent AtualizaStatus(dtMovAcumulado.Rows.Count, i, "Separando fechamentos...")
                    ' This lookup runs in memory against the store's already loaded closings
                    ' rather than querying once per opening.
                    Dim rr() As DataRow = dtFaturamentoAcumulado.Select(String.Format("numero_fechamento={0}", dwMov("numero_abertura_caixa")))
                    If Not rr.Length > 0 Then
                        listRow.Add(dwMov)
                    End If
                    i += 1
                Next
                i = 0
                For Each row In listRow
                    RaiseEvent AtualizaStatus(listRow.Count, i, String.Format("Modulando loja com Id {0} fechamento nº {1}", row("idloja"), row("numero_abertura_caixa")))
                    ' Openings with no movement rows are skipped, so no delete or insert runs for
                    ' them.
                    Dim dtRecebimentoMov As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_recebimento_mov WHERE idloja=" & row("idloja") & " AND numero_abertura=" & row("numero_abertura_caixa"), 0, "", "evrafen")
                    If dtRecebimentoMov.Rows.Count > 0 Then

                        ' Assigned rather than appended, so each opening starts its own INSERT and
                        ' never carries over tuples from the previous one.
                        strInsert = "INSERT INTO gw_caixa_detalha_acumulado(idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora,data_base,descricao,tipo,excluido,numero_pedido,modulo,fechado,codigo_cliente,nome_cliente,cpf,periodo,desconto,acrescimo,valor_bruto,subtotal_venda,desconto_venda,acrescimo_venda,total_venda,servico_bruto,servico_liquido,servico_diferenca,total_com_servico,repique_automatico,repique_manual,repique_total,emissor,emissor_cancelado,emissor_cancelado_motivo,emissor_cancelado_serie,emissor_cancelado_datahora,emissor_cancelado_codigo_operador,emissor_cancelado_nome_operador,mesa,mesa_agrupamento_numero_pedido) VALUES"
                        ' Existing detail rows for this opening and store are deleted first, so a
                        ' rerun replaces them instead of duplicating them.
                        utilitarios.RealizaConecaoMysqlDataTable("DELETE FROM gw_caixa_detalha_acumulado WHERE numero_fechamento=" & row("numero_abertura_caixa") & " AND idloja=" & row("idloja"), 0, "", "evrafen")
                        For Each dwDetalha As DataRow In dtRecebimentoMov.Rows
                            Dim descricao As String = ""
                            Dim tipo As String = ""
                            Dim valor As Double = 0
                            ' Only the first positive payment column, taken in the order dinheiro,
                            ' cheque, cartao, ticket, cortesia, pendura, sets descricao and tipo.
                            ' For example, cartao 50 and ticket 20 give CARTAO and CREDITO.
                            If CDbl(dwDetalha("dinheiro")) > 0 Then
                                descricao = "DINHEIRO"
                                tipo = "ESPECIE"
                                valor = CDbl(dwDetalha("dinheiro"))
                            ElseIf CDbl(dwDetalha("cheque")) > 0 Then
                                descricao = "CHEQUE"
                                tipo = "CHEQUE"
                                valor = CDbl(dwDetalha("cheque"))
                            ElseIf CDbl(dwDetalha("cartao")) > 0 Then
                                descricao = "CARTAO"
                                tipo = "CREDITO"
                                valor = CDbl(dwDetalha("cartao"))
                            ElseIf CDbl(dwDetalha("ticket")) > 0 Then
                                descricao = "TICKET"
                                tipo = "TICKET"
                                valor = CDbl(dwDetalha("ticket"))
                            ElseIf CDbl(dwDetalha("cortesia")) > 0 Then
                                descricao = "CORTESIA"
                                tipo = "CORTESIA"
                                valor = CDbl(dwDetalha("cortesia"))
                            ElseIf CDbl(dwDetalha("pendura")) > 0 Then
                                descricao = "PENDURA"
                                tipo = "PENDURA"
                                valor = CDbl(dwDetalha("pendura"))
                            Else
                                'MESMO QUE NAO ENTRE EM NENHUMA CONDICAO OS DEMAIS VALORES SAO ZERO ENTAO NAO EXISTE INCONVENIENTE MOSTO AS INFORMACAO QUE O PRODUTO = AS FORMAS DE PAGAMENTO PARA NAO DAR O BUG DE CERTO E ERRADO
                            End If
                            ' Values must follow the column list above exactly: 41 in all, with
                            ' text passed through TextoMysql and numeric ids inserted unquoted.
                            strInsert &= String.Format("({0},{1},{2},'{3}',{4}", row("idloja"), dwDetalha("numero_caixa"), dwDetalha("codigo_operador"), TextoMysql(dwDetalha("nome_operador")), dwDetalha("numero_abertura"))
                            ' The valor column takes total_produto, as do subtotal_venda,
                            ' total_venda and total_com_servico further on.
                            strInsert &= String.Format(",'{0}','{1}'", utilitarios.FormataMoedaMysql(dwDetalha("total_produto"), 2, True), utilitarios.FormataDataHoraMysql(dwDetalha("datahora")))
                            strInsert &= String.Format(",'{0}','{1}','{2}',{3},{4}", utilitarios.FormataDataMysql(dwDetalha("data_base")), descricao, tipo, dwDetalha("excluido"), dwDetalha("numero_pedido"))
                            strInsert &= String.Format(",'{0}',{1},{2},'{3}','{4}'", TextoMysql(dwDetalha("modulo")), dwDetalha("fechado"), dwDetalha("codigo_cliente"), TextoMysql(dwDetalha("nome_cliente")), TextoMysql(dwDetalha("cpf")))
                            ' The acrescimo, acrescimo_venda and servico_diferenca columns are
                            ' written as literal 0, and desconto fills both discount columns.
                            strInsert &= String.Format(",'{0}','{1}',0,'{2}'", TextoMysql(dwDetalha("periodo")), utilitarios.FormataMoedaMysql(dwDetalha("desconto"), 2, True), utilitarios.FormataMoedaMysql(dwDetalha("total_produto_bruto"), 2, True))
                            strInsert &= String.Format(",'{0}','{1}',0", utilitarios.FormataMoedaMysql(dwDetalha("total_produto"), 2, True), utilitarios.FormataMoedaMysql(dwDetalha("desconto"), 2, True))
                            strInsert &= String.Format(",'{0}','{1}'", utilitarios.FormataMoedaMysql(dwDetalha("total_produto"), 2, True), utilitarios.FormataMoedaMysql(dwDetalha("servico"), 2, True))
                            strInsert &= String.Format(",'{0}',0,'{1}'", utilitarios.FormataMoedaMysql(dwDetalha("servico"), 2, True), utilitarios.FormataMoedaMysql(dwDetalha("total_produto"), 2, True))
                            ' Each of the three repique columns takes troco.
                            strInsert &= String.Format(",'{0}','{1}'", utilitarios.FormataMoedaMysql(dwDetalha("troco"), 2, True), utilitarios.FormataMoedaMysql(dwDetalha("troco"), 2, True))
                            strInsert &= String.Format(",'{0}','{1}',{2}", utilitarios.FormataMoedaMysql(dwDetalha("troco"), 2, True), TextoMysql(dwDetalha("status_ecf")), dwDetalha("excluido"))
                            strInsert &= String.Format(",'{0}','{1}','{2}'", TextoMysql(dwDetalha("nota_motivo")), TextoMysql(dwDetalha("nota_serie")), utilitarios.FormataDataHoraMysql(dwDetalha("datahora_excluido")))
                            ' Each tuple ends with "),"; mesa fills both mesa and
                            ' mesa_agrupamento_numero_pedido.
                            strInsert &= String.Format(",'{0}','{1}','{2}','{3}'),", dwDetalha("codigo_operador"), TextoMysql(dwDetalha("nome_operador")), TextoMysql(dwDetalha("mesa")), TextoMysql(dwDetalha("mesa")))
                        Next
                        ' Removes the comma left after the last tuple; for two rows,
                        ' "VALUES(...),(...)," becomes "VALUES(...),(...);".
                        strInsert = strInsert.TrimEnd(",")
                        strInsert &= ";"
                        utilitarios.RealizaConecaoMysqlDataTable(strInsert, 0, "", "evrafen")
                    End If
                    i += 1
                Next
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Convert.ToString turns DBNull or Nothing into an empty string. Backslashes are then doubled
    ''' and single quotes doubled, so "O'B\x" becomes "O''B\\x" inside a quoted literal.
    ''' </summary>
    Private Function TextoMysql(valor As Object) As String
        Return Convert.ToString(valor).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Marks every closed, non-deleted repique row as printed, across all stores, with no filter by
    ''' opening or store.
    ''' </summary>
    Sub RepiqueUpdate()
        Try
            utilitarios.RealizaConecaoMysqlDataTable("update gw_controle_repique set impresso=1 where excluido=0 and fechado=1", 0, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
