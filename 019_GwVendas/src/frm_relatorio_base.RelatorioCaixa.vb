' Builds each cash and sales report on one shared grid and chart. Every public method follows the
' same path. It picks a query option, sets the modoPaisagem flag and shows or hides the chart item
' lciGrafico. It then loads grdControlRelatorio.DataSource from a vendasFuncoes.Relatorios query
' and lays out grdViewRelatorio through grouping, column visibility and sort order. Some methods
' finish by passing the same data source to MontaGrafico. In every method chkHabilitaHora picks
' DATA_PEDIDO or DATA_SISTEMA as the date basis, and any exception goes to
' funcoesLocais.GravaErroGeral(ex, True) instead of reaching the caller.
Imports DevExpress.Data
Imports DevExpress.XtraCharts

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Produtos"
    ''' <summary>
    ''' Turns the combo text into five settings: the grouping option sent to the query, the grid
    ''' column behind the chart, the chart sort flag, the X-axis field and the axis value type. If
    ''' the text matches no case, opcao keeps its default enum value and the other settings keep the
    ''' defaults declared below.
    ''' </summary>
    Public Sub ProdutosVendidosPorDataMes()
        Dim opcao As TorvaBex.opcaoAgrupamentoProdutosVendidos
        Try


            ' These defaults survive only when no case matches. Note that eixoX then differs from
            ' campoGrafico.
            Dim campoGrafico As String = "data_base_abertura"
            Dim ordenar As Boolean = True
            Dim eixoX As String = "dataSistemaTexto"
            Dim campoYTipoVariavel As TipoVariavelEnum = TipoVariavelEnum.TEXTO

            modoPaisagem = False

            ' Each period has a "Listagem" and an "Agrupado" form. Listagem cases pass ordenar =
            ' True to MontaGrafico and Agrupado cases pass False. Day, month and year use their
            ' own field, such as "mesSistema", which is typed INTEIRA for the axis.
            Select Case cboSelecaoRelatorio.Text
                Case "Data Listagem", "Dia Listagem"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.DATA_SISTEMA_LISTAGEM
                    campoGrafico = "data_base_abertura"
                    ordenar = True
                    eixoX = "data_base_abertura"
                    campoYTipoVariavel = TipoVariavelEnum.DATA

                Case "Data Agrupado", "Dia Agrupado"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.DATA_SISTEMA_AGRUPADO
                    campoGrafico = "data_base_abertura"
                    ordenar = False
                    eixoX = "data_base_abertura"
                    campoYTipoVariavel = TipoVariavelEnum.DATA

                Case "Mês Listagem"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.MES_LISTAGEM
                    campoGrafico = "mesSistema"
                    ordenar = True
                    eixoX = "mesSistema"
                    campoYTipoVariavel = TipoVariavelEnum.INTEIRA

                Case "Mês Agrupado"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.MES_AGRUPADO
                    campoGrafico = "mesSistema"
                    ordenar = False
                    eixoX = "mesSistema"
                    campoYTipoVariavel = TipoVariavelEnum.INTEIRA


                Case "Ano Listagem"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.ANO_LISTAGEM
                    campoYTipoVariavel = TipoVariavelEnum.INTEIRA
                    campoGrafico = "anoSistema"
                    ordenar = True
                    eixoX = "anoSistema"

                Case "Ano Agrupado"
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.ANO_AGRUPADO
                    campoYTipoVariavel = TipoVariavelEnum.INTEIRA
                    campoGrafico = "anoSistema"
                    ordenar = False
                    eixoX = "anoSistema"

            End Select
            ' The chart item is made visible before the data loads, so it shows for every option
            ' on this path, including an unmatched one.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' The checkbox alone picks the query option: DATA_PEDIDO when checked, DATA_SISTEMA
            ' otherwise. The other arguments are fixed.
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcao, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcao, False, False, True, True, "", 0L, "")
            End If

            ' The layout branches on the same combo text as the first Select. A text matched by
            ' neither Select still loads data and builds the chart, but it leaves the grid layout
            ' untouched.
            Select Case cboSelecaoRelatorio.Text
                Case "Data Agrupado", "Mês Agrupado", "Ano Agrupado", "Dia Agrupado"
                    ' For grouped reports, only three columns stay visible: the period column,
                    ' "total" and "porcentagem". For example, with "Mês Agrupado" the visible
                    ' columns are mesSistema, total and porcentagem, and every other column is
                    ' hidden.
                    For cont As Integer = 0 To grdViewRelatorio.Columns.Count - 1
                        If grdViewRelatorio.Columns(cont).FieldName = campoGrafico Or grdViewRelatorio.Columns(cont).FieldName = "total" Or grdViewRelatorio.Columns(cont).FieldName = "porcentagem" Then
                            grdViewRelatorio.Columns(cont).Visible = True
                        Else
                            grdViewRelatorio.Columns(cont).Visible = False
                        End If
                    Next
                    modoPaisagem = False
                Case "Data Listagem", "Mês Listagem", "Ano Listagem", "Dia Listagem"
                    ' Listing reports hide grupo and subgrupo, switch to landscape and group rows
                    ' by the period column. For example, "Ano Listagem" groups by anoSistema,
                    ' expands every year and orders rows inside each year by total descending.
                    grdViewRelatorio.Columns.Item("grupo").Visible = False
                    grdViewRelatorio.Columns.Item("subgrupo").Visible = False
                    modoPaisagem = True
                    grdViewRelatorio.Columns(campoGrafico).GroupIndex = 0

                    grdViewRelatorio.ExpandAllGroups()
                    grdViewRelatorio.OptionsView.ShowGroupPanel = True

                    grdViewRelatorio.Columns.Item("total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            End Select
            ' The chart reads the same data source as the grid, with eixoX as both category and
            ' label field and "total" as the value. It uses an area view with descending order,
            ' and ordenar and the axis type come from the Select above.
            MontaGrafico(eixoX, "total", eixoX, grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Area, ordenar, campoYTipoVariavel)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Cortesias"
    ''' <summary>
    ''' Lists courtesies grouped by client, in landscape with no chart, and always uses the
    ''' client-grouped option.
    ''' </summary>
    Public Sub CortesiasRealizadas()
        Try
            modoPaisagem = True
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' Grouping is set on the view before the data source is assigned, so the rows arrive
            ' already grouped. ExpandAllGroups runs after the load so that the groups it opens
            ' exist.
            grdViewRelatorio.Columns.Item("nomeClienteCodigo").GroupIndex = 0
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Cortesias.CarregaCortesias(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.OpcaoAgrupamentoReccebimentosEnum.CODIGO_CLIENTE_AGRUPADO, False)
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Cortesias.CarregaCortesias(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.OpcaoAgrupamentoReccebimentosEnum.CODIGO_CLIENTE_AGRUPADO, False)
            End If
            grdViewRelatorio.OptionsView.ShowGroupPanel = True
            grdViewRelatorio.ExpandAllGroups()

            ' Rows inside each client group are ordered by id, highest first.
            grdViewRelatorio.Columns.Item("id").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Pendura"

    ''' <summary>
    ''' Selects one of seven tab-style reports from the combo text. Any other text leaves opcao at
    ''' its default enum value, which still goes to CarregaPenduras.
    ''' </summary>
    Public Sub PendurasRealizadas()
        Dim opcao As TorvaBex.OpcaoAgrupamentoReccebimentosEnum
        Try

            modoPaisagem = True
            Select Case cboSelecaoRelatorio.Text
                Case "Penduras Realizadas"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.CODIGO_CLIENTE_AGRUPADO
                Case "Penduras Saldo Devedor"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_SALDO_DEVEDOR
                Case "Penduras com Crédito"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_SALDO_CREDITO
                Case "Extrato por Cliente"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_EXTRATO
                Case "Acertos de Saldo"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_ACERTO
                Case "Débitos Manuais"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_DEBITOS
                Case "Crédito Realizados"
                    opcao = TorvaBex.OpcaoAgrupamentoReccebimentosEnum.PENDURA_CREDITOS
            End Select

            ' If the company editor has no items, the method shows an error and returns before any
            ' query. The grid then keeps its previous data, but modoPaisagem has already been set
            ' to True above.
            If chkEmpresas.Properties.Items.Count <= 0 Then
                MessageBox.Show("Nenhum empresa selecionada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                'Finaliza a execução
                Exit Sub
            End If

            ' The store filter is the editor's value, converted to a string and trimmed. When that
            ' comes out empty, the next line falls back to the store id of the first licensed
            ' client.
            vendasFuncoes.Relatorios.Penduras.IdLoja = Trim(CStr(chkEmpresas.EditValue))

            If String.IsNullOrEmpty(vendasFuncoes.Relatorios.Penduras.IdLoja) Then vendasFuncoes.Relatorios.Penduras.IdLoja = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' As with courtesies, grouping by client is set before loading and the groups are
            ' expanded after loading. Rows are then ordered by id descending.
            grdViewRelatorio.Columns.Item("nomeClienteCodigo").GroupIndex = 0
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Penduras.CarregaPenduras(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcao, False, True, True)
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Penduras.CarregaPenduras(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcao, False, True, True)
            End If
            grdViewRelatorio.OptionsView.ShowGroupPanel = True
            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.Columns.Item("id").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Couvert"
    ''' <summary>
    ''' Couvert report: each case makes its period column visible and sets the grouping option. Only
    ''' "Couvert por Dia" also groups the grid, by diaPedido. The Dia, Mês and Ano cases leave pivo
    ''' at its initial value.
    ''' </summary>
    Public Sub ProdutosVendidosCouvert()
        Dim opcao As TorvaBex.opcaoAgrupamentoProdutosVendidos
        Try
            Dim pivo As String = ""
            modoPaisagem = False

            ' The chart item is hidden here, so MontaGrafico below builds a chart that this method
            ' does not show.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Select Case cboSelecaoRelatorio.Text
                Case "Couvert por Dia"
                    grdViewRelatorio.Columns("diaPedido").Visible = True
                    grdViewRelatorio.Columns.Item("diaPedido").GroupIndex = 0
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.DIA_AGRUPADO
                Case "Couvert por Mês"
                    grdViewRelatorio.Columns("mesPedido").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.MES_AGRUPADO
                Case "Couvert por Ano"
                    grdViewRelatorio.Columns("anoPedido").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.ANO_AGRUPADO
                Case "Couvert por Hora"
                    pivo = "horaCompleta"
                    grdViewRelatorio.Columns("horaCompleta").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO
                Case "Couvert por Data"
                    pivo = "dataPedido"
                    grdViewRelatorio.Columns("datahora_pedido").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.DATA_PEDIDO_AGRUPADO
                Case "Couvert por Período"
                    grdViewRelatorio.Columns("periodo").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO
                    pivo = "periodo"
                Case "Couvert por Módulo"
                    grdViewRelatorio.Columns("modulo").Visible = True
                    opcao = TorvaBex.opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO
                    pivo = "modulo"
            End Select
            ' The same product query as the period report is reused. Only the grouping option
            ' differs per case.
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcao, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcao, False, False, True, True, "", 0L, "")
            End If
            grdViewRelatorio.ExpandAllGroups()
            ' The chart field is pivo, and the value is "numero_pessoas" (headcount) rather than
            ' "total". It passes no sort flag and uses a text axis.
            MontaGrafico(pivo, "numero_pessoas", pivo, grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Area, False, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Flat listing of extra change with no grouping and no chart, ordered by valor from highest to
    ''' lowest.
    ''' </summary>
    Public Sub TrocoExtraListagem()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Troco.CarregaTrocoExtra(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False)
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.Troco.CarregaTrocoExtra(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False)
            End If
            grdViewRelatorio.Columns.Item("valor").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The pagamento argument picks payments or withdrawals. The result is a flat list with no
    ''' chart, ordered by valor descending.
    ''' </summary>
    Public Sub PagamentoRetiradaListagem(pagamento As TorvaBex.PagamentoRetiradaOpcao)
        Try
            modoPaisagem = False

            Dim opcao As TorvaBex.OpcaoAgrupamentoPagamentoRetiradaEnum
            ' Any value other than Retirada maps to PAGAMENTO_LISTAGEM. Both the original option and the
            ' derived grouping go to the query.
            If pagamento = TorvaBex.PagamentoRetiradaOpcao.Retirada Then
                opcao = TorvaBex.OpcaoAgrupamentoPagamentoRetiradaEnum.RETIRADA_LISTAGEM
            Else
                opcao = TorvaBex.OpcaoAgrupamentoPagamentoRetiradaEnum.PAGAMENTO_LISTAGEM
            End If

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.PagamentosRetiradas.CarregaPagamentosRetiradas(pagamento, TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcao, False)
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.PagamentosRetiradas.CarregaPagamentosRetiradas(pagamento, TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcao, False)
            End If
            grdViewRelatorio.Columns.Item("valor").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region


#Region "Produtos Descontados"
    ''' <summary>
    ''' Discount totals per discount group, shown with a bar chart. The store filter is always taken
    ''' from the first licensed client here, not from the company editor.
    ''' </summary>
    Public Sub ProdutosDescontosGrupoDescontoAgrupado()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
            ' Grouping by "grupo" is set before loading and the groups are expanded after loading,
            ' so the group rows exist when ExpandAllGroups runs.
            grdViewRelatorio.Columns.Item("grupo").GroupIndex = 0
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_AGRUPADO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_AGRUPADO, False, False, True, True, "", 0L, "")
            End If
            grdViewRelatorio.ExpandAllGroups()
            ' Visibility is matched on the column caption, not the field name. Only the columns
            ' captioned "Grupo do Desconto" or "Desconto Manual" stay visible, so a caption change
            ' here would hide the column.
            For cont As Integer = 0 To grdViewRelatorio.Columns.Count - 1
                If grdViewRelatorio.Columns.Item(cont).Caption = "Grupo do Desconto" Or grdViewRelatorio.Columns.Item(cont).Caption = "Desconto Manual" Then
                    grdViewRelatorio.Columns.Item(cont).Visible = True
                Else
                    grdViewRelatorio.Columns.Item(cont).Visible = False
                End If
            Next
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            ' The grid lists grouped columns first in SortInfo, so index 0 is the grouping column
            ' set above. The line throws if the view has no sort entry, and the catch then logs
            ' the error.
            column = grdViewRelatorio.SortInfo(0).Column

            ' Orders the groups by the value of the first group summary, largest first, rather
            ' than by group name. This needs at least one group summary defined on the view.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, column)

            ' Rows inside each group are ordered by desconto_manual, highest first.
            grdViewRelatorio.Columns.Item("desconto_manual").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

            ' The bar chart plots desconto_manual against desconto_grupo with ordering turned on.
            ' It uses the same data source the grid shows.
            MontaGrafico("desconto_grupo", "desconto_manual", "desconto_grupo", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Listing form of the discount report: landscape, no chart, rows grouped by desconto_grupo
    ''' with subgrupo hidden. Unlike the grouped form, it leaves all other column visibility as it
    ''' was.
    ''' </summary>
    Public Sub ProdutosDescontosGrupoDescontoListagem()
        Try
            modoPaisagem = True
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
            grdViewRelatorio.Columns.Item("desconto_grupo").GroupIndex = 0
            grdViewRelatorio.Columns.Item("subgrupo").Visible = False
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_LISTAGEM, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_GRUPO_DESCONTO_LISTAGEM, False, False, True, True, "", 0L, "")
            End If
            grdViewRelatorio.ExpandAllGroups()

            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            ' Because grouping by desconto_grupo was set before loading, index 0 of SortInfo is
            ' that column. Groups are then ordered by the first group summary, descending.
            column = grdViewRelatorio.SortInfo(0).Column

            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, column)

            ' Rows inside each discount group are ordered by desconto_manual, largest first,
            ' matching the grouped form.
            grdViewRelatorio.Columns.Item("desconto_manual").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


#End Region

End Class
