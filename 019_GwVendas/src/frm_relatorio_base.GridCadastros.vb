' Partial frm_relatorio_base code that builds the column layouts of the grid view grdViewRelatorio
' (shown through grdControlRelatorio), one public method per report. Every method makes one
' utilitarios.CriaColunaGridGeral call per column, all on the same two form fields, so the view's
' layout is shared state that each method rebuilds for its own report. Every method then calls
' BestFitColumns once, after its last column. Errors are passed to funcoesLocais.GravaErroGeral
' instead of reaching the caller. The calls differ only in a few positional arguments, so the
' order of those arguments must be kept exactly when columns are added or changed.
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports MireVel.utilitarios
Imports DevExpress.XtraPrintingLinks
Imports System.Net.Http
Imports System.Data.SqlClient

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the report layout with four columns whose fourth arguments are "unidade",
    ''' "tipo_descricao", "nome_operador" and "datahora". The last three calls repeat the argument
    ''' list used for the audit columns in most other methods here.
    ''' </summary>
    Public Sub CriaGridCadastroUnidades()
        Try
            ' Each method's first call passes True as its third argument, and every later call
            ' passes False. The first call also differs at three booleans after the 0 argument:
            ' the 1st is False instead of True, and the 4th and 6th are True instead of False.
            ' Keep this pattern when reordering columns, because the helper receives no other sign
            ' of which call comes first.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "unidade", "Unidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The arguments are positional and mostly literal booleans, so a new column is safest
            ' when copied from a neighbouring call with only the fourth (field), fifth (caption),
            ' sixth (FormatType) and ninth (format string) arguments changed.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "tipo_descricao", "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The "datahora" column passes FormatType.Custom together with an empty format string.
            ' Every other column in these layouts passes None or Numeric.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' BestFitColumns sizes each column from the header text and the rows the view holds at
            ' the moment of the call. It therefore runs after all columns exist, and widths
            ' computed before data is bound reflect headers only.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            ' An exception from any column call skips the remaining calls and BestFitColumns. The
            ' grid can keep the columns created before the failure, and the caller is not told
            ' that the layout is incomplete.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the group and subgroup register: columns "grupo" and "subgrupo", followed by the
    ''' same operator and "datahora" pair used by the unit and print-sector layouts.
    ''' </summary>
    Public Sub CriaGridCadastroGrupoSubGrupo()
        Try
            ' "grupo" is the first column here, so it carries the first-call flag pattern. In
            ' CriaGridCadastroProdutos, "grupo" is the third column and uses the ordinary pattern
            ' instead.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "subgrupo", "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the print-sector register, with three columns: the sector description
    ''' ("descricao", captioned "Setor") and the operator and change-time pair.
    ''' </summary>
    Public Sub CriaGridCadastroSetorImpressao()
        Try
            ' This call uses the same field argument "descricao" as the product and discount
            ' layouts, but passes a different caption, "Setor". Field and caption are independent
            ' arguments.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "descricao", "Setor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the product register, with seven columns from code to sales unit. It is the only
    ''' method in this file that also sets print fonts before fitting the columns.
    ''' </summary>
    Public Sub CriaGridCadastroProdutos()
        Try
            ' The product code is declared Numeric with an empty format string, so no pattern is
            ' supplied for it.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' The description passes True in the fourth boolean after its format string, where the
            ' neighbouring columns pass False. The same setting appears on "obs", on both discount
            ' columns "descricao" and "porcentagem", and on the first two columns of the
            ' sold-products layout.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "subgrupo", "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "impressao", "Local Impressão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "{0:c2}" is a .NET composite format: currency with two decimals in the current
            ' culture, so a sale price of 12.5 displays as 12.50 with the culture's currency
            ' symbol and separators.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor_venda", "Preço Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "und_venda", "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' AppearancePrint governs printed and exported output, not the on-screen grid. Row
            ' text is set to 8 pt regular in the family that the print row font already had.
            grdViewRelatorio.AppearancePrint.Row.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 8, FontStyle.Regular)
            ' The header font reads its family from AppearancePrint.Row.Font, just replaced above.
            ' That replacement kept the family, so headers, group footers and the footer all share
            ' the row font's family. Headers use 6 pt bold, smaller than the 8 pt rows.
            grdViewRelatorio.AppearancePrint.HeaderPanel.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 6, FontStyle.Bold)
            grdViewRelatorio.AppearancePrint.GroupFooter.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 8, FontStyle.Bold)
            grdViewRelatorio.AppearancePrint.FooterPanel.Font = New Font(grdViewRelatorio.AppearancePrint.Row.Font.FontFamily.Name, 8, FontStyle.Bold)
            ' Fitting runs after the print fonts are set. It sizes columns for the screen view,
            ' and the print fonts assigned above do not feed into these widths.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            ' A failure while creating the font objects is handled here as well. In that case
            ' BestFitColumns is skipped, and fonts assigned before the failure stay in place.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the observation register: a numeric code, the observation text, and the operator
    ''' and change-time pair.
    ''' </summary>
    Public Sub CriaGridCadastroObservacao()
        Try
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "obs" carries the same fourth-boolean-after-format True setting as the product
            ' description. It is the only column in this layout with that setting.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "obs", "Observação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "datahora", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the discount register, with five columns. Its change-time column uses the field
    ''' "data_atualizacao" rather than "datahora", under the same caption "Data Alteração".
    ''' </summary>
    Public Sub CriaGridCadastroDesconto()
        Try
            ' Here the first column carries both the first-call pattern and the
            ' fourth-boolean-after-format True setting.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "porcentagem" is Numeric with no format string, so no percent scaling is requested.
            ' Compare the "{0:p2}" column of the same name in CriaGridProdutosVendidos, whose
            ' format multiplies its value by 100.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "porcentagem", "Porcentagem%", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "todos", "Todos Grupos", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_operador", "Operador Alteração", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Any data source for this layout must provide "data_atualizacao". The other audit
            ' layouts in this file use "datahora" for the same caption.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "data_atualizacao", "Data Alteração", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the largest layout: 27 columns of sold items, covering product, classification, time
    ''' breakdowns (hour, period, day, month, year), people, then unit price, quantity, money totals
    ''' and margins. The calls differ mainly in the two booleans right after the format string. The
    ''' first of these is True only on the six money columns from subtotal to total and from cost to
    ''' profit/loss. The second is False on the time, people and count columns and on the three
    ''' margin columns, and True everywhere else.
    ''' </summary>
    Public Sub CriaGridProdutosVendidos()
        Try
            ' The first column differs from the other layouts' first columns in one more place:
            ' the 2nd boolean after the 0 argument is True here, where every other call passes
            ' False. It also has the fourth-boolean-after-format True setting.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, True, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, True, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "subgrupo", "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' From "horaCompleta" through "anoSistema", the boolean right after the empty format
            ' string is False, where product and money columns pass True. These time and people
            ' columns therefore differ from the rest in exactly that argument.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "horaCompleta", "Hora", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "horaPedido" is declared Numeric, while "horaCompleta" above uses FormatType.None.
            ' These are two separate fields with different types under the captions "Hora Inteira"
            ' and "Hora".
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "horaPedido", "Hora Inteira", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "modulo", "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "periodo", "Período", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nome_atendente", "Nome Atendente", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "nomeClienteComCodigo", "Nome Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "contador" is Numeric with an empty format string, so its count shows without a
            ' currency or percent pattern.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "contador", "Qtd Passagem", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "data_base_abertura", "Data", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "dataSistemaTexto", "Data Texto", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "mesSistema" and "mesTextoSistema" both pass the caption "Mês". They are still
            ' separate columns, bound to different field arguments.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "mesSistema", "Mês", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "mesTextoSistema", "Mês", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "anoSistema", "Ano", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Unit price uses "{0:c2}" but keeps the first boolean after the format string False.
            ' That separates it from the six money columns below, which pass True there.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "valor_unitario", "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "quantidade", "Quantidade", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "unidade_venda", "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' From subtotal through total, the first boolean after the format string is True. The
            ' SummaryItemType.Sum argument is the same in every call of this file, so this boolean
            ' is the argument that varies among the money columns.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "subtotal", "SubTotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "desconto", "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "acrescimo", "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "total", "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' As a .NET format, "{0:p2}" multiplies by 100 and adds a percent sign. A stored 0.125
            ' displays as 12.50 %, while a stored 12.5 would display as 1,250.00 %, so this field
            ' must hold a fraction.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "porcentagem", "%", DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Cost and profit/loss pass True then False after their format string. This differs
            ' from subtotal through total, which pass True and True there.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "custo", "Custo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "lucro_prejuizo", "Lucro/Prejuízo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' "porcentagemCmv" shares the caption "%" with "porcentagem" above. It follows the
            ' same fraction rule under "{0:p2}", and passes False right after its format string
            ' like the time columns.
            utilitarios.CriaColunaGridGeral(grdViewRelatorio, grdControlRelatorio, False, "porcentagemCmv", "%", DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Fitting 27 columns computes widths for every column in this call, including the
            ' "Hora" through "Ano" columns.
            grdViewRelatorio.BestFitColumns()
        Catch ex As Exception
            ' On failure, the columns added before the exception can stay in the view without
            ' best-fit widths.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
