' Builds the product-sales reports that pair the shared report grid with a chart. Reports come in
' two kinds per dimension (client, attendant, period, module, hour of order). The "Agrupado" kind
' keeps only the dimension, total and percentage columns. The "Listagem" kind groups the detail
' rows by the dimension and orders the groups by a summary value. Every method follows the same
' order: set the form field modoPaisagem, make the chart item visible, bind the query result to
' grdControlRelatorio, shape grdViewRelatorio by column, then call MontaGrafico on that same
' DataSource. The column steps must come after binding because they look columns up by field name
' or caption. Any exception is handed to GravaErroGeral instead of propagating to the caller.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ExcelDataReader
Imports GwCadastro
Imports MireVel
Imports GwContoles
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwFormControles
Imports GwLicenca
Imports GwNFeDll
Imports GwTef
Imports CytaRio
Imports TorvaBex
Imports Newtonsoft.Json
Imports System.Data.Entity
Imports System.Data.SqlClient
Imports GwDllNFC.Nfce
Imports System.Linq
Imports ACBrNFe.Classes.Enumerado
Imports ACBrNFe.Classes
Imports ACBrNFe
Imports GwUtil
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Client summary report: one row per client with its total and percentage, largest total
    ''' first, plus a bar chart of the same rows.
    ''' </summary>
    Public Sub ProdutosVendidosClienteAgrupado()
        Try
            ' Summary reports set modoPaisagem to False and listing reports set it to True; the
            ' field is shared form state that other code reads.
            modoPaisagem = False
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' The checkbox only switches the first argument between DATA_PEDIDO and DATA_SISTEMA;
            ' all other arguments match in both branches. Only the two client reports pass
            ' chkSomenteVendaComClienteVinculado as the fourth argument; the other reports pass
            ' False there.
            If (chkHabilitaHora.Checked = True) Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.CLIENTE_AGRUPADO, False, chkSomenteVendaComClienteVinculado.Checked, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.CLIENTE_AGRUPADO, False, chkSomenteVendaComClienteVinculado.Checked, True, True, "", 0, "")
            End If

            ' Visibility is decided by caption text, not field name, and the comparison is exact.
            ' A column whose caption differs even in accent or case is hidden, so only the columns
            ' captioned "Nome Cliente", "Total" and "%" remain.
            For j As Integer = 0 To Me.grdViewRelatorio.Columns.Count - 1

                If (Me.grdViewRelatorio.Columns(j).Caption = "Nome Cliente" Or Me.grdViewRelatorio.Columns(j).Caption = "Total" Or Me.grdViewRelatorio.Columns(j).Caption = "%") Then
                    Me.grdViewRelatorio.Columns(j).Visible = True
                Else
                    Me.grdViewRelatorio.Columns(j).Visible = False
                End If
            Next
            ' The sort is set by field name "total". It runs after the caption loop, so it also
            ' applies if that column's caption does not match "Total" and the loop hid it.
            Me.grdViewRelatorio.Columns("total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            ' Chart categories and series both come from nomeClienteComCodigo, with values from
            ' total. The chart is given DESC separately because it reads the DataSource directly
            ' and ignores the grid's sort.
            Me.MontaGrafico("nomeClienteComCodigo", "total", "nomeClienteComCodigo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Client listing report: every detail row stays visible, grouped under its client. Groups are
    ''' ordered by their summary value rather than by client name.
    ''' </summary>
    Public Sub ProdutosVendidosClienteListagem()
        Try
            modoPaisagem = True
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If chkHabilitaHora.Checked = True Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.CLIENTE_LISTAGEM, False, chkSomenteVendaComClienteVinculado.Checked, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.CLIENTE_LISTAGEM, False, chkSomenteVendaComClienteVinculado.Checked, True, True, "", 0, "")
            End If

            ' Only grupo and subgrupo are hidden here. Every other bound column keeps its default
            ' visibility, unlike in the summary reports.
            Me.grdViewRelatorio.Columns("grupo").Visible = False
            Me.grdViewRelatorio.Columns("subgrupo").Visible = False
            ' GroupIndex 0 makes this field the first and only grouping level set here.
            Me.grdViewRelatorio.Columns("nomeClienteComCodigo").GroupIndex = 0
            ' Groups are collapsed by default, so without this the listing would show only group
            ' headers.
            Me.grdViewRelatorio.ExpandAllGroups()

            ' A grouped column is placed first in SortInfo, so index 0 returns the client column
            ' just grouped above. If no column were sorted, this index would throw and the Catch
            ' would report it.
            Dim colSort As DevExpress.XtraGrid.Columns.GridColumn = Me.grdViewRelatorio.SortInfo(0).Column

            ' Orders the client groups by the first group summary item, descending. For example, a
            ' client whose group summary is 900 comes before one with 300. This assumes
            ' GroupSummary already holds at least one item, because none is added here.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, colSort)
            Me.grdViewRelatorio.OptionsView.ShowGroupPanel = True

            Me.MontaGrafico("nomeClienteComCodigo", "total", "nomeClienteComCodigo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Attendant summary report. It matches the client summary except for the grouping option, the
    ''' visible caption "Nome Atendente" and the nome_atendente chart field, and it never filters by
    ''' linked client.
    ''' </summary>
    Public Sub ProdutosVendidosAtendenteAgrupado()
        Try
            modoPaisagem = False
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' Passes False for the fourth argument, so the linked-client checkbox has no effect on
            ' attendant reports.
            If (chkHabilitaHora.Checked = True) Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

            ' Keeps only the columns captioned "Nome Atendente", "Total" and "%", using the same
            ' exact caption match as the client summary.
            For j As Integer = 0 To Me.grdViewRelatorio.Columns.Count - 1

                If (Me.grdViewRelatorio.Columns(j).Caption = "Nome Atendente" Or Me.grdViewRelatorio.Columns(j).Caption = "Total" Or Me.grdViewRelatorio.Columns(j).Caption = "%") Then
                    Me.grdViewRelatorio.Columns(j).Visible = True
                Else
                    Me.grdViewRelatorio.Columns(j).Visible = False
                End If
            Next
            Me.grdViewRelatorio.Columns("total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            ' Bar chart of total per attendant, highest first.
            Me.MontaGrafico("nome_atendente", "total", "nome_atendente", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Attendant listing report: detail rows grouped by nome_atendente, with groups ordered by the
    ''' first group summary, descending.
    ''' </summary>
    Public Sub ProdutosVendidosAtendenteListagem()
        Try
            modoPaisagem = True
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If chkHabilitaHora.Checked = True Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.ATENDENTE_LISTAGEM, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.ATENDENTE_LISTAGEM, False, False, True, True, "", 0, "")
            End If

            Me.grdViewRelatorio.Columns("grupo").Visible = False
            Me.grdViewRelatorio.Columns("subgrupo").Visible = False
            ' Grouping must be set before SortInfo(0) is read below; otherwise index 0 would not
            ' be the attendant column.
            Me.grdViewRelatorio.Columns("nome_atendente").GroupIndex = 0
            Me.grdViewRelatorio.ExpandAllGroups()

            Dim colSort As DevExpress.XtraGrid.Columns.GridColumn = Me.grdViewRelatorio.SortInfo(0).Column

            ' Groups are ranked by the first group summary item, descending, which uses the same
            ' precondition that GroupSummary is not empty.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, colSort)
            Me.grdViewRelatorio.OptionsView.ShowGroupPanel = True

            Me.MontaGrafico("nome_atendente", "total", "nome_atendente", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Period summary report: one row per periodo with its total and percentage, and a bar chart
    ''' ordered by descending total.
    ''' </summary>
    Public Sub ProdutosVendidosPeriodoAgrupado()
        Try
            modoPaisagem = False
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            If (chkHabilitaHora.Checked = True) Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

            For j As Integer = 0 To Me.grdViewRelatorio.Columns.Count - 1

                ' "Período" must match the column caption exactly, including the accented í, or
                ' the period column is hidden.
                If (Me.grdViewRelatorio.Columns(j).Caption = "Período" Or Me.grdViewRelatorio.Columns(j).Caption = "Total" Or Me.grdViewRelatorio.Columns(j).Caption = "%") Then
                    Me.grdViewRelatorio.Columns(j).Visible = True
                Else
                    Me.grdViewRelatorio.Columns(j).Visible = False
                End If
            Next
            Me.grdViewRelatorio.Columns("total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            ' The chart uses periodo as text, so periods are placed by their total rather than in
            ' chronological order.
            Me.MontaGrafico("periodo", "total", "periodo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Period listing report: detail rows grouped by periodo, with groups ordered by the first
    ''' group summary, descending.
    ''' </summary>
    Public Sub ProdutosVendidosPeriodoListagem()
        Try
            modoPaisagem = True
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If chkHabilitaHora.Checked = True Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.PERIODO_LISTAGEM, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.PERIODO_LISTAGEM, False, False, True, True, "", 0, "")
            End If

            Me.grdViewRelatorio.Columns("grupo").Visible = False
            Me.grdViewRelatorio.Columns("subgrupo").Visible = False
            ' Sets periodo as the single grouping level before the sort column is read.
            Me.grdViewRelatorio.Columns("periodo").GroupIndex = 0
            Me.grdViewRelatorio.ExpandAllGroups()

            Dim colSort As DevExpress.XtraGrid.Columns.GridColumn = Me.grdViewRelatorio.SortInfo(0).Column

            ' Uses the same descending group ordering as the other listings, so a larger period
            ' summary comes first.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, colSort)
            Me.grdViewRelatorio.OptionsView.ShowGroupPanel = True

            Me.MontaGrafico("periodo", "total", "periodo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Module summary report: one row per modulo with its total and percentage, and a bar chart
    ''' ordered by descending total.
    ''' </summary>
    Public Sub ProdutosVendidosModuloAgrupado()
        Try
            modoPaisagem = False
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            If (chkHabilitaHora.Checked = True) Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

            For j As Integer = 0 To Me.grdViewRelatorio.Columns.Count - 1

                ' The caption "Módulo" needs its accent to match; any other column stays hidden.
                If (Me.grdViewRelatorio.Columns(j).Caption = "Módulo" Or Me.grdViewRelatorio.Columns(j).Caption = "Total" Or Me.grdViewRelatorio.Columns(j).Caption = "%") Then
                    Me.grdViewRelatorio.Columns(j).Visible = True
                Else
                    Me.grdViewRelatorio.Columns(j).Visible = False
                End If
            Next
            Me.grdViewRelatorio.Columns("total").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            Me.MontaGrafico("modulo", "total", "modulo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Module listing report: detail rows grouped by modulo, with groups ordered by the first group
    ''' summary, descending.
    ''' </summary>
    Public Sub ProdutosVendidosModuloListagem()
        Try
            modoPaisagem = True
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If chkHabilitaHora.Checked = True Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.MODULO_LISTAGEM, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.MODULO_LISTAGEM, False, False, True, True, "", 0, "")
            End If

            Me.grdViewRelatorio.Columns("grupo").Visible = False
            Me.grdViewRelatorio.Columns("subgrupo").Visible = False
            ' Sets modulo as the grouping level before the sort column is read.
            Me.grdViewRelatorio.Columns("modulo").GroupIndex = 0
            Me.grdViewRelatorio.ExpandAllGroups()

            Dim colSort As DevExpress.XtraGrid.Columns.GridColumn = Me.grdViewRelatorio.SortInfo(0).Column

            Me.grdViewRelatorio.GroupSummarySortInfo.Add(grdViewRelatorio.GroupSummary(0), DevExpress.Data.ColumnSortOrder.Descending, colSort)
            Me.grdViewRelatorio.OptionsView.ShowGroupPanel = True

            Me.MontaGrafico("modulo", "total", "modulo", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.DESC, ViewType.Bar, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hour summary report. Unlike the other summaries, it orders rows by hour instead of by total
    ''' and draws an area chart, which shows how sales spread across the day.
    ''' </summary>
    Public Sub ProdutosVendidosHoraAgrupada()
        Try
            modoPaisagem = False
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            If (chkHabilitaHora.Checked = True) Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO, False, False, True, True, "", 0, "")
            End If

            For j As Integer = 0 To Me.grdViewRelatorio.Columns.Count - 1

                ' "horaCompleta" is a field name used here as caption text. The loop keeps the
                ' column only if its caption is literally that string.
                If (Me.grdViewRelatorio.Columns(j).Caption = "horaCompleta" Or Me.grdViewRelatorio.Columns(j).Caption = "Total" Or Me.grdViewRelatorio.Columns(j).Caption = "%") Then
                    Me.grdViewRelatorio.Columns(j).Visible = True
                Else
                    Me.grdViewRelatorio.Columns(j).Visible = False
                End If
            Next

            ' Makes the hour column visible even if its caption did not match in the loop above,
            ' so the row label is never lost.
            Me.grdViewRelatorio.Columns("horaCompleta").Visible = True
            ' Fixes the column order as hour, total, percentage (indexes 0, 1 and 2) whatever
            ' order the data source produced.
            Me.grdViewRelatorio.Columns("horaCompleta").VisibleIndex = 0
            Me.grdViewRelatorio.Columns("total").VisibleIndex = 1
            Me.grdViewRelatorio.Columns("porcentagem").VisibleIndex = 2
            ' Sorting on the hidden horaPedido column puts the rows in hour order. For example, an
            ' hour labelled 9 comes before one labelled 14 whatever their totals, and the
            ' horaCompleta text itself is never used for ordering.
            Me.grdViewRelatorio.Columns("horaPedido").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            ' ASC and ViewType.Area give a line-like chart in hour order, unlike the descending
            ' bar charts of the other reports.
            Me.MontaGrafico("horaCompleta", "total", "horaCompleta", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.ASC, ViewType.Area, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' Hour listing report: detail rows grouped by horaCompleta. The groups are ordered by
    ''' horaPedido, ascending, not by sales value.
    ''' </summary>
    Public Sub ProdutosVendidosHoraListagem()
        Try
            modoPaisagem = True
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If chkHabilitaHora.Checked = True Then
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_PEDIDO, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_LISTAGEM, False, False, True, True, "", 0, "")
            Else
                Me.grdControlRelatorio.DataSource = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.DATA_SISTEMA, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_LISTAGEM, False, False, True, True, "", 0, "")
            End If

            Me.grdViewRelatorio.Columns("grupo").Visible = False
            Me.grdViewRelatorio.Columns("subgrupo").Visible = False
            ' Sets horaCompleta as the single grouping level before the sort column is read.
            Me.grdViewRelatorio.Columns("horaCompleta").GroupIndex = 0
            Me.grdViewRelatorio.ExpandAllGroups()

            Dim colSort As DevExpress.XtraGrid.Columns.GridColumn = Me.grdViewRelatorio.SortInfo(0).Column

            ' Unlike the other listings, the group order comes from the summary item attached to
            ' the horaPedido column, ascending, so hour groups run from earliest to latest. This
            ' relies on that column already having a summary item.
            Me.grdViewRelatorio.GroupSummarySortInfo.Add(Me.grdViewRelatorio.Columns("horaPedido").SummaryItem, DevExpress.Data.ColumnSortOrder.Ascending, colSort)
            Me.grdViewRelatorio.OptionsView.ShowGroupPanel = True

            ' The area chart uses the same ascending hour order as the summary version, so both
            ' hour reports draw the same chart.
            Me.MontaGrafico("horaCompleta", "total", "horaCompleta", Me.grdControlRelatorio.DataSource, OrdenacaoGeralEnum.ASC, ViewType.Area, True, TipoVariavelEnum.TEXTO)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
