' Builds the column layout of the form's report grid for four report types. Each method calls
' utilitarios.CriaColunaGridGeral once per column on grdViewRelatorio inside grdControlRelatorio,
' and CriaGridPenduras also calls utilitarios.CriaColunasSubGrid to fill two further views on the
' same control. Every method ends with BestFitColumns, so widths are measured only after all
' columns exist. The methods share the form's grid view, grid control, the two sub views and the
' report selector combo, whose text decides which money columns get flagged in CriaGridPenduras.
' Any exception is caught and passed to funcoesLocais.GravaErroGeral, so callers never see it and
' a partly built grid can remain.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports GwDll

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lays out seven columns for the report whose rows carry setor, gerente, operador, date,
    ''' forma_pagamento, valor and descricao fields; the field names passed here must match the data
    ''' source's column names for the cells to fill.
    ''' </summary>
    Public Sub CriaGridPagamentoRetirada()
        ' The whole body runs in one Try, so a failure on any column stops the remaining columns
        ' and skips BestFitColumns.
        Try

            ' Only the first column of each method passes True as the third argument, and its
            ' arguments after 0R also differ (False, True, False, True instead of True, False,
            ' False, False). When adding a column, copy one of the later lines, not this one.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "setor", "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0R, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' This line and the other first-column lines are the ones passing True in the
            ' thirteenth argument, just before the empty string. Among the other calls, only the
            ' "motivo" column in CriaGridPenduras does the same.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_gerente", "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The date column uses FormatType.Custom with an empty format string, and the same
            ' pairing is used for every "datahora" style column in this class except the one in
            ' CriaGridCouvertMedio.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "forma_pagamento", "Forma", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "{0:c2}" is a .NET composite format that shows the value as currency with two
            ' decimals in the current culture; a value of 1234.5 is shown with two decimals, for
            ' example as 1,234.50 with the culture's currency symbol. Here it is the only column
            ' passing True in the argument right after the format string.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' This is the only column in the class passing True as the last argument, and one of
            ' the few passing False in the eleventh argument.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "descricao", "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, True)


            ' Runs after every column has been added so that the widths are computed from all of
            ' them; moving it earlier would leave later columns unsized.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' The True flag is passed along with the exception. The method then ends normally and
            ' the caller cannot tell that the layout is incomplete.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out five columns: gerente, operador, date, numero_abertura shown as "Nº Fechamento",
    ''' and valor. Unlike CriaGridPenduras, it creates no sub views.
    ''' </summary>
    Public Sub CriaGridTrocoExtra()
        Try
            ' The first column here is "nome_gerente" rather than a type field, so it takes the
            ' first-column form of the argument list: True third, then False, True, False, True
            ' after 0R.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "nome_gerente", "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0R, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' numero_abertura is numeric but has an empty format string, so no currency or
            ' fixed-decimal pattern is applied to it.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_abertura", "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Same currency setup as the valor column of CriaGridPagamentoRetirada, including True
            ' right after "{0:c2}".
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor", "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Sizes the five columns once they all exist.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' Same error path as the other methods: logged through funcoesLocais and swallowed.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out eleven columns: a full order timestamp, its date split into date, day, month, year,
    ''' hour and period pieces, module, then totals, the number of people and the per-person figure.
    ''' Nearly all of them pass False in the eleventh argument, which the other grids mostly leave
    ''' True.
    ''' </summary>
    Public Sub CriaGridCouvertMedio()
        Try
            ' The leading column is the raw "datahora_pedido" value with FormatType.DateTime. It
            ' is the only DateTime-typed column in the class; the other date columns use Custom or
            ' None.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "datahora_pedido", "Data Pedido", DevExpress.Utils.FormatType.DateTime, False, True, "", False, False, True, True, "", True, 0R, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' dataPedido through horaCompleta are read as already-split fields from the data
            ' source with FormatType.None, so any formatting of these pieces must happen before
            ' the data reaches the grid.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "dataPedido", "Data", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "diaPedido", "Dia", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "mesPedido", "Mês", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "anoPedido", "Ano", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "horaCompleta", "Hora", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "periodo", "Período", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "total" passes True after its currency format, as do the valor columns in the other
            ' methods.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total", "Total Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' numero_pessoas also passes True after its format string, but with an empty format
            ' and FormatType.Numeric, so the count is shown unformatted.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pessoas", "Qtd Pessoas", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "couvert" uses the same currency format but passes False right after it, unlike
            ' "total" and "numero_pessoas" just above.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "couvert", "Couvert Médio", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Sizes all eleven columns after they are created.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' Errors are logged and swallowed as in the other methods.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the main grid for the pendura reports plus two sub views, one listing products and
    ''' one listing payment forms. The report selected in cboSelecaoRelatorio decides which of the
    ''' two money columns, saldo or valor_pendura, gets the True flag after its format string.
    ''' </summary>
    Public Sub CriaGridPenduras()
        Try
            ' A new GridView is created on every call and replaces whatever the field held before,
            ' so each call starts the product sub view with no columns.
            grdViewProdutosVendidos = New GridView(grdControlRelatorio)
            ' The payment-form sub view is recreated the same way and bound to the same grid
            ' control as the main view.
            grdViewRecebimentos = New GridView(grdControlRelatorio)

            ' Both flags start False, so any selector text not matched below leaves both money
            ' columns unflagged.
            Dim mostra_saldo As Boolean = False
            Dim mostra_pendura As Boolean = False


            ' The text is compared with the exact captions listed; a report name that differs in
            ' any character falls through with both flags False.
            Select Case cboSelecaoRelatorio.Text
                ' Example: with "Penduras Saldo Devedor" selected, mostra_saldo becomes True and
                ' mostra_pendura stays False. The "saldo" column then gets True after its format
                ' string and "valor_pendura" gets False.
                Case "Penduras Saldo Devedor"
                    mostra_saldo = True
                Case "Penduras com Crédito"
                    mostra_saldo = True
                ' One Case covers both captions, so "Crédito Realizados" and "Penduras Realizadas"
                ' both flag valor_pendura and leave saldo unflagged. No caption sets both flags.
                Case "Crédito Realizados", "Penduras Realizadas"
                    mostra_pendura = True

            End Select

            ' The main view starts with the numeric "id" column in the first-column form of the
            ' arguments. Like the other columns in this grid, it is added to grdViewRelatorio.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, True, "", True, 0R, False, True, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "cod_cliente", "Código", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nomeClienteCodigo", "Nome Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "telefone", "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Inicial", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora_pag", "Data Final", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "periodo", "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_abertura", "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

            ' "motivo" passes False in the eleventh argument and True in the thirteenth, the
            ' pairing also used by the first column.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "motivo", "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "saldo_anterior", "Saldo Anterior", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The value in the slot after "{0:c2}" comes from mostra_pendura rather than a
            ' constant, so this column's setup changes with the selected report.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor_pendura", "Valor Pendura", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", mostra_pendura, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "tipo_operacao", "Operação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Same pattern driven by mostra_saldo. For "Penduras com Crédito" this column gets
            ' True and valor_pendura gets False.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "saldo", "Saldo Atual", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", mostra_saldo, True, True, False, "", True, 0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)


            ' CriaColunasSubGrid takes the target view and a name string before the usual column
            ' arguments. Every column of this view passes "Produtos", and the first one passes
            ' True in the boolean after that name, as the first-column calls of the main grid do.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", True, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "valor_unitario", "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "quantidade", "Quantidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "unidade_venda", "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "subtotal", "SubTotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "desconto", "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "acrescimo", "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "total", "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "servico", "Serviço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' "total_com_servico" is the only product column passing True after its currency
            ' format. Its other arguments match the rest of the product sub view.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "total_com_servico", "Total c/Serviço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' The payment-form view is built the same way under the name "Formas Recebimento",
            ' again starting with "numero_pedido" as the first column.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", True, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' "descricao" also passes True in the first-column position, unlike every later column
            ' of either sub view.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", True, "descricao", "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' valor_bruto, valor, repique_total and troco_diferenca all use the currency format
            ' with False after it, so none of the payment columns gets the flag set on
            ' total_com_servico.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", False, "valor_bruto", "Valor Bruto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", False, "valor", "Valor Líquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", False, "repique_total", "Repique", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", False, "troco_diferenca", "Troco", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Formas Recebimento", False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0R, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, DevExpress.Data.SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)


            ' Sets the printed row font to 6 points regular, keeping the font family the view's
            ' print appearance already had. This affects printing only, not the on-screen grid.
            grdViewRelatorio.AppearancePrint.Row.Font = New System.Drawing.Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 6, System.Drawing.FontStyle.Regular)
            grdViewRelatorio.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 6, System.Drawing.FontStyle.Regular)
            ' Only the main view is best-fitted; the two sub views keep whatever widths
            ' CriaColunasSubGrid gives them.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' An exception thrown here can leave the sub views already recreated but only partly
            ' filled, because they were replaced at the start of the method.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
