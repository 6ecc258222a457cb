' Builds and resets the delivery sales screen: it defines the product grid's columns, prepares the
' title, buttons and fields when the form loads, and clears the sale state for each new delivery
' order. NovoFormLoad drives start-up and calls NovaVenda before CarregaDadosPadroes. NovaVenda
' first deals with any unfinished order and then resets the grids, labels, the client in cadastro
' and the shared launch record vendasFuncoes.LancamentoDados. All of this works through shared
' objects (configuracao, licenca, vendasFuncoes, cadastro), so values set here are seen by the
' rest of the form and the sales routines. Most methods catch every exception and pass it to
' funcoesLocais.GravaErroGeral, which makes the remaining steps of that method skip silently after
' a failure.
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports CytaRio
Imports TorvaBex

Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the columns of grdViewProdutos with one utilitarios.CriaColunaGridAtivo call per
    ''' column, each given its own cls_configuracao_grid. Only the first call passes limparGrid =
    ''' True and the grouping options, so that call must stay first. The calls are made in the order
    ''' the columns are requested, so moving a call changes where its column is asked for.
    ''' </summary>
    Sub GridProdutosLayout2()
        ' Shared row settings for every column: rows 50 high with font size 14. The
        ' observacao_pedido column is the exception, with its own size 8 bold font and no row
        ' height.
        Dim alturaLinhaProduto = 50
        Dim fontLinhaLancamentoProduto = 14

        ' The product code column carries the grid-wide options (grouping panel off, group footer
        ' hidden) and is limited to a width of 50 to 100.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .limparGrid = True, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, _
        .mostrarPainelDeAgrupamento = DevExpress.Utils.DefaultBoolean.False, .exibirCampoAgrupamento = False, .nomeCampoTabela = "codigo_produto", .captionDaColuna = "Código", _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .permitirOrdenacaoDaColuna = False, .larguraFixa = False, .tamanhoMinimo = 50, .tamanhoMaximo = 100, .exibirRodape = False})

        ' The quantity binds to quantidade_texto, a text field, so FormatType.None is used and no
        ' numeric format is given; it is right-aligned to line up with the values.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "quantidade_texto", .captionDaColuna = "Qtd", .permitirOrdenacaoDaColuna = False, _
        .tamanhoMinimo = 20, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .tipoColuna = DevExpress.Utils.FormatType.None})

        ' The caption is a single space, so the unit column shows an empty header; its width is
        ' held between 20 and 50.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "unidade_venda", .captionDaColuna = " ", .permitirOrdenacaoDaColuna = False, _
        .tamanhoMinimo = 20, .tamanhoMaximo = 50, .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .tipoColuna = DevExpress.Utils.FormatType.None})

        ' The description is the one column created with criaCampoMemo = True and has the largest
        ' minimum width (100) of the text columns; its header is left-aligned.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "descricao_produto", .captionDaColuna = "Descricao", .permitirOrdenacaoDaColuna = False, .criaCampoMemo = True, _
        .tamanhoMinimo = 100, .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        ' The monetary columns from here through total_com_servico share the same pattern: Numeric
        ' type, "N2" format and right alignment. Under a Brazilian culture, a value of 12.5
        ' therefore shows as 12,50.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "valor_unitario", .captionDaColuna = "Preço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "subtotal", .captionDaColuna = "SubTotal", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "acrescimo", .captionDaColuna = "Acrescimo", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})

        ' Desconto is the only column that passes habilitaSomaDaColuna = False explicitly. The
        ' other columns leave that option at whatever cls_configuracao_grid defaults to.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "desconto", .captionDaColuna = "Desconto", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "N2", _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .permitirOrdenacaoDaColuna = False, .habilitaSomaDaColuna = False})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "total", .captionDaColuna = "Total", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "servico", .captionDaColuna = "Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "total_com_servico", .captionDaColuna = "Total c/ Serviço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Far, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .formatacaoDoCampo = "N2", .permitirOrdenacaoDaColuna = False})


        ' Sector, attendant, cash register number and the print columns that follow are plain text
        ' columns. They differ only in field, caption and alignment.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "setor_lancamento", .captionDaColuna = "Setor Lançamento", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "nome_atendente", .captionDaColuna = "Atendente", .permitirOrdenacaoDaColuna = False, _
         .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
         .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        ' The order date uses FormatType.Custom but passes no formatacaoDoCampo, so its display
        ' format is whatever CriaColunaGridAtivo applies without one; its minimum width of 200 is
        ' the widest in the grid.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "datahora_pedido", .captionDaColuna = "Data", .tipoColuna = DevExpress.Utils.FormatType.Custom, _
        .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}, _
        .tamanhoMinimo = 200})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "numero_caixa", .captionDaColuna = "Nº Caixa", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "local_impressao", .captionDaColuna = "Impressão", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "impressao", .captionDaColuna = "Status Impressão", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "impressao_log", .captionDaColuna = "Log Impressão", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})


        ' The table/card and position columns are added only for the Mesas or
        ' TerminaisDeLancamento modules. NovaVenda sets the module to Delivery, so if this method
        ' runs after NovaVenda, both columns are left out.
        If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesas Or vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.TerminaisDeLancamento Then
            ' Caption "Mesa / Cartão" covers both table numbers and card numbers stored in the
            ' mesa field.
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "mesa", .captionDaColuna = "Mesa / Cartão", .permitirOrdenacaoDaColuna = False, _
             .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
             .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})
            Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "posicao", .captionDaColuna = "Posição", .permitirOrdenacaoDaColuna = False, _
            .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
            .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})


        End If

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "nome_cliente", .captionDaColuna = "Cliente", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "numero_pedido", .captionDaColuna = "Nº Pedido", .permitirOrdenacaoDaColuna = False, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center, .tamanhoFonte = fontLinhaLancamentoProduto, .alturaLinhas = alturaLinhaProduto}})

        ' The order note is created with colunaVisivel = False and destacarCampoLinhaAbaixo with
        ' posicaoLinhaAbaixo = 3. Its font is smaller (8, bold) than the other rows and it sets no
        ' row height.
        Call utilitarios.CriaColunaGridAtivo(New cls_configuracao_grid With {.grdControl = grdControlProdutos, .grdView = grdViewProdutos, .nomeCampoTabela = "observacao_pedido", .captionDaColuna = "Observação", .tipoColuna = DevExpress.Utils.FormatType.None, _
        .configuracaoFonteCabecalhoColuna = New cls_configuracao_grid_cabecalho With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}, _
        .configuracaoFonteLinha = New cls_configuracao_grid_linha With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near, .tamanhoFonte = 8, .estiloFonte = System.Drawing.FontStyle.Bold}, _
        .permitirOrdenacaoDaColuna = False, .colunaVisivel = False, .destacarCampoLinhaAbaixo = True, .posicaoLinhaAbaixo = 3})
    End Sub


    ''' <summary>
    ''' Form start-up. It sets the title and version, shows the price table when configured, hides
    ''' the cash-register buttons on launch terminals, starts a new sale, loads the defaults, starts
    ''' the clock timer and focuses the phone field. If any step throws, the error is logged with
    ''' True and every later step is skipped, including the timer.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            Dim ParteTituloDescritiva As String = ""
            ' A launch terminal takes precedence over manager mode. If neither applies the suffix
            ' stays empty, so the title is just the trade name; for example, manager mode gives
            ' the trade name followed by " (GERENCIAL)".
            If configuracao.Caixa.TerminalLancamento Then
                ParteTituloDescritiva = " (TERMINAL DE LANÇAMENTO)"
            ElseIf licenca.Cliente(0).Modulos.ModoGerencial Then
                ParteTituloDescritiva = " (GERENCIAL)"
            End If
            ' Reads the first entry of licenca.Cliente, so at least one licensed client must be
            ' loaded before the form is shown.
            lblTitulo.Text = licenca.Cliente(0).DadosFiscais.Fantasia & ParteTituloDescritiva
            lblVersao.Text = utilitarios.VersaoSistemaSomenteNumero
            ' The customer button is a composite control; its inner btn receives the image and a
            ' two-line caption that names the F6 shortcut.
            btnEditarCliente.btn.ImageOptions.Image = My.Resources.CadastroClientePadrao32x32
            btnEditarCliente.btn.Text = "Alterar" & vbCrLf & "Cliente(F6)"
            ' The price-table row is only ever made visible here. When the option is off, its
            ' visibility stays as the layout defines it.
            If configuracao.Geral.DeliveryTrabalharComTabelaPreco Then
                lciTabelaPreco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lblTabelaPreco.Text = configuracao.Geral.DeliveryTabelaPreco

            End If

            ' Footer button images are set from the state of chkBtnOperacoes before focus is
            ' placed and the buttons are hidden.
            Call AlteraImgemBotoesRodape(chkBtnOperacoes)
            Call FocusNoCampo()
            ' Buttons are hidden before NovaVenda, so any prompt NovaVenda raises already appears
            ' with the reduced button set on launch terminals.
            Call OcultaBtnTerminalLancamentoGerencial()
            ' NovaVenda can return early when the user finalizes or cancels a pending order, yet
            ' the load still continues with CarregaDadosPadroes and the timer.
            NovaVenda()
            CarregaDadosPadroes()
            tmrHoraSistema.Enabled = True
            ' Selecting the phone field last makes sure focus lands there after the other calls,
            ' which also set focus.
            txtTelefone.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' On a launch terminal, hides the nine layout items for payment, cash and register operations.
    ''' Nothing here makes them visible again when the flag is off, so on other machines they keep
    ''' their layout visibility.
    ''' </summary>
    Sub OcultaBtnTerminalLancamentoGerencial()
        Try
            If configuracao.Caixa.TerminalLancamento Then
                lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnVisualizarCupons.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnTrocoExtra.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnFecharCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnPagamentoRetirada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnControlarRepique.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnReimprimirFechamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnComissoes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnAbrirGaveta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            ' Unlike the other methods in this form, errors here are logged with False as the
            ' second argument.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub
    ''' <summary>
    ''' Prepares the form for a new delivery order. It first resolves any unfinished order left in
    ''' the shared launch record, then clears the grids, labels and client, and finally replaces
    ''' vendasFuncoes.LancamentoDados with a fresh record for the current terminal and operator.
    ''' </summary>
    Sub NovaVenda()
        Try
            ' Only an existing order (number above zero) in the Balcao or Delivery module triggers
            ' the pending check. Orders from other modules go straight to the reset. The two
            ' branches behave the same.
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case CytaRio.ModuloSistema.Balcao
                        Try
                            If vendasFuncoes.MesaVerificaMesaComLancamentoPendente() Then
                                ' Yes finalizes the pending order and returns without resetting
                                ' the form; Cancel, or closing the dialog, also returns and leaves
                                ' everything as it was. No deletes the unfinished products and
                                ' falls through to the full reset.
                                Select Case MessageBox.Show("Este pedido não foi finalizado, você deseja finalizar agora ou cancelar?" & vbCrLf & "SIM = Finaliza" & vbCrLf & "NÃO = Cancelar", "Cydarel", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                                    Case DialogResult.Yes
                                        FinalizaPedido()
                                        Exit Sub
                                    Case DialogResult.Cancel
                                        Exit Sub
                                    Case DialogResult.No
                                        vendasFuncoes.MesaExcluiProdutoNaoFinalizado()
                                End Select
                            End If
                        Catch ex As Exception
                            ' A failure during the pending check is logged, and the reset below
                            ' still runs.
                            funcoesLocais.GravaErroGeral(ex, True)
                        End Try
                    Case CytaRio.ModuloSistema.Delivery
                        Try
                            If vendasFuncoes.MesaVerificaMesaComLancamentoPendente() Then
                                Select Case MessageBox.Show("Este pedido não foi finalizado, você deseja finalizar agora ou cancelar?" & vbCrLf & "SIM = Finaliza" & vbCrLf & "NÃO = Cancelar", "Cydarel", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                                    Case DialogResult.Yes
                                        FinalizaPedido()
                                        Exit Sub
                                    Case DialogResult.Cancel
                                        Exit Sub
                                    Case DialogResult.No
                                        vendasFuncoes.MesaExcluiProdutoNaoFinalizado()
                                End Select
                            End If
                        Catch ex As Exception
                            ' Same handling as the counter branch: the error is logged and the
                            ' reset still runs.
                            funcoesLocais.GravaErroGeral(ex, True)
                        End Try
                End Select
            End If

            ' Marks the current record as Delivery before it is replaced, so the clearing calls
            ' that follow run with the old record already set to this module.
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery

            grdControlProdutos.DataSource = Nothing
            grdControlHistoricoPedido.DataSource = Nothing
            grdControlHistoricoProdutos.DataSource = Nothing

            lblNumeroControle.Text = ""
            ' Clears the shared sale variables before a new client object and a new launch record
            ' are created.
            Call funcoesLocais.LimpaVariaveisVenda(True)
            ' A fresh client object replaces any previous customer and is tied to the licensed
            ' store, as is the product registry.
            cadastro.Cliente = New cls_clientes
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            txtDdd.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            ' The product fields are cleared and the subtotal recalculated first; the total labels
            ' are then forced to "0,00" in Brazilian decimal format, whatever that calculation
            ' displayed.
            Call LimpaCamposLancamentoProduto(True)
            Call CalculaSubTotalLancamentoProduto()
            lblSubTotal.Text = "0,00"
            lblAcrescimo.Text = "0,00"
            lblDesconto.Text = "0,00"
            lblTotal.Text = "0,00"
            lblTaxa.Text = "0,00"
            txtAnotacao.Text = ""

            ' The launch record is replaced, not cleared, so nothing from the previous order
            ' survives. The module is set again because the new object does not carry the earlier
            ' assignment.
            vendasFuncoes.LancamentoDados = New cls_dados_lancamento
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            ' The terminal number comes from CInt of the licensed cash-register number. A
            ' non-numeric value throws and is handled by the outer Catch, which leaves the rest of
            ' the reset undone.
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
            ' The attendant defaults to the operator who opened the cash register.
            vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            txtTelefone.Text = ""
            lblNome.Text = ""
            lblCpf.Text = ""
            ' Sets up the fee field from configuration. No fee, fee by neighbourhood and fee by
            ' distance disable it; a fixed value fills it as currency; a fixed percentage shows
            ' the number plus " %" (10 becomes "10 %") and disables it; manual entry leaves it
            ' untouched. No branch re-enables the field.
            Select Case configuracao.Geral.DeliveryOpcaoTaxaConfig

                Case MireVel.DeliveryOpcaoTaxaConfig.NaoCobrar, MireVel.DeliveryOpcaoTaxaConfig.TaxaPorBairro, MireVel.DeliveryOpcaoTaxaConfig.TaxaPorDistancia
                    txtTaxa.Enabled = False
                Case MireVel.DeliveryOpcaoTaxaConfig.ValorFixoTaxaCaixa
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(configuracao.Geral.DeliveryValorTaxa, True, 2)
                Case MireVel.DeliveryOpcaoTaxaConfig.PercentualFixoTaxaCaixa
                    txtTaxa.Text = configuracao.Geral.DeliveryValorTaxa & " %"
                    txtTaxa.Enabled = False
                Case MireVel.DeliveryOpcaoTaxaConfig.InformarTaxaManualmente
            End Select

            lblEndereco.Text = ""
            txtCodigo.Text = ""
            txtQtd.Text = ""
            ' Observation choices from the previous product are removed so they cannot be picked
            ' for the next one.
            cboObservacao.Properties.Items.Clear()

            lblDescricao.Text = ""
            lblUnidade.Text = ""
            lblValorUnitario.Text = ""

            ' The customer information area is hidden, and the phone and area-code fields are
            ' re-enabled, so a new order starts with a phone lookup.
            InformacoesCliente(DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
            txtTelefone.Enabled = True
            txtDdd.Enabled = True
            ' The form is brought forward before focus is moved to the phone field, so the focus
            ' call acts on the active window.
            Call utilitarios.FocaFormulario(Me)
            txtTelefone.Focus()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Only hides the form; the instance and the current sale state stay as they are, so showing
    ''' the form again returns to the same order.
    ''' </summary>
    Sub Fechar()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Asks for confirmation with No as the default button, so pressing Enter does not close the
    ''' system; only Yes reaches funcoesLocais.FechaSistema.
    ''' </summary>
    Sub FinalizaSistema()
        Try
            If MessageBox.Show("Você deseja realmente finalizar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If
            funcoesLocais.FechaSistema()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Sub MinimizaSistema()
        Try
            Me.WindowState = FormWindowState.Minimized
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled on the area-code and phone fields to the argument: True allows typing a new
    ''' phone number, False locks them.
    ''' </summary>
    Sub OcultaCamposLancamento(habilitar As Boolean)
        Try
            txtDdd.Enabled = habilitar
            txtTelefone.Enabled = habilitar

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
