' Lets an operator look up consumption by card and choose one: a search criterion fills the card
' grid, and the focused card row decides which sold items fill the products grid below it.
' PesquisaCartao calls vendasFuncoes.PesquisaConsumoCartao, then CarregaProdutosSelecao loads the
' items for the focused card. ConfirmaCartao writes that card's "mesa" value into
' vendasFuncoes.LancamentoDados.MesaCartao and hides the form. MesaCartao is shared state. Loading
' products sets it only for the duration of the listing call and puts it back to 0, so only a
' confirmation leaves it set. Setup runs from the Shown event, and CriaGrid must build the product
' columns before any data is bound.
Imports System.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class frm_consulta_consumo_cartao
    ''' <summary>
    ''' Builds the products grid one column at a time through utilitarios.CriaColunaGridAtivo, so
    ''' the columns appear in call order. Only the first column sets limparGrid to True, which
    ''' clears the grid. Every later column appends to it, so a new column must be added after the
    ''' first call.
    ''' </summary>
    Public Sub CriaGrid()
        Try
            With mdl_formularios.utilitarios
                Dim configuracaoDoGrid As New CytaRio.cls_configuracao_grid

                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.limparGrid = True

                ' The first column's settings (footer, fixed width, search panel, hidden group
                ' footer, no grid filter) are set only here and apply to the grid as a whole.
                configuracaoDoGrid.nomeCampoTabela = "codigo_produto"
                configuracaoDoGrid.captionDaColuna = "Código"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
                configuracaoDoGrid.exibirRodape = True
                configuracaoDoGrid.habilitarFiltroNaGrid = False
                configuracaoDoGrid.larguraFixa = True
                configuracaoDoGrid.permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.True

                .CriaColunaGridAtivo(configuracaoDoGrid)

                ' A new configuration object for each column keeps per-column settings such as
                ' formatacaoDoCampo, colunaVisivel and criaCampoMemo from carrying over from the
                ' previous column.
                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "descricao_produto"
                configuracaoDoGrid.captionDaColuna = "Descrição"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.None
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                ' Only the description is created as a memo field, so long product descriptions
                ' fit in this column.
                configuracaoDoGrid.criaCampoMemo = True

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "quantidade"
                configuracaoDoGrid.captionDaColuna = "Qtd."
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "unidade_venda"
                configuracaoDoGrid.captionDaColuna = "Und."
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.None
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "valor_unitario"
                configuracaoDoGrid.captionDaColuna = "Preço"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                ' "{0:c2}" formats as currency with two decimals in the current culture. For
                ' example, 12.5 displays as 12.50 with the culture's currency symbol and
                ' separators.
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                ' Unit price, subtotal, discount, surcharge, plain total and service are created
                ' hidden. They exist in the grid but are not shown.
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "subtotal"
                configuracaoDoGrid.captionDaColuna = "SubTotal"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "desconto"
                configuracaoDoGrid.captionDaColuna = "Desconto"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "acrescimo"
                configuracaoDoGrid.captionDaColuna = "Acréscimo"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "total"
                configuracaoDoGrid.captionDaColuna = "Total"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "servico"
                configuracaoDoGrid.captionDaColuna = "Serviço"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                ' This column reuses the caption "Total" from the hidden total column. It is the
                ' only money column created visible, so the total shown to the user includes
                ' service.
                configuracaoDoGrid.nomeCampoTabela = "total_com_servico"
                configuracaoDoGrid.captionDaColuna = "Total"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Numeric
                configuracaoDoGrid.formatacaoDoCampo = "{0:c2}"
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False
                configuracaoDoGrid.colunaVisivel = True

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "nome_atendente"
                configuracaoDoGrid.captionDaColuna = "Atendente"
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.None
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False

                .CriaColunaGridAtivo(configuracaoDoGrid)

                configuracaoDoGrid = New CytaRio.cls_configuracao_grid
                configuracaoDoGrid.grdView = grdViewProdutos
                configuracaoDoGrid.grdControl = grdControlProdutos
                configuracaoDoGrid.nomeCampoTabela = "datahora_pedido"
                configuracaoDoGrid.captionDaColuna = "Data"
                ' The date column uses FormatType.Custom but sets no formatacaoDoCampo, so its
                ' display depends on the defaults applied by CriaColunaGridAtivo.
                configuracaoDoGrid.tipoColuna = DevExpress.Utils.FormatType.Custom
                configuracaoDoGrid.limparGrid = False
                configuracaoDoGrid.habilitarEdicaoDados = False
                configuracaoDoGrid.habilitarProcuraColuna = False
                configuracaoDoGrid.habilitaSomaDaColuna = False

                .CriaColunaGridAtivo(configuracaoDoGrid)
                ' Best-fit runs once after every column exists. It runs again in
                ' CarregaProdutosSelecao after data is bound, because widths then depend on the
                ' content.
                grdViewProdutos.BestFitColumns()
            End With
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and not rethrown. A failure partway through
            ' leaves only the columns created so far.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form in a fixed order: title, on-screen keyboard, grid columns, cleared search,
    ''' then focus and button centering. The criterion box gets the final Select, so it receives
    ''' input.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' Space(4) puts four leading spaces before the title text.
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Consulta Consumo"

            IncluiTeclado()

            ' The keyboard panel is always loaded by IncluiTeclado. Its layout item is shown only
            ' on touch terminals and is hidden otherwise.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            CriaGrid()
            NovaPesquisa()
            utilitarios.FocaFormulario(Me)
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdo)
            gwTxtCriterio.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            ' Loads the on-screen keyboard into pcTeclado, tagged with the sector for the
            ' card-consumption search criterion.
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PESQUISA_CARTAO_CONSUMO_CRITERIO, False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the criterion and unbinds both grids. It does not reset LancamentoDados.MesaCartao,
    ''' so a previously confirmed card value is left unchanged.
    ''' </summary>
    Public Sub NovaPesquisa()
        Try
            gwTxtCriterio.txt.Text = ""
            grdControlCartao.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing

            gwTxtCriterio.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the instance and its grids survive. The caller reads the chosen
    ''' card from LancamentoDados.MesaCartao.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears the card grid first, so an empty criterion or a failed search leaves no stale cards
    ''' on screen.
    ''' </summary>
    Public Sub PesquisaCartao()
        Try
            grdControlCartao.DataSource = Nothing
            ' A criterion that is empty or only spaces shows an error and stops. Otherwise the
            ' untrimmed text is passed to the search as typed.
            If Trim(gwTxtCriterio.txt.Text) = "" Then
                MessageBox.Show("Necessário informar o critério da pesquisa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtCriterio.Focus()
                Exit Sub
            End If

            ' Disabling the form blocks input during the search. The form's KeyDown handler also
            ' ignores keys while disabled, so F9 cannot start a second search.
            Me.Enabled = False
            grdControlCartao.DataSource = vendasFuncoes.PesquisaConsumoCartao(gwTxtCriterio.txt.Text)
            ' Loads the items of whichever card row is focused after binding. With no results,
            ' this only clears the products grid.
            CarregaProdutosSelecao()

            Me.Enabled = True

            ' Focus moves to the results when there are cards, so Enter or F5 can confirm straight
            ' away. Otherwise it returns to the criterion box for another try.
            If tvCartao.RowCount > 0 Then
                tvCartao.Focus()
            Else
                gwTxtCriterio.Focus()
            End If
        Catch ex As Exception
            ' Re-enabling in the catch keeps an exception from leaving the whole form disabled.
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when there are no rows or no focused data row. Otherwise it stores the card's
    ''' "mesa" as an integer and hides the form.
    ''' </summary>
    Public Sub ConfirmaCartao()
        Try
            If tvCartao.RowCount <= 0 Then
                Exit Sub
            End If

            Dim dtRowSelecao As DataRow = tvCartao.GetFocusedDataRow

            If IsNothing(dtRowSelecao) Then
                Exit Sub
            End If

            ' The value is converted through its string form; for example "12" becomes 12. An
            ' empty or non-numeric value makes CInt throw. The error is then logged, MesaCartao
            ' keeps its previous value and the form stays open.
            vendasFuncoes.LancamentoDados.MesaCartao = CInt(dtRowSelecao("mesa").ToString)

            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the sold items for the focused card. The card's "mesa" goes into
    ''' LancamentoDados.MesaCartao just for the CarregaVendaRealizadaListagem call, and is reset to
    ''' 0 afterward.
    ''' </summary>
    Public Sub CarregaProdutosSelecao()
        Try
            grdControlProdutos.DataSource = Nothing

            ' With no card rows or no focused row, the products grid stays empty and MesaCartao is
            ' not touched.
            If tvCartao.RowCount <= 0 Then
                Exit Sub
            End If

            Dim dtSelecao As DataRow = tvCartao.GetFocusedDataRow

            If IsNothing(dtSelecao) Then
                Exit Sub
            End If

            vendasFuncoes.LancamentoDados.MesaCartao = CInt(dtSelecao("mesa").ToString)

            ' The listing call takes a long positional argument list, with several enum values
            ' passed as cast integers. Their order and values must match the method's parameters,
            ' so change them only against its signature.
            grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, CType(1, TorvaBex.OrdenacaoProdutosVendidos), False, False, True, False, False, False, CType(26, TorvaBex.opcaoAgrupamentoProdutosVendidos), False, False, True, CType(2, TorvaBex.OpcaoSmsProdutoVendidos), "", False, CType(0, TorvaBex.OpcaoTabelaProdutosVendidosEnum), "", True, False, 0L, True, True)
            grdViewProdutos.BestFitColumns()
            ' The reset to 0 is skipped if the listing call throws. In that case MesaCartao keeps
            ' the browsed card's value until something else changes it.
            vendasFuncoes.LancamentoDados.MesaCartao = 0

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the full setup only when the form is actually visible at the moment Shown is raised.
    ''' </summary>
    Private Sub frm_consulta_consumo_cartao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the whole form: F3 starts a new search, F9 searches, F5 confirms and
    ''' Escape hides the form. All keys are ignored while a search has the form disabled.
    ''' </summary>
    Private Sub frm_consulta_consumo_cartao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            NovaPesquisa()
        End If

        If e.KeyCode = Keys.F9 Then
            PesquisaCartao()
        End If

        If e.KeyCode = Keys.F5 Then
            ConfirmaCartao()
        End If

        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the criterion box runs the same search as F9 and the search button.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            PesquisaCartao()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a card row reloads the products grid for that row.
    ''' </summary>
    Private Sub tvCartao_Click(sender As Object, e As EventArgs) Handles tvCartao.Click
        CarregaProdutosSelecao()
    End Sub

    ''' <summary>
    ''' Reacting on KeyUp means the arrow key has already moved the focus, so GetFocusedDataRow
    ''' returns the newly reached card.
    ''' </summary>
    Private Sub tvCartao_KeyUp(sender As Object, e As KeyEventArgs) Handles tvCartao.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosSelecao()
        End If
    End Sub

    ''' <summary>
    ''' Enter on a card row confirms it, the same as F5 or the confirm button.
    ''' </summary>
    Private Sub tvCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles tvCartao.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmaCartao()
        End If
    End Sub

    ''' <summary>
    ''' The buttons call the same methods as the function keys, so a button and its key always do
    ''' the same thing.
    ''' </summary>
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaPesquisa()
    End Sub

    Private Sub btnPesquisar_Click(sender As Object, e As EventArgs) Handles btnPesquisar.Click
        PesquisaCartao()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ConfirmaCartao()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
End Class
