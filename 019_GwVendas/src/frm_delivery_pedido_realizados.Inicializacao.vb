' Partial initialization of the delivery orders form: it declares the form's data, lookup values
' and month date range, and builds the product grid's columns when the form is constructed. The
' constructor calls CriaGrid, which sets up the products columns and then calls OcultarGridPedidos
' to show or hide the all-orders tab according to the configured list layout. It also creates the
' receipt and expedition forms only when they do not exist yet, so later uses share one instance.
' AtualizarListaTodos rebinds dtPedidos to the layout-2 orders grid whenever the list needs
' refreshing.
Imports GwCadastro
Imports TorvaBex
Imports GwEnum

Partial Public Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Table shown by grdControlPedidosLyt2; AtualizarListaTodos binds this same object, so
    ''' refreshing that grid depends on this table's contents.
    ''' </summary>
    Dim dtPedidos As New DataTable
    Dim vendasPedidos As New Vendas
    Dim vendasConsulta As New Vendas
    ''' <summary>
    ''' These public fields start at zero or an empty string until code outside this constructor
    ''' sets them.
    ''' </summary>
    Public numeroControle As Integer = 0
    Public codigoCliente As Integer = 0
    Public numeroPedido As Integer = 0
    Public ddd As Integer = 0
    Public telefone As String = ""
    ''' <summary>
    ''' The first day of the current month, built from its parts whatever the culture's date
    ''' order. The value is fixed when the form is created and does not roll over if the form
    ''' stays open into the next month.
    ''' </summary>
    Public dataInicialCalendario As Date = New Date(Date.Now.Year, Date.Now.Month, 1)
    ''' <summary>
    ''' The last day of the current month is the first day, plus one month, minus one day. The
    ''' string "-1" is converted to the number -1. Example: in March, 1 March plus a month gives 1
    ''' April, and minus a day gives 31 March.
    ''' </summary>
    Public dataFinalCalendario As Date = New Date(Date.Now.Year, Date.Now.Month, 1).AddMonths(1).AddDays("-" & 1)

    Dim campoFocado As Boolean = False

    ''' <summary>
    ''' The order matters: designer controls must exist before CriaGrid adds columns to them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        CriaGrid()

        ' Checked before creating, so a form that already exists is reused rather than replaced.
        If IsNothing(form_recebimento) Then 'pagamento carro
            form_recebimento = New frm_recebimento_venda
        End If

        If IsNothing(form_delivery_expedicao) Then
            form_delivery_expedicao = New frm_delivery_expedicao
        End If

        ' Add any initialization after the InitializeComponent() call.
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' Errors raised here, including those rethrown by OcultarGridPedidos, are logged through
    ''' GravaErroGeral rather than passed up, so the constructor still finishes.
    ''' </summary>
    Sub CriaGrid()
        Try

            CriaGridLayout2()

            '****************COLUNAS DA GRID PRODUTOS

            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "id", "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, False, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao_produto", "Descrição do Produto", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "quantidade", "Quantidade", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "unidade_venda", "Und", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_unitario", "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Both the total and the unit price columns use the currency format "{0:c2}", which
            ' shows two decimals.
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "total_com_servico", "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "nome_atendente", "Atendente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "datahora_pedido", "Data", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "setor_lancamento", "Setor Lançamento", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "numero_pedido", "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "observacao_pedido", "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, False, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, True)
            ' Runs only after the last column has been added, so every column gets sized.
            grdViewProdutos.BestFitColumns()


            ' Called last inside the try block, so it is skipped if any column call before it
            ' throws.
            OcultarGridPedidos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub OcultarGridPedidos()
        Try

            ' Only "LAYOUT 2" shows the all-orders tab. "LAYOUT 1" and any other value, including
            ' an empty setting, keep it hidden.
            Select Case configuracao.Geral.DeliveryLayoutListaPedidos

                Case "LAYOUT 1"

                    tabTodosPedidos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Case "LAYOUT 2"

                    tabTodosPedidos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case Else
                    tabTodosPedidos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End Select

        Catch ex As Exception
            ' Rethrows the exception unchanged, so CriaGrid's handler logs it.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the layout-2 orders grid from dtPedidos, and a failure is logged rather than
    ''' raised.
    ''' </summary>
    Sub AtualizarListaTodos()
        Try

            ' Clearing the data source first makes the grid drop its old binding. Assigning the
            ' same table again then counts as a new source and reloads it.
            grdControlPedidosLyt2.DataSource = Nothing
            grdControlPedidosLyt2.DataSource = dtPedidos

            ' Resizes the columns to fit the rows that were just bound.
            grdViewPedidos.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
