' Builds the delivery form and sets up three DevExpress grids: the products grid, the order
' history list, and the products of a past order. The constructor swaps in a custom grid
' localizer, then calls CriaGrid, then creates the companion forms that are still Nothing, and
' finally passes the form to configuracao.MelhoraPerfomance. CriaGrid picks the products layout
' from configuracao.Geral.LayoutListagemProdutoLancamento, applies the selection options, and then
' builds both history grids. Each column is added through one utilitarios.CriaColunaGridAtivo call
' that takes a cls_configuracao_grid. Any exception during grid setup goes to
' funcoesLocais.GravaErroGeral, so the form is still created even if its grids are incomplete.
Imports DevExpress.Utils
Imports CytaRio

Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The order matters here: the localizer is set before any grid is configured, the grids are
    ''' built before the companion forms are created, and the performance call runs last, once
    ''' everything else exists.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        DevExpress.XtraGrid.Localization.GridLocalizer.Active = New CustomGridLocalized

        ' CriaGrid catches its own exceptions, so a failure while building the grids is logged and
        ' the constructor still goes on to create the companion forms.
        Call CriaGrid()

        ' Cria todos os formulários da tela neste evento abaixo.
        If IsNothing(form_recebimento) Then form_recebimento = New frm_recebimento_venda
        ' Each check creates a form only when its variable is Nothing, so building this form a
        ' second time reuses the instances that already exist instead of replacing them.
        If IsNothing(form_motivo_cancelamento) Then form_motivo_cancelamento = New frm_motivo_cancelamento
        If IsNothing(form_controle_repique) Then form_controle_repique = New frm_controle_repique
        If IsNothing(form_cadastro_cliente) Then form_cadastro_cliente = New frm_cadastro_cliente
        If IsNothing(form_delivery_finaliza) Then form_delivery_finaliza = New frm_delivery_finaliza_pedido
        If IsNothing(form_delivery_expedicao) Then form_delivery_expedicao = New frm_delivery_expedicao
        If IsNothing(form_delivery_pedidos) Then form_delivery_pedidos = New frm_delivery_pedido_realizados
        If IsNothing(form_delivery_pedidos_realizados) Then form_delivery_pedidos_realizados = New frm_delivery_listagem_pedidos_cliente
        If IsNothing(form_clientes_listagem) Then form_clientes_listagem = New frm_clientes_listagem
        ' Runs after the grids and all companion forms exist and receives this form instance.
        configuracao.MelhoraPerfomance(Me)

    End Sub

    ''' <summary>
    ''' Builds the products grid through the selected layout routine and then builds the two history
    ''' grids. Exceptions raised inside GridProdutosLayout1 are not caught there, so they land in
    ''' this Catch. When that happens, the selection options and both history grids below are
    ''' skipped for this form instance.
    ''' </summary>
    Sub CriaGrid()
        Try

            Dim lRepositoryItemCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            lRepositoryItemCheckEdit.ValueChecked = 1
            lRepositoryItemCheckEdit.ValueUnchecked = 0
            lRepositoryItemCheckEdit.ValueGrayed = ""

            Dim cabecalho As New cls_configuracao_grid_cabecalho With {.tamanhoFonte = 10}

            Dim tamanhoDasLinhas As New cls_configuracao_grid_linha With {.alturaLinhas = 30}

            ' The setting is matched as an exact string. "LAYOUT 2" uses the second layout, and
            ' every other value, including any unknown or misspelled one, falls back to
            ' GridProdutosLayout1.
            Select Case configuracao.Geral.LayoutListagemProdutoLancamento
                Case "LAYOUT 1"
                    Call GridProdutosLayout1()
                Case "LAYOUT 2"
                    Call GridProdutosLayout2()
                Case Else
                    Call GridProdutosLayout1()
            End Select

            ' These options are set after the layout routine has added its columns, so they apply
            ' to the view as that routine left it. CheckBoxRowSelect adds a check box to each row
            ' so the user can select several product rows at once.
            grdViewProdutos.OptionsSelection.MultiSelect = True
            grdViewProdutos.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutos.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False

            ' The select-all check box in the column header is off by default and is turned on
            ' only when configuracao.Caixa.SelecionarTodosItensLancamento is true.
            If configuracao.Caixa.SelecionarTodosItensLancamento Then
                grdViewProdutos.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True
            End If


            'cria grid histórico pedidos
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoPedido, .grdView = grdViewHistoricoPedido, .limparGrid = True, .captionDaColuna = "Nº Pedido", .nomeCampoTabela = "numero_pedido",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = True,
                                                                      .habilitarFiltroNaGrid = False,
                                                                  .tipoCalculo = DevExpress.Data.SummaryItemType.Count, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                                                      .ColumnPanelRowHeight = 25, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10, .alinhamentoHorizontal = HorzAlignment.Center},
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alturaLinhas = 30}, .colunaVisivel = False,
                                                                  .mostrarLinhasHorizontais = True, .mostrarPainelDeAgrupamento = DefaultBoolean.False, .permitirPainelDeBusca = DefaultBoolean.False, .permitirOrdenacaoDaColuna = False})

            ' The first history column above, numero_pedido, passes limparGrid True and is hidden
            ' but carries a Count summary, so the footer shows the number of orders listed. This
            ' second column passes limparGrid False and is added after it. It formats
            ' datahora_pedido as day/month/year with 24-hour hours and minutes and no seconds.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoPedido, .grdView = grdViewHistoricoPedido, .limparGrid = False, .captionDaColuna = "Data", .nomeCampoTabela = "datahora_pedido",
                                                                  .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False,
                                                                  .formatacaoDoCampo = "dd/MM/yyyy HH:mm",
                                                                  .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10},
                                                                    .permitirOrdenacaoDaColuna = False})

            ' BestFitColumns runs only after all of this grid's columns have been added, so every
            ' column is sized to its content.
            grdViewHistoricoPedido.BestFitColumns()
            ' HideSelectionRow is the appearance DevExpress uses for the selected row when the
            ' grid does not have focus. Setting it keeps the chosen order visibly highlighted,
            ' with white text, while the user works in another control.
            grdViewHistoricoPedido.Appearance.HideSelectionRow.BackColor = Color.FromArgb(255, 0, 153, 203)
            grdViewHistoricoPedido.Appearance.HideSelectionRow.ForeColor = Color.FromArgb(255, 255, 255, 255)

            'cria grid  produtos historicos
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoProdutos, .grdView = grdViewHistoricoProdutos, .limparGrid = True, .captionDaColuna = "Código", .nomeCampoTabela = "codigo_produto",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False,
                                                                  .habilitarFiltroNaGrid = False,
                                                                  .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                      .ColumnPanelRowHeight = 25, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10, .alinhamentoHorizontal = HorzAlignment.Center},
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Center, .alturaLinhas = 30},
                                                                  .permitirOrdenacaoDaColuna = False, .tamanhoMaximo = 80, .tamanhoMinimo = 80})


            ' In the products history grid, the code column above starts the grid with limparGrid
            ' True and is fixed at 80 pixels because its minimum and maximum are equal. This
            ' description column is a memo field with a 100-pixel minimum and no maximum, so the
            ' remaining width can go to it.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoProdutos, .grdView = grdViewHistoricoProdutos, .limparGrid = False, .captionDaColuna = "Descrição", .nomeCampoTabela = "descricao_produto",
                                                                  .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False, .criaCampoMemo = True,
                                                                  .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10},
                                                                  .permitirOrdenacaoDaColuna = False, .tamanhoMinimo = 100})

            ' Quantity is fixed at 80 pixels and centred, in the same way as the code column.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoProdutos, .grdView = grdViewHistoricoProdutos, .limparGrid = False, .captionDaColuna = "Qtd", .nomeCampoTabela = "quantidade",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False,
                                                                  .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10, .alinhamentoHorizontal = HorzAlignment.Center},
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Center, .alturaLinhas = 30},
                                                                  .permitirOrdenacaoDaColuna = False, .tamanhoMaximo = 80, .tamanhoMinimo = 80})

            ' Observation is the widest column, with a 254-pixel minimum, and is a memo field so
            ' longer order notes stay readable. Like the other columns here it is read-only and
            ' cannot be sorted.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlHistoricoProdutos, .grdView = grdViewHistoricoProdutos, .limparGrid = False, .captionDaColuna = "Obs", .nomeCampoTabela = "observacao_pedido",
                                                                  .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False, .habilitarProcuraColuna = True, .habilitaSomaDaColuna = False, .criaCampoMemo = True,
                                                                                   .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.corBackColor = Color.White, .corForeColor = Color.Black, .tamanhoFonte = 10},
                                                                  .permitirOrdenacaoDaColuna = False, .tamanhoMinimo = 254})

            ' These are the same fit and unfocused-selection colours as the history orders grid,
            ' applied once all four product columns exist.
            grdViewHistoricoProdutos.BestFitColumns()
            grdViewHistoricoProdutos.Appearance.HideSelectionRow.BackColor = Color.FromArgb(255, 0, 153, 203)
            grdViewHistoricoProdutos.Appearance.HideSelectionRow.ForeColor = Color.FromArgb(255, 255, 255, 255)

        Catch ex As Exception
            ' The True argument is passed on to GravaErroGeral together with the exception.
            ' Nothing is rethrown, so the caller cannot tell that grid setup failed.
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the products grid for layout 1. The first column passes limparGrid True and all the
    ''' others pass False, so columns appear in the order of these calls. Every column is read-only
    ''' and cannot be sorted. Six columns are visible, and the rest are hidden but still bound to
    ''' their field names.
    ''' </summary>
    Sub GridProdutosLayout1()

        'numeros arbitrario
        Dim ALTURA_DE_LINHAS = 50
        ' Both values feed every column's row settings below. Changing one of them here changes
        ' the row height or font for the whole grid at once.
        Dim TAMANHO_DA_FONTE = 14

        Dim lRepositoryItemCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        lRepositoryItemCheckEdit.ValueChecked = 1
        lRepositoryItemCheckEdit.ValueUnchecked = 0
        lRepositoryItemCheckEdit.ValueGrayed = ""

        Dim cabecalho As New cls_configuracao_grid_cabecalho With {.tamanhoFonte = 10}

        ' This shared instance is used only by the code column. Each later column builds its own
        ' row settings with the same height and font, plus its own alignment.
        Dim tamanhoDasLinhas As New cls_configuracao_grid_linha With {.alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}

        'cria grid  produtos
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .captionDaColuna = "Código", .nomeCampoTabela = "codigo_produto",
                                                                  .tipoColuna = FormatType.Numeric, .limparGrid = True, .habilitarProcuraColuna = False,
                                                                  .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                        .exibirRodape = False, .larguraFixa = True, .ColumnPanelRowHeight = 25, .configuracaoFonteLinha = tamanhoDasLinhas, .tamanhoMaximo = 80, .tamanhoMinimo = 80,
                                            .permitirPainelDeBusca = DefaultBoolean.True,
                                                                  .permitirOrdenacaoDaColuna = False})

        ' Quantity is right-aligned (Far) at a fixed 80 pixels, so digits line up in the 14-point
        ' rows.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Qtd.", .nomeCampoTabela = "quantidade",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Far, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}, .tamanhoMaximo = 80, .tamanhoMinimo = 80,
                                                              .permitirOrdenacaoDaColuna = False})

        ' Sales unit has a single-space caption, so its header looks empty. It sits left-aligned
        ' right after the quantity, at a fixed 55 pixels.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = " ", .nomeCampoTabela = "unidade_venda",
                                                                   .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                                   .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Near, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}, .tamanhoMaximo = 55, .tamanhoMinimo = 55,
                                                                   .permitirOrdenacaoDaColuna = False})

        ' Description is the only visible column with no maximum width. Adding the fixed visible
        ' widths (80 + 80 + 55 + 90 + 110 = 415) to its 167-pixel minimum gives the smallest width
        ' of all visible columns: 582 pixels.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Descrição", .nomeCampoTabela = "descricao_produto",
                                                                  .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .criaCampoMemo = True,
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Near, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}, .tamanhoMinimo = 167,
                                                                  .permitirOrdenacaoDaColuna = False})

        ' Unit value uses FormatType.None and no format string, so it shows the raw value, while
        ' Total below is formatted as currency.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "V.Unitário", .nomeCampoTabela = "valor_unitario",
                                                              .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Far, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}, .tamanhoMaximo = 90, .tamanhoMinimo = 90,
                                                              .permitirOrdenacaoDaColuna = False})

        ' Subtotal, discount and surcharge are hidden currency columns. "{0:c2}" formats a value
        ' as currency with two decimals in the current culture, so the formatting already applies
        ' if any of them is made visible.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "SubTotal", .nomeCampoTabela = "subtotal",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .formatacaoDoCampo = "{0:c2}", .colunaVisivel = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE},
                                                              .permitirOrdenacaoDaColuna = False})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Desconto", .nomeCampoTabela = "desconto",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .formatacaoDoCampo = "{0:c2}", .colunaVisivel = False, .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Acréscimo", .nomeCampoTabela = "acrescimo",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .formatacaoDoCampo = "{0:c2}", .colunaVisivel = False, .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        ' Total is the only visible money column. It is right-aligned at a fixed 110 pixels and
        ' uses the same two-decimal currency format.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Total", .nomeCampoTabela = "total",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .formatacaoDoCampo = "{0:c2}",
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Far, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}, .tamanhoMaximo = 110, .tamanhoMinimo = 110,
                                                              .permitirOrdenacaoDaColuna = False})

        ' nomeCampoTabela must match the data source column name exactly as written here, so this
        ' field name must not be changed on its own.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Nº Ctrl", .nomeCampoTabela = "numero_controle_delivey",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                                  .colunaVisivel = False, .permitirOrdenacaoDaColuna = False,
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        ' Attendant, order date and entry sector are hidden, so they do not take width in the
        ' 14-point layout, but they stay bound to their fields on each row.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Atendente", .nomeCampoTabela = "nome_atendente",
                                                              .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                              .colunaVisivel = False, .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Data", .nomeCampoTabela = "datahora_pedido",
                                          .tipoColuna = FormatType.Custom, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False,
                                                                  .colunaVisivel = False, .permitirOrdenacaoDaColuna = False,
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Setor Lançamento", .nomeCampoTabela = "setor_lancamento",
                                                             .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                             .permitirOrdenacaoDaColuna = False,
                                                             .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        ' Order number, id, principal id, product type and finalized flag are hidden numeric
        ' columns. They keep row identifiers and state bound to the grid without showing them to
        ' the user.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Nº Pedido", .nomeCampoTabela = "numero_pedido",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                              .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Id", .nomeCampoTabela = "id",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                              .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Principal ID", .nomeCampoTabela = "principal_id",
                                                                   .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                                   .permitirOrdenacaoDaColuna = False,
                                                                   .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Tipo Produto", .nomeCampoTabela = "tipo_produto",
                                                              .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                              .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Finalizado", .nomeCampoTabela = "pedido_finalizado",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False, .criaCampoMemo = False,
                                                                  .permitirOrdenacaoDaColuna = False,
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Finalizado", .nomeCampoTabela = "pedido_finalizado",
                                                                  .tipoColuna = FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False,
                                                                  .permitirOrdenacaoDaColuna = False,
                                                                  .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        ' The observation is hidden as a column, but it is a memo field and is the only column
        ' that passes destacarCampoLinhaAbaixo True. That flag is handed to CriaColunaGridAtivo
        ' together with the hidden setting.
        utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = False, .captionDaColuna = "Observação", .nomeCampoTabela = "observacao_pedido",
                                                              .tipoColuna = FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .colunaVisivel = False, .criaCampoMemo = True, .destacarCampoLinhaAbaixo = True,
                                                              .permitirOrdenacaoDaColuna = False,
                                                              .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = HorzAlignment.Default, .alturaLinhas = ALTURA_DE_LINHAS, .tamanhoFonte = TAMANHO_DA_FONTE}})

        ' Runs after all the layout 1 columns exist. Columns with equal minimum and maximum widths
        ' keep their fixed size, so the fit mainly affects the columns that have no maximum.
        grdViewProdutos.BestFitColumns()

    End Sub

End Class
