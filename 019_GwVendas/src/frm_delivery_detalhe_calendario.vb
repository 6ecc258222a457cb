' Shows the delivery orders expected on one date, with a second grid listing the products of
' whichever order is focused. The constructor stores the date and builds the column layouts of
' both grids before any data exists. Data is loaded when the form is first shown: orders first,
' then the products of the focused order. Clicking an order or moving with Up/Down reloads the
' products, and each reload first writes the focused order's number and client code into the
' shared vendasFuncoes.LancamentoDados object. Closing only hides the form, so the instance keeps
' its grids and data.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports MireVel.Parametros
Imports GwContoles
Imports GwEnum
Imports GwEnum.Enuns
Imports GwUtil.DllGeralFormularios
Imports GwUtil.Constantes
Imports CytaRio
Imports TorvaBex.mdl_funcoes_produtos


Public Class frm_delivery_detalhe_calendario

    ''' <summary>
    ''' Set once in the constructor and passed as both the start and the end date in CarregaPedidos,
    ''' so the order list always covers a single day.
    ''' </summary>
    Private dataPrevisao As Date
    Public Sub New(_dataPrevisao As Date)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dataPrevisao = _dataPrevisao
        ' Columns are built here, after InitializeComponent, because the grid controls must
        ' already exist; building them once keeps later reloads from adding duplicate columns.
        CriaGrid()
    End Sub

    ''' <summary>
    ''' Columns appear in the order of these calls. The field names must match the columns of the
    ''' tables that DeliveryPedidosCalendario and CarregaVendaRealizadaListagem return, or the cells
    ''' stay empty.
    ''' </summary>
    Public Sub CriaGrid()
        Try

            ' Only this first orders column passes limparGrid = True, so any existing columns are
            ' cleared once and the following calls append. Its Count summary puts the number of
            ' listed orders in the footer, for example 7 for a day with seven deliveries.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = True, .exibirRodape = True, .exibirCampoAgrupamento = False,
                    .nomeCampoTabela = "numero_controle_delivery", .captionDaColuna = "Nº Ctrl",
                    .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitaSomaDaColuna = True,
                    .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .larguraFixa = False,
                    .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            '----------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = False,
                .nomeCampoTabela = "nome_cliente", .captionDaColuna = "Cliente",
                .tipoColuna = DevExpress.Utils.FormatType.None,
                 .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            '----------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = False,
                    .nomeCampoTabela = "telefone", .captionDaColuna = "Telefone",
                    .tipoColuna = DevExpress.Utils.FormatType.None,
                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            '----------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = False,
                    .nomeCampoTabela = "datahora_pedido", .captionDaColuna = "Data Pedido",
                    .tipoColuna = DevExpress.Utils.FormatType.Custom,
                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            '----------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = False,
                    .nomeCampoTabela = "datahora_preparo", .captionDaColuna = "Data Preparo",
                    .tipoColuna = DevExpress.Utils.FormatType.Custom,
                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})
            '----------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlPedidos, .grdView = grdViewPedidos,
                .limparGrid = False,
                    .nomeCampoTabela = "previsao_entrega", .captionDaColuna = "Previsão de Entrega",
                    .tipoColuna = DevExpress.Utils.FormatType.Custom,
                     .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 12}})

            '------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
                grdViewProdutos, grdControlProdutos, True,
                    "id", "id", DevExpress.Utils.FormatType.Numeric,
                    False, False, "", False, False, True, False, "", True, 0.0,
                    False, True, False, False, True, True, False, False, False, False, True, True, True, True,
                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                    False, True, 0, False)
            '-------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
                grdViewProdutos, grdControlProdutos, False,
                    "codigo_produto", "Código", DevExpress.Utils.FormatType.Numeric,
                    False, False, "", False, True, True, False, "", True, 0.0,
                    True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                    False, True, 0, False)
            '-------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
                grdViewProdutos, grdControlProdutos, False,
                    "descricao_produto", "Descrição do Produto", DevExpress.Utils.FormatType.None,
                    False, False, "", False, True, True, True, "", True, 0.0,
                    True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                    False, True, 0, False)
            '-------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
                grdViewProdutos, grdControlProdutos, False,
                    "quantidade", "Quantidade", DevExpress.Utils.FormatType.Numeric,
                    False, False, "", False, True, True, False, "", True, 0.0,
                    True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                    False, True, 0, False)
            '-------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
                grdViewProdutos, grdControlProdutos, False,
                    "unidade_venda", "Und", DevExpress.Utils.FormatType.None,
                    False, False, "", False, True, True, False, "", True, 0.0,
                    True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                    DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                    False, True, 0, False)
            '-------------------------------------------------------------------------------------------
            utilitarios.CriaColunaGridGeral(
               grdViewProdutos, grdControlProdutos, False,
                   "valor_unitario", "V.Unitário", DevExpress.Utils.FormatType.Numeric,
                  False, False, "{0:c2}", False, True, True, False, "", True, 0.0,
                  True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                  DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum,
                  False, True, 0, False)
            '-------------------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ' A failure here is logged without rethrowing, so the form still opens, possibly with
            ' only the columns created before the error.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the caller's instance, its dataPrevisao and its loaded grids
    ''' remain usable.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    Public Sub NovoFormLoad()
        Try

            ' The footer layout item is hidden on every load, whatever its designer setting.
            lcRodape.Visible = False

            ' Orders must be bound before products, because CarregaProdutos reads the focused row
            ' of the orders grid.
            CarregaPedidos()

            CarregaProdutos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub CarregaPedidos()
        Try
            grdControlPedidos.DataSource = vendasFuncoes.DeliveryPedidosCalendario(
                Enuns.CalendarioDelivery.TODOS,
                dataPrevisao, dataPrevisao)
            ' Runs after binding so that column widths are computed from the loaded rows.
            grdViewPedidos.BestFitColumns()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Public Sub CarregaProdutos()
        Try

            ' With no orders the products grid is left untouched rather than cleared. On a date
            ' with no deliveries it therefore keeps whatever source it had, which on first load is
            ' none.
            If grdViewPedidos.RowCount > 0 Then

                Dim dr As DataRow = grdViewPedidos.GetFocusedDataRow

                ' GetFocusedDataRow can return Nothing, for example when no data row is focused,
                ' and then nothing is loaded.
                If Not IsNothing(dr) Then

                    ' Both values are stored on the shared LancamentoDados object just before the
                    ' listing call, which receives no order number as an argument. They stay set
                    ' after this form is hidden.
                    vendasFuncoes.LancamentoDados.NumeroPedido = dr("numero_pedido").ToString
                    vendasFuncoes.LancamentoDados.CodigoCliente = dr("codigo_cliente").ToString

                    ' The first argument is True only when the row's baixa column reads exactly
                    ' "1". Any other value, including "0", empty or DBNull (whose ToString is
                    ' empty), gives False. IIf returns an Object, so the value is converted to
                    ' Boolean when it is passed.
                    grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(
                        IIf(dr("baixa").ToString = "1", True, False),
                        False, TorvaBex.OrdenacaoProdutosVendidos.dataEntrada,
                        False, False, True,
                        False, False, False,
                        TorvaBex.opcaoAgrupamentoProdutosVendidos.todoPedido_numero_pedido,
                        False, False,
                        True,
                        TorvaBex.OpcaoSmsProdutoVendidos.TODOS, "",
                        False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS,
                        "", True, False,
                        0L, True, True)

                End If
            End If

        Catch ex As Exception
            ' On any failure the products grid is emptied so that it does not keep showing the
            ' previous order's items.
            grdControlProdutos.DataSource = Nothing
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Loading happens in Shown rather than in the constructor, so the window is already visible
    ''' while the queries run.
    ''' </summary>
    Private Sub frm_delivery_detalhe_calendario_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NovoFormLoad()
    End Sub

    Private Sub frm_delivery_detalhe_calendario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape only hides the form, through Fechar, like the title close button does.
        If e.KeyCode = Keys.Escape Then _
            Me.Fechar()
    End Sub


    Private Sub btnFechaTitulo_Click(sender As Object, e As EventArgs) Handles btnFechaTitulo.Click
        Fechar()
    End Sub

    Private Sub grdViewPedidos_Click(sender As Object, e As EventArgs) _
        Handles grdViewPedidos.Click
        ' A click can change the focused order, so the products are reloaded for whichever row is
        ' focused after the click.
        CarregaProdutos()
    End Sub

    Private Sub grdViewPedidos_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdViewPedidos.KeyUp
        ' This is handled on KeyUp, after the grid has already moved focus, so the newly focused
        ' row is read. Only the Up and Down keys trigger a reload, so other navigation such as
        ' PageDown or Home leaves the products of the earlier order on screen.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then _
            CarregaProdutos()
    End Sub
End Class
