' Builds the report grid and its surrounding screen state for whichever report
' `relatorioSelecionado` names, then writes the resulting title into the grid's layout caption.
' `MontagemGrid` is the dispatcher. It may first reset filters and buttons when `editarNaMontagem`
' is set, then run one case that defines the columns, loads the rows and adjusts the chart, filter
' pane and buttons. The parking report is split into `CriarGridEstacionamento` for columns and
' `CarregarGridEstacionamento` for data, and both must run in that order. `DesabilitarBotao` maps
' its flags onto fixed item positions in the first group of `tcMenu`, so the argument order must
' match the item order of that menu.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraNavBar
Imports CytaRio
Imports GwOffice.EnumGw


Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "MONTAGEM DO GRID"
    ''' <summary>
    ''' Builds the selected report. Shared fields are reset or overwritten here, so the outcome
    ''' depends on the order of the steps. The default setup below runs first, and each report case
    ''' then overrides only what it needs. If `relatorioSelecionado` matches no case, no grid is
    ''' built and `lciGrid` gets whatever `tituloRelatorio` already held.
    ''' </summary>
    Public Sub MontagemGrid()
        ' Any exception is passed to `GravaErroGeral`. Steps that already ran are not rolled back,
        ' so the form can be left half-configured, for example with new columns but no data.
        Try

            '   TITULO
            tituloBase = ""

            ' Default state for a fresh assembly: date, time and selection filters shown, chart
            ' shown, the filter pane enabled and menu item 4 hidden. `CarregarGridEstacionamento`
            ' clears this flag, so this block is skipped on later calls after the parking report
            ' has been loaded.
            If editarNaMontagem Then
                '   MANTER OLHADA CASO DE ERRO
                lciHabilitaHora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciHoraInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciHoraFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciSelecaoRelatorio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' Enables new, generate, both print buttons and exit, and hides the valet and
                ' driver items. Report cases that call `DesabilitarBotao` again replace this
                ' state.
                DesabilitarBotao(True, True, True, True, True, False, False)

                nbcFiltro.Enabled = True
                lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' Menu item 4 stays hidden for every report except `TelaCuponsVinculados`, which
                ' makes it visible again.
                tcMenu.Groups(0).Items(4).Visible = False
            End If

            ' In the report cases, columns are created before the loader fills the grid, so the
            ' rows bind to columns that already exist.
            Select Case relatorioSelecionado
                Case DescricaoPerfilEnum.TelaMapaSalaoConfig
                    CriaGridMapaSalaoConfig()
                    GerarRelatorioMapaSalaoConfig()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Mapa Salão Configuração"
                Case DescricaoPerfilEnum.TelaCalculoParcial
                    CriaGridCalculoParcial()
                    RelatorioCalculoParcial()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Calculo Parcial"
                Case DescricaoPerfilEnum.TelaRelatorioTransferenciaMesa
                    CriaGridRelatorioTransferenciaMesa()
                    GerarRelatorioTransferenciaMesa()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Transferência de Mesas/Cartões"
                    ' `modoPaisagem` is set to True only here, and this method never sets it back
                    ' to False.
                    modoPaisagem = True
                Case DescricaoPerfilEnum.TelaRelatorioBloqueios
                    CriarGridRelatorioBloqueioMesaCartao()
                    GerarRelatorioBloqueioMesaCartao()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Bloqueio e Desbloqueio de Mesas/Cartões"
                Case DescricaoPerfilEnum.TelaPenduraAgrupados
                    CriaGridCartoesAgrupados()
                    GerarRelatorioCartoesAgrupados()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Mesas/Cartões Agrupados"
                Case DescricaoPerfilEnum.TelaComissoes
                    CriaGridComissoes()
                    GerarRelatorioComissoes()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = True
                    tituloRelatorio = "Comissões, Taxas e Repique"
                ' Uses the same grid and data as `TelaComissoes`. The difference is that the
                ' filter pane is disabled and the title carries key hints.
                Case DescricaoPerfilEnum.TelaComissaoImprimir
                    CriaGridComissoes()
                    GerarRelatorioComissoes()
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    nbcFiltro.Enabled = False

                    ' IIf evaluates both branches and returns Object. The F12 hint is added only
                    ' when PedirBelnonexFechamentoConta is on, and touch screens get no key hints at
                    ' all.
                    If Not vendasFuncoes.Abertura.ETelaTouch Then
                        tituloRelatorio = "Resumo de Comissões ( F9 - Na lista imprime resumo individual " & IIf(configuracao.Geral.PedirBelnonexFechamentoConta, "/ F12 - Divisão de Comissão", "") & ")"
                    Else
                        tituloRelatorio = "Resumo de Comissões"

                    End If

                ' Unlike most reports, the filter pane opens expanded here. The company, date and
                ' time filters are hidden, which overrides the default block above.
                Case DescricaoPerfilEnum.TelaPrevisaoMovimento
                    CriaGridResumoMovimento()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = "Prévia de Movimento"
                    tituloBase = ""
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Expanded
                    nbcFiltro.Enabled = True
                    lciEmpresas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciHabilitaHora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciHoraInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciHoraFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ' Adds the status to the title. If `cboStatus` holds any other text, the title
                    ' stays "Prévia de Movimento".
                    Select Case cboStatus.Text
                        Case "BAIXA REALIZADA" : tituloRelatorio = "Prévia de Movimento (Baixa Realizada)"
                        Case "VENDA PENDENTE" : tituloRelatorio = "Prévia de Movimento (Venda Pendente)"
                        Case "TODAS" : tituloRelatorio = "Prévia de Movimento (Todas)"
                    End Select

                ' The cases from here to `TelaRelatorioVendaProduto` all fill the grid through
                ' `CarregaRelatorioProdutosVendidos`. They differ in the column builder, in the
                ' `tituloBase` prefix, and in taking the title from the current text of
                ' `cboSelecaoRelatorio`.
                Case DescricaoPerfilEnum.TelaCuponsVinculados
                    ' This is the only case that shows menu item 4, which the default block hides.
                    tcMenu.Groups(0).Items(4).Visible = True
                    tituloBase = ""
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCupons()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaFaturamento
                    tituloBase = ""
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridFaturamento()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaCortesias
                    tituloBase = "Cortesias "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCortesias()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaPendura
                    tituloBase = "Penduras "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridPenduras()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaCouvert
                    tituloBase = "Couvert "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCouvertMedio()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaTrocoExtra
                    tituloBase = "Troco Extra "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridTrocoExtra()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaPagamentoRetirada
                    tituloBase = "Pagamento/Retiradas "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridPagamentoRetirada()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaDescontos
                    tituloBase = "Descontos "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridProdutosDescontos()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaProdutosExcluidos
                    tituloBase = "Produtos Excluídos "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridProdutosExcluidos()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaProdutosInsumos
                    tituloBase = "Insumos "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridProdutosVendidosInsumos()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                ' `TelaCMV` reuses the same column builder as `TelaRelatorioVendaProduto`. Only
                ' the prefix differs, and the chart visibility is left unchanged here.
                Case DescricaoPerfilEnum.TelaCMV
                    tituloBase = "Cmv "
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridProdutosVendidos()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                Case DescricaoPerfilEnum.TelaRelatorioVendaProduto
                    tituloBase = "Produtos Vendidos "
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridProdutosVendidos()
                    CarregaRelatorioProdutosVendidos()
                    tituloRelatorio = cboSelecaoRelatorio.Text

                ' The registration listings below disable the filter pane and the chart. They pass
                ' (False, False, True, True, True, False, False) to `DesabilitarBotao`, which
                ' leaves only the two print buttons and exit enabled.
                Case DescricaoPerfilEnum.TelaCadastroDesconto
                    tituloBase = ""
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroDesconto()
                    CarregaRelatorioDesconto()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Desconto"

                ' No `tituloBase` is assigned in this case, so it keeps the empty value set at the
                ' top of the method.
                Case DescricaoPerfilEnum.TelaCadastroObservacao
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroObservacao()
                    CarregaRelatorioObseravacao()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Observação"

                ' Unlike the other registration listings, this case leaves `nbcFiltro.Enabled` as
                ' it was. It hides only the date and time filters.
                Case DescricaoPerfilEnum.TelaRelCadastroProduto
                    lciHabilitaHora.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciHoraInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciHoraFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    '   ESCONDE O GRAFICO
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroProdutos()
                    CarregaRelatorioProdutos()

                    Select Case cboSelecaoRelatorio.Text
                        Case "Listagem de produtos"
                        Case "Por Grupo"
                        Case "Por SubGrupo"
                        Case "Por Grupo e SubGrupo"
                    End Select
                    DesabilitarBotao(False, False, True, True, True, False, False)
                    tituloRelatorio = "Cadastro de Produtos"
                Case DescricaoPerfilEnum.TelaCadastroGrupoSubGrupo
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroGrupoSubGrupo()
                    CarregaRelatorioGrupoSubGrupo()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Grupo e SubGrupo"

                Case DescricaoPerfilEnum.TelaCadastroOperadores
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroOperadores()
                    CarregaRelatorioOperadores()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Operadores"

                Case DescricaoPerfilEnum.TelaCadastroPerfil
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroPerfil()
                    CarregaRelatorioCadastroPerfil()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Perfil"

                Case DescricaoPerfilEnum.TelaCadastroSetorImpressao
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroSetorImpressao()
                    CarregaRelatorioSetorImpressao()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Setor de Impressão"

                Case DescricaoPerfilEnum.TelaCadastroUnidades
                    nbcFiltro.Enabled = False
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                    CriaGridCadastroUnidades()
                    CarregaRelatorioUnidades()
                    DesabilitarBotao(False, False, True, True, True, False, False)

                    '   TÍTULO
                    tituloRelatorio = "Cadastro de Unidades"

                ' This case does not call `DesabilitarBotao`, so the menu keeps the state set by
                ' the default block or by an earlier report.
                Case DescricaoPerfilEnum.TelaCadastroFormasRecebimento
                    nbcFiltro.Enabled = False
                    tituloBase = ""
                    lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed

                    CriaGridFormasRecebimento()
                    CarregaRelatorioFormasRecebimento()

                    '   TÍTULO
                    tituloRelatorio = "Cadastro Formas de Recebimento"

                ' The chart, tiles and combo handler are set inside CarregarGridEstacionamento
                ' instead.
                Case DescricaoPerfilEnum.TelaControleEstacionamento
                    CriarGridEstacionamento()
                    CarregarGridEstacionamento()
                    tituloRelatorio = "Controle de Estacionamento"
            End Select

            ' The title chosen by the case becomes the caption of the grid's layout item.
            Me.lciGrid.Text = tituloRelatorio

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Loads the parking tickets and sets the buttons for the parking screen. It assumes
    ''' `CriarGridEstacionamento` has already defined the columns.
    ''' </summary>
    Sub CarregarGridEstacionamento()
        Try

            ' Detaches the `SelectedIndexChanged` handler, so later changes to
            ' `cboSelecaoRelatorio` no longer run `cboSelecaoRelatorio_SelectedIndexChanged`.
            ' Nothing in this method attaches it again.
            RemoveHandler cboSelecaoRelatorio.SelectedIndexChanged, AddressOf cboSelecaoRelatorio_SelectedIndexChanged
            ' Clearing this flag means the next `MontagemGrid` call skips its default filter and
            ' button reset.
            editarNaMontagem = False
            ' Enables new, generate, 40-column print and exit, disables 80-column print, and makes
            ' the valet payment and driver items visible.
            DesabilitarBotao(True, True, False, True, True, True, True)
            lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' Item 2 is the 80-column print button that was disabled just above. Here it is hidden
            ' entirely.
            tcMenu.Groups(0).Items(2).Visible = False


            ' The date pickers' `EditValue` values are passed as they are, so the query period
            ' follows whatever the initial and final pickers currently hold.
            grdControlRelatorio.DataSource = vendasFuncoes.CarregarTicketEstacionamento(dtpDataInicial.EditValue, dtpDataFinal.EditValue)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the parking columns, each with a 14-point row font. The "DETALHADO" selection
    ''' decides how many columns there are: five in summary mode and ten in detailed mode.
    ''' </summary>
    Sub CriarGridEstacionamento()
        Try
            ' Creates the helper on first use, so this method can run before any other code has
            ' set `utilitarios`.
            If IsNothing(utilitarios) Then utilitarios = New Funcoes

            ' Only this first call sets `limparGrid`, so any column must be added after it.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .limparGrid = True, .captionDaColuna = "Número pedido", .nomeCampoTabela = "numero_pedido", .habilitarFiltroNaGrid = True, .tipoColuna = DevExpress.Utils.FormatType.Numeric, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Mesa/Cartão", .nomeCampoTabela = "mesa_cartao", .habilitarFiltroNaGrid = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Ticket", .nomeCampoTabela = "ticket_placa", .habilitarFiltroNaGrid = True, .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
            ' "{0:c2}" formats the value as currency with two decimals, using the current
            ' culture's currency symbol.
            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Total R$", .nomeCampoTabela = "valor_total", .habilitarFiltroNaGrid = True, .tipoColuna = DevExpress.Utils.FormatType.Custom, .formatacaoDoCampo = "{0:c2}", .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})

            ' When the selection is exactly "DETALHADO", discount, agreement and three timestamp
            ' columns go between Total and Recebido. Any other text, including an empty one, gives
            ' the five-column summary.
            If cboSelecaoRelatorio.Text = "DETALHADO" Then
                utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Desconto", .nomeCampoTabela = "desconto", .tipoColuna = DevExpress.Utils.FormatType.Custom, .formatacaoDoCampo = "{0:c2}", .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
                utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Convênio", .nomeCampoTabela = "nome_convenio", .tipoColuna = DevExpress.Utils.FormatType.None, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
                utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Data hora entrada", .nomeCampoTabela = "datahora_entrada", .tipoColuna = DevExpress.Utils.FormatType.Custom, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
                utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Data hora tolerância", .nomeCampoTabela = "datahora_tolerancia", .tipoColuna = DevExpress.Utils.FormatType.Custom, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
                utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Data hora operação", .nomeCampoTabela = "datahora", .tipoColuna = DevExpress.Utils.FormatType.Custom, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})
            End If

            utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlRelatorio, .grdView = grdViewRelatorio, .captionDaColuna = "Recebido", .nomeCampoTabela = "recebido", .tipoColuna = DevExpress.Utils.FormatType.Custom, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = 14}})

            ' Runs before `CarregarGridEstacionamento` assigns the data source, so the widths are
            ' fitted to whatever the grid holds at this point.
            grdViewRelatorio.BestFitColumns()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#Region "BOTÕES"

    ''' <summary>
    ''' Each flag maps to a fixed item position in the first group of `tcMenu`: 0 new, 1 generate, 2
    ''' 80-column print, 3 40-column print, 6 exit, 7 valet payment, 8 driver. Items 4 and 5 are
    ''' never touched. The first five flags only grey an item out, while the last two hide or show
    ''' it. Reordering the menu items changes which button each flag controls.
    ''' </summary>
    Sub DesabilitarBotao(novo As Boolean, gerar As Boolean, impressao80 As Boolean, impressao40 As Boolean, Optional sair As Boolean = True, Optional pagamentoValet As Boolean = False, Optional manobrista As Boolean = False)
        Try

            tcMenu.Groups(0).Items(0).Enabled = novo
            tcMenu.Groups(0).Items(1).Enabled = gerar
            tcMenu.Groups(0).Items(2).Enabled = impressao80
            tcMenu.Groups(0).Items(3).Enabled = impressao40
            tcMenu.Groups(0).Items(6).Enabled = sair
            ' By default `sair` is True and both valet flags are False, so a call that gives only
            ' four arguments keeps exit enabled and hides the valet items.
            tcMenu.Groups(0).Items(7).Visible = pagamentoValet
            tcMenu.Groups(0).Items(8).Visible = manobrista

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

End Class
