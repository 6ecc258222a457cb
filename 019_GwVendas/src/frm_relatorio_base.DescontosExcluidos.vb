' Fills the form's shared report grid and chart with product discount reports and product deletion
' reports, one method per report layout. Each method follows the same order: set modoPaisagem and
' the chart's layout visibility, copy the store id from the license into the sales report service,
' arrange grouping or column visibility, load rows with ProdutosVendidos, then sort and call
' MontaGrafico with that same DataSource. The date basis comes from chkHabilitaHora: checked
' queries by DATA_PEDIDO, unchecked by DATA_SISTEMA. None of the methods clears grouping, column
' visibility or group-summary sorting left by an earlier call; each only adds to the grid's
' current state. Any exception is passed to GravaErroGeral instead of reaching the caller.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Utils

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Discount report grouped by grupo only, with one chart bar per subgrupo; only four columns,
    ''' chosen by caption, stay visible.
    ''' </summary>
    Sub ProdutosDescontosGrupoSubGrupoAgrupado()
        Try

            modoPaisagem = False

            lciGrafico.Visibility = LayoutVisibility.Always

            ' Assigned before ProdutosVendidos is called; only the license's first client entry,
            ' Cliente(0), supplies the store id.
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Grouping is set before the DataSource is assigned. DevExpress places grouped columns
            ' at the front of SortInfo, so SortInfo(0) below returns this grupo column.
            grdViewRelatorio.Columns("grupo").GroupIndex = 0

            ' The checkbox decides only the date basis of the query; every other argument is
            ' identical in both branches.
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_GRUPO_SUBGRUPO_AGRUPADO, False, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_GRUPO_SUBGRUPO_AGRUPADO, False, False, True, True, "", 0, "")

            End If
            ' Opens every group row so the detail rows are shown without the user expanding each
            ' group.
            grdViewRelatorio.ExpandAllGroups()


            Dim n As GridColumn

            ' Shows a column only if its caption is exactly one of the four listed and hides every
            ' other column, including any column an earlier report made visible. Matching is by
            ' caption, not field name, so changing a caption hides that column here.
            For i As Integer = 0 To grdViewRelatorio.Columns.Count - 1 Step 1
                If (grdViewRelatorio.Columns.Item(i).Caption = "Grupo") Or
                    (grdViewRelatorio.Columns.Item(i).Caption = "SubGrupo") Or
                     (grdViewRelatorio.Columns.Item(i).Caption = "Desconto Manual") Or
                      (grdViewRelatorio.Columns.Item(i).Caption = "%2") Then
                    grdViewRelatorio.Columns(i).Visible = True
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next i


            ' With grupo as the only grouping, n is the grupo column; if the view had no sort or
            ' group column, this index would fail and the Catch would log it.
            n = grdViewRelatorio.SortInfo(0).Column


            ' Orders the grupo groups by the view's first group summary, largest first: a group
            ' whose summary is 300 is listed above one whose summary is 120. GroupSummary(0) must
            ' already exist on the view, and each call adds another entry to GroupSummarySortInfo.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, n)
            ' Inside each group, rows are ordered by desconto_manual, highest first.
            grdViewRelatorio.Columns("desconto_manual").SortOrder = ColumnSortOrder.Descending

            ' The chart reads the same DataSource as the grid, passing subgrupo and
            ' desconto_manual as field names and asking for descending bars.
            MontaGrafico(
              "subgrupo",
              "desconto_manual",
               "subgrupo",
               grdControlRelatorio.DataSource,
               OrdenacaoGeralEnum.DESC,
               DevExpress.XtraCharts.ViewType.Bar,
                True,
               TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            ' Any failure in the steps above ends here, so the grid may be left partly configured.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Discount report grouped on two levels, grupo then subgrupo; unlike the grouped-by-grupo
    ''' variant, it leaves column visibility unchanged.
    ''' </summary>
    Sub ProdutosDescontosGrupoSubGrupoListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            ' GroupIndex 1 nests subgrupo inside grupo, so each grupo group contains its subgrupo
            ' groups, which in turn hold the rows.
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1

            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_CODIGO_PRODUTO, False, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_CODIGO_PRODUTO, False, False, True, True, "", 0, "")
            End If
            grdViewRelatorio.ExpandAllGroups()

            ' s is the grupo column, so the summary ordering below applies to the outer grupo
            ' level only; the subgrupo level is not named in this entry.
            Dim s As GridColumn = grdViewRelatorio.SortInfo(0).Column

            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, s)
            ' Rows inside the innermost groups are ordered by desconto_manual, highest first.
            grdViewRelatorio.Columns("desconto_manual").SortOrder = ColumnSortOrder.Descending

            MontaGrafico(
  "subgrupo",
  "desconto_manual",
   "subgrupo",
   grdControlRelatorio.DataSource,
   OrdenacaoGeralEnum.DESC,
   DevExpress.XtraCharts.ViewType.Bar,
   True,
   TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Per-product discount report with no grouping set here; it hides the grupo, subgrupo and
    ''' desconto_valor_digitado columns and charts one bar per descricao_produto.
    ''' </summary>
    Sub ProdutosDescontosAgrupado()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Always


            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Columns are addressed by field name; if a field is absent, the resulting exception
            ' is caught and logged like any other failure.
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            grdViewRelatorio.Columns("desconto_valor_digitado").Visible = False


            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_CODIGO_PRODUTO, False, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_AGRUPADO_CODIGO_PRODUTO, False, False, True, True, "", 0, "")

            End If

            ' Rows are ordered by desconto_manual, highest first.
            grdViewRelatorio.Columns("desconto_manual").SortOrder = ColumnSortOrder.Descending

            ' Bars are built from descricao_produto against desconto_manual, drawn from the same
            ' rows the grid shows.
            MontaGrafico(
  "descricao_produto",
  "desconto_manual",
   "descricao_produto",
   grdControlRelatorio.DataSource,
   OrdenacaoGeralEnum.DESC,
   DevExpress.XtraCharts.ViewType.Bar,
    True,
   TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Flat discount listing with the chart hidden; it is the only discount report here that does
    ''' not call MontaGrafico.
    ''' </summary>
    Sub ProdutosDescontosListagem()
        Try

            modoPaisagem = True

            ' Hides the chart's layout item, so the grid gets the space.
            lciGrafico.Visibility = LayoutVisibility.Never

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_LISTAGEM, False, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.DESCONTOS_LISTAGEM, False, False, True, True, "", 0, "")

            End If


            ' Listing rows are ordered by desconto_manual, highest first.
            grdViewRelatorio.Columns("desconto_manual").SortOrder = ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion report grouped by grupo then subgrupo. Every deletion report here passes True as
    ''' the query's third argument, while the discount reports pass False.
    ''' </summary>
    Sub ProdutosExcluidosDesistenciaBalcaoGrupoSubGrupoListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Always


            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1


            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")

            End If
            ' Expanded after the DataSource is set, so the newly built groups are opened.
            grdViewRelatorio.ExpandAllGroups()

            ' s is the outer grupo column, because grupo has GroupIndex 0.
            Dim s As GridColumn = grdViewRelatorio.SortInfo(0).Column


            ' Orders grupo groups by the first group summary, largest first; as with the discount
            ' reports, the summary item must already exist on the view.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, s)
            ' Deletion reports rank rows by total instead of desconto_manual.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending


            ' Chart bars per subgrupo against total, descending.
            MontaGrafico(
   "subgrupo",
   "total",
    "subgrupo",
    grdControlRelatorio.DataSource,
    OrdenacaoGeralEnum.DESC,
    DevExpress.XtraCharts.ViewType.Bar,
    True,
    TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion report grouped by grupo, keeping only the Grupo, SubGrupo, Total and % columns.
    ''' Here the groups are expanded after the visibility loop rather than before it.
    ''' </summary>
    Sub ProdutosExcluidosDesistenciaBalcaoGrupoSubGrupoAgrupado()
        Try

            modoPaisagem = False

            lciGrafico.Visibility = LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewRelatorio.Columns("grupo").GroupIndex = 0

            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")

            End If


            Dim n As GridColumn

            ' Only these four captions stay visible; every other column is hidden, whatever an
            ' earlier report set.
            For i As Integer = 0 To grdViewRelatorio.Columns.Count - 1 Step 1
                If (grdViewRelatorio.Columns.Item(i).Caption = "Grupo") Or
                 (grdViewRelatorio.Columns.Item(i).Caption = "SubGrupo") Or
                  (grdViewRelatorio.Columns.Item(i).Caption = "Total") Or
                  (grdViewRelatorio.Columns.Item(i).Caption = "%") Then
                    grdViewRelatorio.Columns(i).Visible = True
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next i

            grdViewRelatorio.ExpandAllGroups()

            ' n is the grupo column, the only grouped column this method sets.
            n = grdViewRelatorio.SortInfo(0).Column


            ' The grupo groups with the largest first group summary come first; for example,
            ' summaries of 50 and 80 put the 80 group on top.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, n)
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            MontaGrafico(
  "subgrupo",
  "total",
   "subgrupo",
   grdControlRelatorio.DataSource,
   OrdenacaoGeralEnum.DESC,
   DevExpress.XtraCharts.ViewType.Bar,
    True,
   TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Per-product deletion report with the chart's layout item hidden. MontaGrafico is still
    ''' called with descricao_produto and total, so the chart is filled even though it is not shown.
    ''' </summary>
    Sub ProdutosExcluidosDesistenciaBalcaoAgrupado()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Never

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Hides the group columns without changing their GroupIndex.
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")

            End If



            ' Rows are ordered by total, highest first.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            MontaGrafico(
"descricao_produto",
"total",
"descricao_produto",
grdControlRelatorio.DataSource,
OrdenacaoGeralEnum.DESC,
DevExpress.XtraCharts.ViewType.Bar,
 True,
TipoVariavelEnum.TEXTO)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion listing with no chart call. Only the grid is set up, sorted by total.
    ''' </summary>
    Sub ProdutosExcluidosDesistenciaBalcaoListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Never
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0, "")
            End If

            ' Sorting by total descending is the only ordering applied; no group summary sort is
            ' added.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion totals per period with no grouping; only the Período, Total and % columns stay
    ''' visible, and the chart has one bar per periodo.
    ''' </summary>
    Sub ProdutosExcluidosPeriodoAgrupado()
        Dim n As GridColumn
        Try

            modoPaisagem = False

            lciGrafico.Visibility = LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_PERIODO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_PERIODO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")

            End If

            For i As Integer = 0 To grdViewRelatorio.Columns.Count - 1 Step 1
                ' Captions must match exactly, including the accent in Período.
                If (grdViewRelatorio.Columns.Item(i).Caption = "Período") Or
                     (grdViewRelatorio.Columns.Item(i).Caption = "Total") Or
                      (grdViewRelatorio.Columns.Item(i).Caption = "%") Then
                    grdViewRelatorio.Columns(i).Visible = True
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next i

            ' Periods are ordered by total, highest first, in both grid and chart.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            ' Chart bars per periodo against total, descending.
            MontaGrafico(
  "periodo",
  "total",
   "periodo",
   grdControlRelatorio.DataSource,
   OrdenacaoGeralEnum.DESC,
   DevExpress.XtraCharts.ViewType.Bar,
   True,
   TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion listing grouped by periodo, while the chart is drawn per modulo; the grid and the
    ''' chart group the same rows by different fields.
    ''' </summary>
    Sub ProdutosExcluidosPeriodoListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' GroupIndex 0 makes periodo the outer group and the column that SortInfo(0) returns
            ' below.
            grdViewRelatorio.Columns("periodo").GroupIndex = 0


            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")

            End If

            grdViewRelatorio.ExpandAllGroups()

            ' s is the periodo column.
            Dim s As GridColumn = grdViewRelatorio.SortInfo(0).Column

            ' Orders period groups by the first group summary, largest first.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, s)
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            MontaGrafico(
                "modulo",
                "total",
                "modulo",
                grdControlRelatorio.DataSource,
                OrdenacaoGeralEnum.DESC,
                DevExpress.XtraCharts.ViewType.Bar,
                True,
                TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion listing grouped by modulo. It uses the same query option as the period listing and
    ''' differs only in the grouping column.
    ''' </summary>
    Sub ProdutosExcluidosModuloListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' modulo becomes the outer group, so both the grid groups and the chart bars are per
            ' modulo.
            grdViewRelatorio.Columns("modulo").GroupIndex = 0

            If chkHabilitaHora.Checked Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_PEDIDO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.DATA_SISTEMA, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")

            End If

            grdViewRelatorio.ExpandAllGroups()

            ' s is the modulo column set as GroupIndex 0 above.
            Dim s As GridColumn = grdViewRelatorio.SortInfo(0).Column


            ' Modules with the largest first group summary come first: a module summing 40 is
            ' listed before one summing 15.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, s)

            ' Inside each module group, rows are ordered by total, highest first.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending


            MontaGrafico(
            "modulo",
            "total",
            "modulo",
            grdControlRelatorio.DataSource,
            OrdenacaoGeralEnum.DESC,
            DevExpress.XtraCharts.ViewType.Bar,
            True,
            TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            ' Errors are logged through GravaErroGeral; the caller receives no exception.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
