' Builds the sales report variants for manually excluded products, sold inputs, cost-of-goods
' listings and fractioned sales on one shared grid and chart. Each public Sub follows the same
' path. It sets modoPaisagem and the chart's layout visibility, configures grouping or column
' visibility on grdViewRelatorio, and loads the data source from
' vendasFuncoes.Relatorios.VendasProdutos in hour or day mode according to chkHabilitaHora. It
' then sorts the result and, in some reports, feeds the bound data to MontaGrafico. All grid
' settings persist on the shared view between calls, so each report relies on whatever state it
' does not set itself.
Imports System.Data
Imports System.Data.DataTableExtensions
Imports DevExpress.Data
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports GwEstoque
Imports TorvaBex
Imports MireVel
Imports GwEnum
Imports GwUtil
Imports DevExpress.XtraGrid.Columns
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Propriedades"

#End Region

#Region "Produto"

#Region "Produtos Excluídos"

    ''' <summary>
    ''' Shows excluded products summed by module: only the Módulo, Total and % columns stay visible,
    ''' rows are ordered by total descending, and a bar chart keyed on module is drawn.
    ''' </summary>
    Public Sub ProdutosExcluidosModuloAgrupado()
        ' Every step sits in this Try, so a failure at any point, such as a missing column name,
        ' stops the report part-way and is only logged. Settings already applied stay in place.
        Try

            modoPaisagem = False

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' Takes the store id from the first client entry of the license, so licenca.Cliente
            ' must hold at least one element or this throws into the Catch.
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Both branches make the same call and differ only in the first argument, HoraDia when
            ' the hour checkbox is ticked and DiaDia otherwise. The same pattern recurs in every
            ' report below.
            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_MODULO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_MODULO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            End If

            ' Visibility is chosen by caption after binding. A column captioned exactly "Módulo",
            ' "Total" or "%" is shown, and any other, for example one captioned "Grupo", is
            ' hidden.
            For i = 0 To grdViewRelatorio.Columns.Count - 1

                If grdViewRelatorio.Columns(i).Caption = "Módulo" Or
                    grdViewRelatorio.Columns(i).Caption = "Total" Or
                    grdViewRelatorio.Columns(i).Caption = "%" Then

                    grdViewRelatorio.Columns(i).Visible = True
                Else

                    grdViewRelatorio.Columns(i).Visible = False

                End If
            Next

            ' Columns are looked up by field name here, not by caption as in the loop above.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            ' The chart reads the same object just bound to the grid, so it reflects this report's
            ' query rather than anything previously shown.
            MontaGrafico("modulo", "total", "modulo", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows excluded products grouped by group, with the groups ordered by their first group
    ''' summary and the rows inside them ordered by total.
    ''' </summary>
    Public Sub ProdutosExcluidosGrupoSubGrupoAgrupado()
        Try
            modoPaisagem = False

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Grouping is applied before the data is bound, so the grouped column must already
            ' exist in the view's column collection at this point.
            grdViewRelatorio.Columns("grupo").GroupIndex = 0

            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_GRUPO_SUBGRUPO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            End If
            ' Holds the grouping column whose group rows will be ordered by summary value.
            Dim col As GridColumn

            For i = 0 To grdViewRelatorio.Columns.Count - 1

                ' Columns with these captions are skipped, not forced visible, so they keep
                ' whatever visibility they already had. Only the remaining columns are changed,
                ' all of them to hidden.
                If grdViewRelatorio.Columns(i).Caption = "Grupo" Or
                    grdViewRelatorio.Columns(i).Caption = "SubGrupo" Or
                    grdViewRelatorio.Columns(i).Caption = "Total" Or
                    grdViewRelatorio.Columns(i).Caption = "%" Then Continue For

                grdViewRelatorio.Columns(i).Visible = False
            Next

            ' Opens every group row so the detail rows are visible without user interaction.
            grdViewRelatorio.ExpandAllGroups()

            ' In a grouped DevExpress view the grouped columns come first in SortInfo, so index 0
            ' is the "grupo" column set above. This needs at least one grouping or sort entry, or
            ' the index fails.
            col = Me.grdViewRelatorio.SortInfo(0).Column
            ' Orders the group rows by the value of the first group summary, largest first,
            ' instead of by group name. It assumes the view defines at least one group summary.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            ' Charts the bound rows with "subgrupo" as the category field and "total" as the value
            ' field.
            MontaGrafico("subgrupo", "total", "subgrupo", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows excluded products nested by group and then subgroup, with a product chart, in the
    ''' layout selected by modoPaisagem = True.
    ''' </summary>
    Public Sub ProdutosExcluidosGrupoSubGrupoListagem()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Two grouping levels are set, group outermost and subgroup inside it. The summary
            ' sort added below applies only to SortInfo(0), the outer group level.
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1

            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            End If

            grdViewRelatorio.ExpandAllGroups()
            Dim col = Me.grdViewRelatorio.SortInfo(0).Column
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)

            ' Both the chart's value field and its third argument are "total", unlike the module
            ' and subgroup reports, which pass the category field there.
            MontaGrafico("descricao_produto", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists excluded products ungrouped and without a chart. Group and subgroup are hidden, and
    ''' the rows are ordered by total descending.
    ''' </summary>
    Public Sub ProdutosExcluidosListagem()
        Try

            modoPaisagem = True

            ' The chart area is hidden and MontaGrafico is not called, so any chart from a
            ' previous report is not rebuilt here.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            ' Only hides the columns. Any GroupIndex a previous report set on them is left
            ' unchanged here.
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False

            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_LISTAGEM_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            End If

            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same query as the group/subgroup listing of excluded products but shows it flat,
    ''' with group and subgroup hidden. Rows and chart are both ordered by total descending.
    ''' </summary>
    Public Sub ProdutosExcluidosAgrupado()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False

            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0, "")
            End If

            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

            MontaGrafico("descricao_produto", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "Produtos Vendidos"

#Region "Produtos Vendidos Insumos"

    ''' <summary>
    ''' Lists sold inputs grouped by supplier name, with no chart, with group summaries ordering the
    ''' suppliers and the group panel shown.
    ''' </summary>
    Public Sub ProdutosVendidosInsumosFornecedorListagem()
        Try
            modoPaisagem = False


            ' None of the input reports assigns IdLoja, so the query runs with whatever value the
            ' shared VendasProdutos object already holds.
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            ' Setting GroupIndex 0 makes the supplier column the first SortInfo entry, which the
            ' summary sort below picks up.
            grdViewRelatorio.Columns("fantasia_fornecedor").GroupIndex = 0


            If chkHabilitaHora.Checked = True Then
                ' Input reports call InsumosVendidos with a single grouping enum instead of the
                ' longer ProdutosVendidos argument list.
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_LISTAGEM)

            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_LISTAGEM)

            End If

            grdViewRelatorio.ExpandAllGroups()
            Dim col = Me.grdViewRelatorio.SortInfo(0).Column
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)
            ' Exposes the group panel so the user can regroup the grid by dragging column headers.
            grdViewRelatorio.OptionsView.ShowGroupPanel = True


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the supplier report, but the inputs are grouped by the name of the main
    ''' product they were sold under.
    ''' </summary>
    Public Sub ProdutosVendidosInsumosProdutoPrincipalListagem()
        Try
            modoPaisagem = False


            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            grdViewRelatorio.Columns("nome_produto_principal").GroupIndex = 0


            If chkHabilitaHora.Checked = True Then
                ' CODIGO_PRODUTO_VENDA_LISTAGEM selects the rows carrying nome_produto_principal,
                ' the column grouped on above.
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_VENDA_LISTAGEM)

            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_VENDA_LISTAGEM)

            End If

            grdViewRelatorio.ExpandAllGroups()
            Dim col = Me.grdViewRelatorio.SortInfo(0).Column
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Groups sold inputs by group and then subgroup. The outer group level is ordered by its first
    ''' summary, largest first.
    ''' </summary>
    Public Sub ProdutosVendidosInsumosGrupoSubgrupoListagem()
        Try
            modoPaisagem = False

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1


            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO)

            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO)

            End If

            grdViewRelatorio.ExpandAllGroups()
            Dim col = Me.grdViewRelatorio.SortInfo(0).Column
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same InsumosVendidos option as the group/subgroup input report but shows the rows
    ''' flat, with group and subgroup hidden and rows ordered by total descending.
    ''' </summary>
    Public Sub ProdutosVendidosInsumosListagem()
        Try
            modoPaisagem = False

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False

            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO)

            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.InsumosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO)

            End If
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows cost-of-goods figures nested by group and subgroup. Cost, profit/loss and CMV
    ''' percentage columns are turned on after the data is bound.
    ''' </summary>
    Public Sub ProdutosVendidosCmvGrupoSubGrupoListagemAbc()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1

            If chkHabilitaHora.Checked = True Then
                ' The third argument is False here, whereas the excluded-product reports pass
                ' True. The remaining arguments are identical.
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

            ' These cost columns are enabled explicitly, so they appear regardless of what a
            ' previous report left them as.
            grdViewRelatorio.Columns("custo").Visible = True
            grdViewRelatorio.Columns("lucro_prejuizo").Visible = True
            grdViewRelatorio.Columns("porcentagemCmv").Visible = True

            grdViewRelatorio.ExpandAllGroups()
            Dim col = Me.grdViewRelatorio.SortInfo(0).Column
            ' Groups are ordered by the first group summary, descending, on the outer "grupo"
            ' level only.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, col)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Same query as the grouped cost report, shown ungrouped. It sets no sort order and builds no
    ''' chart.
    ''' </summary>
    Public Sub ProdutosVendidosCmvListagemAbc()
        Try

            modoPaisagem = True

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False

            ' Here the cost columns are switched on before the data source is assigned, the
            ' reverse of the grouped cost report's order.
            grdViewRelatorio.Columns("custo").Visible = True
            grdViewRelatorio.Columns("lucro_prejuizo").Visible = True
            grdViewRelatorio.Columns("porcentagemCmv").Visible = True


            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists fractioned product sales by product with a bar chart of the "contador" column, ordered
    ''' by that count descending.
    ''' </summary>
    Public Sub ProdutosVendidosFracionadoListagem()
        Try
            Dim dtDados As New System.Data.DataTable
            modoPaisagem = True

            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' IdLoja is not assigned in this method either, so the query uses the value left on
            ' VendasProdutos by earlier calls.
            If chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.HoraDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_VENDA_AGRUPADO_FRACIONADO, False, False, True, True, "", 0, "")
            Else

                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DiaDia, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_VENDA_AGRUPADO_FRACIONADO, False, False, True, True, "", 0, "")
            End If

            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False
            ' The "contador" column is forced visible and becomes the sort key, so the product
            ' with the highest count is listed first.
            grdViewRelatorio.Columns("contador").Visible = True
            grdViewRelatorio.Columns("contador").SortOrder = ColumnSortOrder.Descending
            ' Charts the count per product description. The seventh argument is False here, while
            ' every other chart call in these reports passes True.
            MontaGrafico("descricao_produto", "contador", "descricao_produto", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, False, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            ' As in every report, the error goes to GravaErroGeral with True, and any settings
            ' applied before the failure remain on the shared grid.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#End Region
End Class
