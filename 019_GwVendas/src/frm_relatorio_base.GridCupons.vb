' Builds the column layouts of the report grid for two report types, each a master grid with two
' detail views. One layout is a per-coupon listing, and the other is a movement summary whose
' master grid holds only a sector column. Both methods first create the products-sold and receipts
' views on grdControlRelatorio. They then add master columns to grdViewRelatorio through
' utilitarios.CriaColunaGridGeral and detail columns through utilitarios.CriaColunasSubGrid, and
' finally best-fit the widths. Any exception is handed to funcoesLocais.GravaErroGeral and is not
' rethrown, so the caller keeps whatever columns were built before the failure.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports GwVendas.mdl_formularios

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lays out the coupon report: 23 master columns, one more when the excluded-coupons listing is
    ''' selected, 4 receipt detail columns and 9 product detail columns. It also sets 5-point print
    ''' fonts and turns on detail printing. The steps must run in this order. The detail views are
    ''' created first, because every CriaColunasSubGrid call writes into them. Best-fit comes last,
    ''' so that widths are measured with every column present.
    ''' </summary>
    Sub CriaGridCupons()

        ' A failure inside any helper call skips the remaining columns, the font setup and the
        ' best-fit, and jumps straight to the error log below.
        Try

            ' Each call assigns fresh GridView instances owned by grdControlRelatorio, so these
            ' two fields never hold column sets left over from an earlier layout.
            grdViewProdutosVendidos = New GridView(grdControlRelatorio)
            grdViewRecebimentos = New GridView(grdControlRelatorio)

            ' Nº Pedido opens the master grid. It is the only master column here that passes True
            ' as the third argument, and the only one that passes SummaryItemType.Count instead of
            ' Sum. Its footer therefore shows how many orders there are rather than adding up
            ' order numbers: three rows numbered 101, 102 and 103 give 3, not 306.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Count, False, True, 0, False)
            ' Nº Caixa and Nº Fechamento take a Sum summary type like the money columns. Unlike
            ' the money columns, they pass False in the argument that follows the empty format
            ' string.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_caixa", "Nº Caixa", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_fechamento", "Nº Fechamento", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "numero_pessoas", "Nº Pessoas", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The money columns all use "{0:c2}", which renders a value as currency in the current
            ' culture with two decimals. For example, 12.5 is shown as the local currency symbol
            ' followed by 12.50, with that culture's decimal separator.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "subtotal_venda", "SubTotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "desconto_venda", "Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "acrescimo_venda", "Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total_venda", "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "servico_liquido", "Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' Total Venda is read from total_com_servico, a separate field from total_venda
            ' (Total). The grid shows both figures side by side and does not compute one from the
            ' other.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total_com_servico", "Total Venda", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' Recebimento Bruto (valor_bruto) and Recebimento Liquído (valor) come straight from
            ' the data source. The gross-to-net difference is never computed in this grid.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor_bruto", "Recebimento Bruto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "troco_diferenca", "Troco", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "repique_total", "Repique", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The net receipt column is bound to the field valor. The receipts detail view below
            ' binds Valor Líquido to the same field name.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor", "Recebimento Liquído", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The two date columns use FormatType.Custom with an empty format string. Whatever
            ' display format they get is left to the helper.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "cpf", "Cpf", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor", "Emissor", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor_cupom", "Nº Cupom", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            ' The three cancellation columns pass False in the position where most other master
            ' columns pass True, just after the empty format string.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor_cancelado_cupom", "Nº Cancelado", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor_cancelado_nome_operador", "Operador Cancelamento", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor_cancelado_datahora", "Data Cancelamento", FormatType.Custom, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' Receipt detail columns. Every call for this view passes the same caption string
            ' "Recebimentos" and the same view. Only the first call passes True in the fourth
            ' argument, mirroring how the first master column is flagged.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", True, "descricao", "Espécie", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "valor_bruto", "Valor Bruto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "valor", "Valor Líquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' The receipts detail view ends with numero_pedido, the same field the master grid
            ' opens with. Each receipt row therefore carries its order number, though the call
            ' passes False in the position where the value columns pass True.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' The products detail view also starts with numero_pedido and passes True in the
            ' fourth argument. Like the receipts view, it keys off the order number field used by
            ' the master grid.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", True, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' Código, Descrição, V.Unitário, Quantidade and Und pass False in the position that
            ' the amount columns below set to True.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "codigo_produto", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "descricao_produto", "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "valor_unitario", "V.Unitário", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "quantidade", "Quantidade", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "unidade_venda", "Und", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' SubTotal, Desconto, Acréscimo and Total use the same currency format as the master
            ' money columns. Each product row therefore shows figures laid out like the master
            ' columns of the same names.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "subtotal", "SubTotal", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "desconto", "Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "acrescimo", "Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "total", "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' The excluded-coupons choice is detected by comparing the combo's visible text
            ' exactly. If that caption is renamed or translated, the Motivo column silently stops
            ' appearing.
            If cboSelecaoRelatorio.Text = "Cupons Excluídos Listagem" Then
                ' Motivo is the only master column that passes True as the last argument. It is
                ' added after all other master columns, so it sits at the end of the column list.
                utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "emissor_cancelado_motivo", "Motivo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, True)
                ' The print row font keeps the current row font's family but is set to 5 points.
                ' This lets the wide column set fit on a printed page.
                Me.grdViewRelatorio.AppearancePrint.Row.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Regular)
                ' The header, group footer and footer fonts read their family from Row.Font, which
                ' the line above has just replaced. All four print areas therefore share one
                ' family: plain text for rows and bold for headers and footers.
                Me.grdViewRelatorio.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
                Me.grdViewRelatorio.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
                Me.grdViewRelatorio.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
            Else
                ' Outside the excluded-coupons listing, the same 5-point print fonts are applied,
                ' so both branches print at an identical size. Only the extra Motivo column
                ' distinguishes them.
                Me.grdViewRelatorio.AppearancePrint.Row.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Regular)
                Me.grdViewRelatorio.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
                Me.grdViewRelatorio.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
                Me.grdViewRelatorio.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(Me.grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 5, System.Drawing.FontStyle.Bold)
            End If
            ' PrintDetails makes the master view print its expanded detail rows as well. Without
            ' it, a printout would show only the coupon rows and leave out the products and
            ' receipts.
            Me.grdViewRelatorio.OptionsPrint.PrintDetails = True

            ' Best-fit runs on each of the three views separately, because each view measures only
            ' its own columns.
            Me.grdViewRelatorio.BestFitColumns()
            ' The detail views are sized here, after all their columns exist. Sizing them earlier
            ' would leave widths based on an incomplete column set.
            Me.grdViewRecebimentos.BestFitColumns()
            Me.grdViewProdutosVendidos.BestFitColumns()

        Catch ex As Exception

            ' The exception goes to the program's general error recorder with True as the second
            ' argument. The method then returns normally, leaving the grid partly configured.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try


    End Sub

    ''' <summary>
    ''' Lays out the movement summary. The master grid has a single setor column. The products
    ''' detail view holds quantities, totals, service amounts, percentages and grouping fields, and
    ''' the receipts view has 4 columns. Only the master view is best-fitted at the end.
    ''' </summary>
    Sub CriaGridResumoMovimento()
        Try
            ' As in the coupon layout, both detail fields get new views before any column is added
            ' to them. The CriaColunasSubGrid calls below depend on these instances.
            grdViewProdutosVendidos = New GridView(grdControlRelatorio)
            grdViewRecebimentos = New GridView(grdControlRelatorio)

            ' Setor is the only master column, and the call passes True as the third argument. The
            ' master rows in this report therefore have a single visible field, with the figures
            ' held in the detail views.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "setor", "Setor", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)

            ' This first products column is the only one in this file that passes
            ' GroupFooterShowMode.VisibleAlways. Every other call passes VisibleIfExpanded.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", True, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleAlways)

            ' Código, Descrição, Quantidade and Und use the same arguments as their counterparts
            ' in the coupon layout. This view, however, has no unit price, discount or surcharge
            ' columns.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "codigo_produto", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "descricao_produto", "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "quantidade", "Quantidade", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "unidade_venda", "Und", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' The detail rows carry their own setor field in addition to the master column. The
            ' call passes False in the position where most display columns pass True.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "setor", "Setor", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Total, Serviço and T. com Serviço all use the two-decimal currency format. T. com
            ' Serviço is read from its own field and is not computed from the other two here.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "total", "Total", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "servico", "Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "total_com_servico", "T. com Serviço", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' "{0:p2}" multiplies the stored value by 100 and adds a percent sign with two
            ' decimals. A stored 0.125 shows as 12.50 %, so the data must hold fractions, not
            ' values already scaled to 100.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "porcentagem", "%", FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Grupo and SubGrupo pass False in the same position as the detail setor column.
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "grupo", "Grupo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewProdutosVendidos, grdControlRelatorio, "Produtos Vendidos", False, "subgrupo", "SubGrupo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' Receipt columns for the summary. Espécie is the first column and is flagged True in
            ' the fourth argument. There is no gross-value column, unlike the coupon layout.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", True, "descricao", "Espécie", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' Valor Líquido binds to valor, the same field name used by the receipts view in the
            ' coupon layout.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "valor", "Valor Líquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "numero_pedido", "Nº Pedido", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)
            ' The receipt percentage uses the same p2 format as the products view. A stored 0.4
            ' therefore shows as 40.00 %.
            utilitarios.CriaColunasSubGrid(grdViewRecebimentos, grdControlRelatorio, "Recebimentos", False, "porcentagem", "%", FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True, SummaryItemType.Sum, GroupFooterShowMode.VisibleIfExpanded)

            ' Only the master view is best-fitted here. The two detail views keep whatever widths
            ' the helper gave them.
            Me.grdViewRelatorio.BestFitColumns()

        Catch ex As Exception

            ' Errors are logged with True as the second argument, as in the coupon layout.
            ' Execution then continues in the caller with whatever columns were built.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

End Class
