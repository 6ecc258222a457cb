' Builds the column layout of the shared report grid (grdViewRelatorio on grdControlRelatorio) for
' each report the form offers, and reacts to F9 on a grid of delivery rows. Each Cria method adds
' one column per field through utilitarios.CriaColunaGridGeral or, for detail views,
' utilitarios.CriaColunasSubGrid, and columns appear in call order. Four of the five builders
' empty grdViewRelatorio first. Some builders branch on cboSelecaoRelatorio.Text, so the combo
' must already hold the chosen report's text when they run. Every method catches its own
' exceptions and passes them to funcoesLocais.GravaErroGeral, so no error leaves these methods.
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Key handler for a grid view. It takes the focused row's "delivery_codigo_entregador" value
    ''' and passes it to GerarImpressaoComissoesCaixaAberto. The signature takes a plain EventArgs,
    ''' so the key data is only reached by casting e to KeyEventArgs. If that cast fails, the
    ''' exception goes to the Catch block and is logged instead of being raised.
    ''' </summary>
    Private Sub eventGrdViewTaxas(sender As Object, e As EventArgs)
        Try
            ' KeyData includes the modifier keys, so only a bare F9 passes this test. Shift+F9 or
            ' Ctrl+F9 give a different KeyData and are ignored.
            If CType(e, KeyEventArgs).KeyData = Keys.F9 Then
                Dim view As GridView = TryCast(sender, GridView)
                Dim linha As DataRow
                ' An empty view has no row to read, so the handler leaves before asking for a
                ' focused row.
                If Not (view.RowCount > 0) Then Exit Sub
                ' GetFocusedDataRow returns Nothing when the focused row has no underlying
                ' DataRow, for example a group row. The check below covers that case.
                linha = view.GetFocusedDataRow
                If IsNothing(linha) Then Exit Sub
                ' The cell is read as text and converted with CLng, so a code stored as "42"
                ' arrives as the Long 42.
                GerarImpressaoComissoesCaixaAberto(CLng(linha("delivery_codigo_entregador").ToString()))

            End If
        Catch ex As Exception
            ' Errors from the cast, the row lookup or the conversion all end here and are logged.
            ' The key press then does nothing.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the grouped-card report. Three fixed columns come first, then up to two blocks of
    ''' three columns chosen by the combo's exact text, then two fixed closing columns.
    ''' </summary>
    Public Sub CriaGridCartoesAgrupados()
        Try
            ' Clearing first lets this builder run again when the user changes reports without old
            ' columns piling up.
            grdViewRelatorio.Columns.Clear()

            ' The ID column is the only call here whose third argument is True. Every other column
            ' in this method passes False there.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "ID", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero", "Nº Agrupamento", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "cartao", "Cartão", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' Adds the "grouped by" block: operator code, operator name and date. A selection such
            ' as "Data Agrupado" matches only this test, which gives 3 + 3 + 2 = 8 columns in all.
            If cboSelecaoRelatorio.Text = "Data de Agrupado e Cartão" Or cboSelecaoRelatorio.Text = "Data Agrupado" Or cboSelecaoRelatorio.Text = "Número de Fechamento" Or cboSelecaoRelatorio.Text = "Número do Cartão" Then
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "codigo_operador", "Codigo Operador que Agrupou", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador que Agrupou", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Agrupado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            End If

            ' Adds the matching "ungrouped by" block. "Número de Fechamento" and "Número do
            ' Cartão" appear in both tests, so they get both blocks: 3 + 3 + 3 + 2 = 11 columns. A
            ' text matching neither test gives 5.
            If cboSelecaoRelatorio.Text = "Data Desagrupado e Cartão" Or cboSelecaoRelatorio.Text = "Data Desagrupado" Or cboSelecaoRelatorio.Text = "Número de Fechamento" Or cboSelecaoRelatorio.Text = "Número do Cartão" Then
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "codigo_operador_desagrupado", "Código Operador que Desagrupou", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador_desagrupado", "Operador que Desagrupou", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora_desagrupado", "Data Desagrupado", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            End If

            ' These two columns are added for every selection, so they always come last, after any
            ' conditional block.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_fechamento", "Fechamento", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pedido", "Numero Pedido", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the table-transfer report: nine columns in a fixed order, with no branch on the
    ''' combo. The columns are sized once, at the end.
    ''' </summary>
    Public Sub CriaGridRelatorioTransferenciaMesa()
        Try
            ' The ID call matches the other builders' ID columns except for the argument after the
            ' first 0, which is True here and in the blocked-table report.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "ID", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "transferencias", "Transferência", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "codigo_produto", "Código Produto", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "descricao_produto", "Descrição Produto", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "qtd", "Quantidade Transferida", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' "{0:c2}" shows the value as currency with two decimals in the current culture. The
            ' True right after it is passed only alongside this format string in this method.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total", "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Nome Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_gerente", "Gerente", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' Sizing runs after the last column is added, so it covers all nine columns.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the blocked card/table report. Seven fixed columns come first, then an
    ''' unblock-date column for every selection except "Listagem Bloqueados", then three currency
    ''' columns and the order number. That gives 12 columns, or 11 for the blocked-only listing.
    ''' </summary>
    Public Sub CriarGridRelatorioBloqueioMesaCartao()
        Try
            ' Emptying the view first keeps repeated calls from adding a second copy of every
            ' column.
            grdViewRelatorio.Columns.Clear()

            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "ID", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, True, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "idloja", "Id Loja", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_cartao", "Cartão/Mesa", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Bloqueio", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "motivo_bloqueio", "Motivo Bloqueio", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Nome Operador", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_gerente", "Nome Gerente", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' The unblock date is left out only when the combo reads exactly "Listagem
            ' Bloqueados". Any other text, including an empty one, gets the column.
            If cboSelecaoRelatorio.Text <> "Listagem Bloqueados" Then
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datadesbloqueio", "Data Desbloqueio", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            End If

            ' The three money columns share "{0:c2}" and set True in the two spots where the other
            ' columns here pass False: right after the format string and after the first 0.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total", "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0, True, True, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "servico", "Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0, True, True, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total_servico", "Total Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, 0, True, True, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pedido", "Número Pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' Sizing runs after the optional column is decided, so widths match whichever layout
            ' was built.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up a master grid of tables with two detail views: products sold and payment forms. Each
    ''' call replaces the two view fields with new GridView objects created on grdControlRelatorio
    ''' before any of their columns are added.
    ''' </summary>
    Public Sub CriaGridCalculoParcial()
        Try

            ' The detail views must exist before the CriaColunasSubGrid calls below, because those
            ' calls receive these fields. Doing this first means the new views get the columns,
            ' not views left over from an earlier call.
            grdViewProdutosVendidos = New GridView(grdControlRelatorio)
            grdViewRecebimentos = New GridView(grdControlRelatorio)
            'FUNÇÃO RESPONSÁVEL POR CONFIGURAR O COMPORTAMENTO DO GRID A1 E A2
            grdViewRelatorio.Columns.Clear()

            'Grid A1
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "Id", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' Table and order number pass True in the same spot (after the second empty string) as
            ' the grouping columns of the card report. Date and operator pass False there.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "mesa", "Mesa", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The master view is sized once its five columns exist, before any detail columns are
            ' added.
            grdViewRelatorio.BestFitColumns()

            'Grid A2.1
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", True, "id_prouto", "Id", FormatType.Numeric, False, False, "", False, False, False, False, "", False, 0, False, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Every products column passes the same "Produtos" string as the second text argument.
            ' Keep it identical when adding a column to this view.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "codigo_produto", "Código", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "descricao", "Descricao", FormatType.None, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "valor_unitario", "Valor Unitário", FormatType.Numeric, False, False, "{0:c2}", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "qtd_vendida", "Qtd Vendida", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "qtd_consumo_texto", "Qtd Consumo", FormatType.Numeric, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos", False, "total", "Total Consumo", FormatType.Numeric, False, False, "{0:c2}", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Each detail view is sized right after its own last column is added.
            grdViewProdutosVendidos.BestFitColumns()

            'Grid A2.2
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Forma de Pagamento", True, "id", "Id", FormatType.Numeric, False, False, "", False, False, False, False, "", False, 0, False, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Every payment column passes the same "Forma de Pagamento" string. It differs from
            ' the products view's string, which keeps the two detail sets apart in these calls.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Forma de Pagamento", False, "nome", "Nome", FormatType.None, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Forma de Pagamento", False, "descricao", "Tipo Pagamento", FormatType.None, False, False, "", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Forma de Pagamento", False, "valor", "Valor", FormatType.Numeric, False, False, "{0:c2}", False, True, False, False, "", False, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' This is the last sizing step. Nothing after it changes the columns of any of the
            ' three views.
            grdViewRecebimentos.BestFitColumns()


        Catch ex As Exception
            ' A failure partway through leaves whatever columns were already added. The error is
            ' logged and not raised.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Layout for the floor-map settings report: six columns with no branch on the combo, sized at
    ''' the end.
    ''' </summary>
    Public Sub CriaGridMapaSalaoConfig()
        Try
            'FUNÇÃO RESPONSÁVEL POR CONFIGURAR O COMPORTAMENTO DO GRID DE MAPA DO SALÃO
            grdViewRelatorio.Columns.Clear()

            ' As in the other builders, only the ID column passes True as the third argument and
            ' False in the spot after the second empty string.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "id", "ID", FormatType.Numeric, False, True, "", False, False, True, False, "", False, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The start and end values are added as numeric columns next to each other, with
            ' identical settings apart from field and caption.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "inicio", "Inicio", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "final", "Fim", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' Sizing after the last column so the map settings fit their contents.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            ' Any error while building the columns is logged here, and the grid keeps the columns
            ' added so far.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
