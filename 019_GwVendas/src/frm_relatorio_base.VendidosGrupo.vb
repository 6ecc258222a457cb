' Builds the product-sales report variants of the form, each binding the shared grid
' grdControlRelatorio to the result of vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos
' and then reshaping grdViewRelatorio. Every variant follows the same path: set modoPaisagem, set
' the chart item's visibility, pick the query mode from chkHabilitaHora, bind the data, adjust
' columns, grouping and sorting, then pass the bound data to MontaGrafico, except the ABC listing.
' The grouped variants request data already aggregated by subgroup, group or both and hide other
' columns, while the listing variants request CODIGO_PRODUTO_AGRUPAMENTO data and group it inside
' the grid. All methods share one grid, view and chart item, and any exception goes to
' funcoesLocais.GravaErroGeral instead of propagating.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VENDAS POR PRODUTOS"

#Region "produtos vendidos"
    ''' <summary>
    ''' Subgroup summary: the report shows only SubGrupo, Total and %, with groups sorted by their
    ''' summary in descending order and a bar chart of total per subgroup.
    ''' </summary>
    Sub ProdutosVendidosSubGrupoAgrupado()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If
            ' Hides each column whose caption is not one of the three listed. An empty string
            ' passes through the loop untouched, and a caption that differs in any character is
            ' hidden too.
            For i = 0 To grdViewRelatorio.Columns.Count - 1
                If grdViewRelatorio.Columns(i).Caption = "SubGrupo" Or grdViewRelatorio.Columns(i).Caption = "Total" Or grdViewRelatorio.Columns(i).Caption = "%" Then
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next

            ' On screen every group is opened. Setting OptionsPrint.ExpandAllGroups to False
            ' afterwards makes printing follow this expanded state rather than forcing the
            ' expansion itself.
            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.OptionsPrint.ExpandAllGroups = False
            grdViewRelatorio.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.GroupRow.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.FooterPanel.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.HeaderPanel.BackColor = Color.White
            ' Rebuilds the footer print font with the same family at size 10, in points by
            ' default, dropping any previous size or style.
            grdViewRelatorio.AppearancePrint.FooterPanel.Font = New Font(Me.grdViewRelatorio.AppearancePrint.FooterPanel.Font.FontFamily.Name, 10)

            'OCULTAR OS CONTORNOS DOS GRUPOS ABERTOS
            grdViewRelatorio.OptionsView.ShowGroupExpandCollapseButtons = False
            ' Sorting total descending must come before SortInfo(0) is read. If no column is
            ' grouped, this sort is the first entry in SortInfo, so the next lines depend on it.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending
            ' Takes the first sort entry as the column whose groups are ordered by summary. If
            ' SortInfo is empty or GroupSummary has no item, the indexer throws and the Catch
            ' below logs the error.
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            ' Orders the groups of that column by the first group summary, largest first. Example:
            ' groups with summaries 500 and 1200 print as 1200 then 500.
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            ' Freezes column order and turns off user sorting so the layout set above cannot be
            ' changed by clicks. Each name must exist in the view, or the access fails and the
            ' Catch logs it.
            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("grupo").OptionsColumn.AllowSort = DefaultBoolean.False
            ' The chart uses subgrupo as argument, total as value and total as ordering,
            ' descending, as bars, over the same DataSource the grid just received.
            MontaGrafico("subgrupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            ' Any failure above, including a missing column name, ends the method here. The steps
            ' already run stay applied to the view.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Subgroup listing: modoPaisagem becomes True, the per-product data is grouped by subgrupo in
    ''' the grid, and the group panel is shown. No columns are hidden here.
    ''' </summary>
    Sub ProdutosVendidosSubGrupoListagem()
        Try
            modoPaisagem = True
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If

            ' Grouping subgrupo at index 0 places it first in SortInfo, so SortInfo(0) below
            ' returns subgrupo and the group summary sort applies to its groups.
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 0
            grdViewRelatorio.ExpandAllGroups()
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True
            ' Same chart call as the grouped subgroup report, drawn from the ungrouped per-product
            ' data.
            MontaGrafico("subgrupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Grupos"
    ''' <summary>
    ''' Group summary: mirrors the subgroup version with Grupo in place of SubGrupo and
    ''' GRUPO_AGRUPAMENTO as the query grouping.
    ''' </summary>
    Sub ProdutosVendidosGrupoAgrupado()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.GRUPO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.GRUPO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If

            ' Keeps only Grupo, Total and %; subgrupo is hidden here, but its move and sort
            ' options are still set below.
            For i = 0 To grdViewRelatorio.Columns.Count - 1
                If grdViewRelatorio.Columns(i).Caption = "Grupo" Or grdViewRelatorio.Columns(i).Caption = "Total" Or grdViewRelatorio.Columns(i).Caption = "%" Then
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next

            grdViewRelatorio.ExpandAllGroups()
            grdViewRelatorio.OptionsPrint.ExpandAllGroups = False
            grdViewRelatorio.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.GroupRow.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.FooterPanel.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.HeaderPanel.BackColor = Color.White
            grdViewRelatorio.AppearancePrint.FooterPanel.Font = New Font(Me.grdViewRelatorio.AppearancePrint.FooterPanel.Font.FontFamily.Name, 10)

            'OCULTAR OS CONTORNOS DOS GRUPOS ABERTOS
            grdViewRelatorio.OptionsView.ShowGroupExpandCollapseButtons = False
            ' Same order as in the subgroup variant: the descending sort on total must exist
            ' before SortInfo(0) is read.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            ' The subgrupo column is still looked up here, so it must exist in the view even
            ' though this report hides it.
            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("grupo").OptionsColumn.AllowSort = DefaultBoolean.False
            ' The chart argument is grupo, so bars show total per group.
            MontaGrafico("grupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Group listing: per-product data grouped by grupo in the grid, with the group panel visible.
    ''' </summary>
    Sub ProdutosVendidosGrupoListagem()
        Try
            modoPaisagem = True
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If

            ' Making grupo the first group column puts it at SortInfo(0), so its groups are the
            ' ones ordered by the first group summary, descending.
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            grdViewRelatorio.ExpandAllGroups()
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True
            MontaGrafico("grupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "grupo e subgrupo"
    ''' <summary>
    ''' Group and subgroup summary: data aggregated by GRUPO_SUBGRUPO_AGRUPADO, grouped in the grid
    ''' by grupo, with four columns kept visible.
    ''' </summary>
    Sub ProdutosVendidosGrupoSubGrupoAgrupado()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.GRUPO_SUBGRUPO_AGRUPADO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.GRUPO_SUBGRUPO_AGRUPADO, False, False, True, True, "", 0L, "")
            End If

            ' grupo is grouped before the loop runs, so it is still subject to the caption check.
            ' It keeps Visible True because its caption Grupo is in the list.
            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            For i = 0 To grdViewRelatorio.Columns.Count - 1
                If grdViewRelatorio.Columns(i).Caption = "Grupo" Or grdViewRelatorio.Columns(i).Caption = "SubGrupo" Or
                    grdViewRelatorio.Columns(i).Caption = "Total" Or grdViewRelatorio.Columns(i).Caption = "%" Then
                Else
                    grdViewRelatorio.Columns(i).Visible = False
                End If
            Next

            grdViewRelatorio.ExpandAllGroups()

            'OCULTAR OS CONTORNOS DOS GRUPOS ABERTOS
            grdViewRelatorio.OptionsView.ShowGroupExpandCollapseButtons = False
            ' Because grupo is already grouped, SortInfo(0) below is grupo rather than total, and
            ' the summary ordering applies to the grupo groups.
            grdViewRelatorio.Columns("total").SortOrder = ColumnSortOrder.Descending
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            ' Unlike the other summary reports, this one shows the group panel and does not change
            ' print colors or footer font, so the print appearance left by an earlier call stays
            ' as it was.
            grdViewRelatorio.OptionsView.ShowGroupPanel = True

            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowMove = False
            grdViewRelatorio.Columns("subgrupo").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("total").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("porcentagem").OptionsColumn.AllowSort = DefaultBoolean.False
            grdViewRelatorio.Columns("grupo").OptionsColumn.AllowSort = DefaultBoolean.False

            ' The chart is built by subgrupo even though the grid groups by grupo, so each bar is
            ' one subgroup row from the data.
            MontaGrafico("subgrupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Two-level listing: per-product rows grouped first by grupo and then by subgrupo.
    ''' </summary>
    Sub ProdutosVendidosGrupoSubGrupoListagem()
        Try
            modoPaisagem = True
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If

            grdViewRelatorio.Columns("grupo").GroupIndex = 0
            ' grupo at level 0 and subgrupo at level 1. SortInfo(0) is grupo, so only the
            ' top-level groups are ordered by the first group summary.
            grdViewRelatorio.Columns("subgrupo").GroupIndex = 1
            grdViewRelatorio.ExpandAllGroups()
            Dim column As DevExpress.XtraGrid.Columns.GridColumn = grdViewRelatorio.SortInfo(0).Column
            grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), ColumnSortOrder.Descending, column)
            grdViewRelatorio.OptionsView.ShowGroupPanel = True
            ' The chart argument is subgrupo, taken from the same per-product DataSource the grid
            ' groups.
            MontaGrafico("subgrupo", "total", "total", grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, DevExpress.XtraCharts.ViewType.Bar, True, TipoVariavelEnum.TEXTO)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

#Region "produtos vendidos ABC"
    ''' <summary>
    ''' ABC listing: hides the chart item and the group and subgroup columns, then binds per-product
    ''' data. It sets no grouping, sorting or chart, so those come from the view's current state.
    ''' </summary>
    Sub ProdutosVendidosListagemAbc()
        Try
            modoPaisagem = False
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' The two columns are hidden before binding, so both names must already exist in the
            ' view at this point, or the access fails and the Catch logs it.
            grdViewRelatorio.Columns("grupo").Visible = False
            grdViewRelatorio.Columns("subgrupo").Visible = False

            If Me.chkHabilitaHora.Checked = True Then
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.APARTIRDEHORARIO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            Else
                grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.TODOSOSDIAS, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0L, "")
            End If
        Catch ex As Exception
            ' On error the chart stays hidden and the columns stay hidden, since those steps ran
            ' before the query.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#End Region

End Class
