' Handles product entry for delivery and counter (BALCAO) sales. It loads a customer's order
' history, looks up products by code or through a search dialog, and opens modal dialogs for
' pizza, combo and hamburger items. It also finalizes orders or sends them to dispatch, deletes or
' cancels order lines, and applies discounts. Most methods write the shared
' vendasFuncoes.LancamentoDados state (customer code, order number, product code, quantity,
' module) before they show a dialog, and many then reload the order grid with
' CarregaPedidoCliente. Several dialog forms are created on first use and reused afterwards, and
' every method sends any exception to funcoesLocais.GravaErroGeral instead of rethrowing it.
Imports TorvaBex

Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Sub CarregaHistoricoCliente()
        Try
            ' Both history grids are emptied first, so a customer code of 0 or less leaves them
            ' empty instead of showing the previous customer's data.
            grdControlHistoricoPedido.DataSource = Nothing
            grdControlHistoricoProdutos.DataSource = Nothing

            If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                Exit Sub
            End If

            ' The product grid is filled from the row focused in this grid, so
            ' CarregaProdutosHistorico has to run after this data source is set.
            grdControlHistoricoPedido.DataSource = vendasFuncoes.DeliveryCarregaHsitoricoDataAgrupada(CytaRio.ModuloSistema.DELIVERY, 10)
            grdViewHistoricoPedido.BestFitColumns()

            CarregaProdutosHistorico()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the products of the history order focused in grdViewHistoricoPedido. It leaves the
    ''' product grid empty when there is no customer, no history row or no focused data row.
    ''' </summary>
    Sub CarregaProdutosHistorico()
        Try
            ' The current order number is kept here because NumeroPedido is overwritten below with
            ' the history order's number and restored afterwards. CInt rounds the Double and
            ' throws OverflowException beyond the Int32 range. If the query throws, the restore
            ' still runs.
            Dim numeroPedidoAtual As Integer = CInt(vendasFuncoes.LancamentoDados.NumeroPedido)
            Dim objRowView As DataRow
            grdControlHistoricoProdutos.DataSource = Nothing

            If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 Then
                Exit Sub
            End If

            If grdViewHistoricoPedido.RowCount <= 0 Then
                Exit Sub
            End If

            objRowView = grdViewHistoricoPedido.GetFocusedDataRow

            If IsNothing(objRowView) Then
                Exit Sub
            End If

            vendasFuncoes.LancamentoDados.NumeroPedido = CDbl(objRowView("numero_pedido").ToString)
            Try
                ' The order number and opening date are read from the row as text. A blank or
                ' non-date data_base_abertura makes CDate throw, and the outer Catch receives that
                ' exception only after Finally has run.
                grdControlHistoricoProdutos.DataSource = vendasFuncoes.DeliveryCarregaProdutosHistorico(CInt(objRowView("numero_pedido").ToString), CDate(objRowView("data_base_abertura").ToString))
                grdViewHistoricoProdutos.BestFitColumns()
            Finally
                vendasFuncoes.LancamentoDados.NumeroPedido = numeroPedidoAtual
            End Try
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' With limparCodigo True, the code box and the sale variables (LimpaVariaveisVenda(False)) are
    ''' also cleared and focus goes back to the code box. With False, the code box and focus are
    ''' left as they are.
    ''' </summary>
    Sub LimpaCamposLancamentoProduto(limparCodigo As Boolean)
        Try
            If limparCodigo Then
                txtCodigo.Text = ""
                funcoesLocais.LimpaVariaveisVenda(False)
            End If

            lblDescricao.Text = ""
            lblUnidade.Text = ""
            lblValorUnitario.Text = ""
            txtQtd.Text = ""
            ' The observation options belong to the product being typed, so they are cleared
            ' together with its description. CarregaObservacaoProduto fills them again.
            cboObservacao.Properties.Items.Clear()
            cboObservacao.Text = ""

            If limparCodigo Then
                txtCodigo.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CalculaSubTotalLancamentoProduto()
        Try
            ' Non-numeric text counts as a price of 0 and as a quantity of 1. For example, "abc"
            ' in txtQtd gives qtdProduto 1.
            Dim valorUnitario As Decimal = CDec(IIf(IsNumeric(lblValorUnitario.Text), lblValorUnitario.Text, 0))
            Dim qtdProduto As Decimal = CDec(IIf(IsNumeric(txtQtd.Text), txtQtd.Text, 1))
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Numeric text is looked up directly as a product code, and blank text only clears the entry
    ''' fields. Any other text opens the product search dialog with that text as the search term,
    ''' and a code picked there is written back and looked up.
    ''' </summary>
    Sub ValidaTextoProcuraProdutos()
        Try

            ' In the BALCAO module, blank text is handled before the numeric check. The blank
            ' check in the Else branch gives the other modules the same outcome.
            If Trim(txtCodigo.Text) = "" And vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                LimpaCamposLancamentoProduto(False)
                Exit Sub
            End If

            ' IsNumeric and CDbl both follow the current culture, so a code such as "007" reaches
            ' ConsultaProduto as 7.
            If IsNumeric(txtCodigo.Text) Then
                ConsultaProduto(CDbl(txtCodigo.Text))
            Else
                If Trim(txtCodigo.Text) = "" Then
                    LimpaCamposLancamentoProduto(False)
                    Exit Sub
                End If

                If IsNothing(form_procura_produtos) Then
                    form_procura_produtos = New frm_pesquisa_produtos
                End If

                ' The search term is trimmed and passed through RemoveAcentuacao with these fixed
                ' options before it is copied into the dialog.
                txtCodigo.Text = Trim(utilitarios.RemoveAcentuacao(txtCodigo.Text, False, True, 0L, False, False, False, False, False))

                form_procura_produtos.teclandoManual = True
                form_procura_produtos.gwTxtPesquisa.txt.Text = txtCodigo.Text
                ' The code box is emptied and codigoSelecionado is reset before the dialog opens.
                ' If the dialog is closed without a choice, the code box stays empty and no code
                ' from an earlier search is reused.
                txtCodigo.Text = ""
                form_procura_produtos.codigoSelecionado = 0
                form_procura_produtos.ShowDialog()

                ' Only a positive selected code is copied back. The Boolean returned by its lookup
                ' is not acted on here.
                If form_procura_produtos.codigoSelecionado > 0 Then
                    txtCodigo.Text = form_procura_produtos.codigoSelecionado
                    If ConsultaProduto(form_procura_produtos.codigoSelecionado) Then
                    End If
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the pizza dialog modally, for a new pizza or for editing the launch identified by
    ''' idPizzaEdicao. The assembly form is flagged for manual assembly before the dialog is shown.
    ''' After the dialog closes, the order grid is reloaded and the code box is cleared.
    ''' </summary>
    Sub AbreFormularioPizza(zerarCodigoProduto As Boolean, idPizzaEdicao As Double)
        Try

            If IsNothing(form_pizza_lancamento_touch) Then
                form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
            End If

            If IsNothing(form_pizza_montagem_touch) Then
                form_pizza_montagem_touch = New frm_pizza_montagem_touch
            End If

            ' Zeroing the shared product code here means the dialog starts with no product carried
            ' over from the last lookup.
            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            form_pizza_lancamento_touch.idLancamentoEdicao = idPizzaEdicao
            form_pizza_lancamento_touch.codigoProdutoPrincipal = 0
            form_pizza_montagem_touch.montagemManual = True
            form_pizza_lancamento_touch.ShowDialog()
            CarregaPedidoCliente(True, True)
            txtCodigo.Text = ""
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the combo dialog modally, passing it the main product code, the base quantity and the
    ''' launch being edited (0 or less for a new one). Unlike the pizza path, the order grid is not
    ''' reloaded here afterwards.
    ''' </summary>
    Sub AbreFormularioCombo(zerarCodigoProduto As Boolean, idEdicaoProduto As Integer)
        Try
            If IsNothing(form_combo_Lancamento_touch) Then
                form_combo_Lancamento_touch = New frm_combo_lancamento
            End If

            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            ' When an existing launch is edited, the form-level codigoProdutoSelecionado is set to
            ' 0, so the dialog gets 0 as its main product. The value stays 0 on the form after
            ' this call.
            If idEdicaoProduto > 0 Then
                codigoProdutoSelecionado = 0
            End If

            form_combo_Lancamento_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PRODUTO_COMBO
            form_combo_Lancamento_touch.codigoProdutoPrincipal = codigoProdutoSelecionado
            ' The base quantity comes from the shared LancamentoDados.Quantidade, not from txtQtd.
            form_combo_Lancamento_touch.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade
            form_combo_Lancamento_touch.idLancamentoEdicao = idEdicaoProduto
            form_combo_Lancamento_touch.ShowDialog()

            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the hamburger dialog modally, much like the combo path. Here codigoProdutoSelecionado
    ''' is passed unchanged even when a launch is being edited.
    ''' </summary>
    Sub AbreFormularioHamburguer(zerarCodigoProduto As Boolean, idLancamentoEdicao As Double)
        Try
            If IsNothing(form_hamburguer_lancamento) Then
                form_hamburguer_lancamento = New frm_hamburguer_lancamento
            End If

            If zerarCodigoProduto Then
                vendasFuncoes.LancamentoDados.CodigoProduto = 0
            End If

            form_hamburguer_lancamento.idLancamentoEdicao = idLancamentoEdicao
            form_hamburguer_lancamento.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.PRODUTO_HAMBURGUER
            form_hamburguer_lancamento.codigoProdutoPrincipal = codigoProdutoSelecionado
            form_hamburguer_lancamento.qtdBaseProduto = vendasFuncoes.LancamentoDados.Quantidade
            form_hamburguer_lancamento.ShowDialog()

            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Finalizing follows a different path for each module. Modules other than DELIVERY and BALCAO
    ''' do nothing.
    ''' </summary>
    Sub FinalizaPedido()
        Try
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.DELIVERY
                    ' A sale without a registered customer is simply reset. With a customer but no
                    ' order number (0 or less), the method only copies the customer code into the
                    ' shared state and returns.
                    If cadastro.Cliente.CodigoCliente <= 0 Then
                        NovaVenda()
                        Exit Sub
                    End If

                    vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente

                    If vendasFuncoes.LancamentoDados.NumeroPedido <= 0 Then
                        Exit Sub
                    End If

                    vendasFuncoes.LancamentoDados.Anotacao = txtAnotacao.Text

                    ' pedidoFinalizado is reset before each run, so only a confirmation given
                    ' during this dialog run starts a new sale. Otherwise focus goes back to the
                    ' code box.
                    form_delivery_finaliza.pedidoFinalizado = False
                    form_delivery_finaliza.ShowDialog()
                    utilitarios.FocaFormulario(Me)

                    If form_delivery_finaliza.pedidoFinalizado Then
                        NovaVenda()
                    Else
                        txtCodigo.Focus()
                    End If

                Case ModuloSistema.BALCAO
                    ' The counter sale listing is reloaded with this fixed set of options before
                    ' LancamentoDados.Total is read below.
                    vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.TABELA_PRODUTO_VENDA_VDP_ID, False, False, True, False, False, False, OpcaoAgrupamentoProdutosVendidos.APV_AGRUPAR_NAO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)

                    ' With a total of 0 or less, nothing is received. If the grid is also empty,
                    ' the form switches back to DELIVERY and focuses the phone box, so finalizing
                    ' an empty counter sale returns to phone entry.
                    If vendasFuncoes.LancamentoDados.Total <= 0 Then
                        If grdViewProdutos.RowCount <= 0 Then
                            vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.DELIVERY
                            txtTelefone.Focus()
                        End If

                        Exit Sub
                    End If

                    If IsNothing(form_recebimento) Then
                        form_recebimento = New frm_recebimento_venda
                    End If

                    ' After the receipt dialog closes, a new sale always starts, whatever the
                    ' dialog's outcome.
                    form_recebimento.ShowDialog()
                    NovaVenda()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the observation combo with one item per "obs" column value of the rows found for the
    ''' product's observation group. An empty group name leaves the combo empty.
    ''' </summary>
    Sub CarregaObservacaoProduto()
        Try
            Dim dt As New DataTable

            cboObservacao.Properties.Items.Clear()

            If cadastro.Produtos.DadosGerais.grupoObservacao = "" Then
                Exit Sub
            End If

            ' The store id is taken from the first licence customer entry and converted with CInt.
            cadastro.Produtos.Observacao.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
            dt = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo

            For i As Integer = 0 To dt.Rows.Count - 1
                cboObservacao.Properties.Items.Add(dt.Rows(i).Item("obs"))
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected order lines. Lines with pedido_finalizado "0" are deleted at once
    ''' without asking. Lines with "1" are collected and, only when realizarPergunta is True, go
    ''' through confirmation, a permission check, a reason dialog, loss recording, cancellation and
    ''' printing.
    ''' </summary>
    Sub ExcluiProduto(Optional realizarPergunta As Boolean = True)
        Try
            Dim observacao As String = ""
            Dim notificar As Boolean = False
            Dim motivoExclusao As String = ""
            Dim codigoOperador As Integer = 0
            Dim qtdRowSelecionada As Integer() = grdViewProdutos.GetSelectedRows
            Dim contPercent As Integer = 0
            Dim listaCancelamento As New List(Of DataRow)
            Dim objRowView As DataRow
            Dim dtCancelamento As New DataTable
            Dim rowIntegraMarket As DataRow() = Nothing

            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            If qtdRowSelecionada.Length <= 0 Then
                MessageBox.Show("Necessário selecionar o(s) produtos(s)", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' This first pass only gathers finalized rows as DataRow objects for the cancellation
            ' loop further down; no row is changed here.
            For Each i As Integer In qtdRowSelecionada
                If grdViewProdutos.IsValidRowHandle(i) Then
                    Dim objRow As DataRow = grdViewProdutos.GetDataRow(i)

                    If IsNothing(objRow) Then
                        Continue For
                    End If

                    If objRow.Item("pedido_finalizado") = "1" Then
                        listaCancelamento.Add(objRow)
                    End If
                End If
            Next

            For Each i As Integer In qtdRowSelecionada
                If grdViewProdutos.IsValidRowHandle(i) Then
                    objRowView = grdViewProdutos.GetDataRow(i)

                    If IsNothing(objRowView) Then
                        Continue For
                    End If

                    funcoesLocais.BarraStatus(Me, contPercent + 1, grdViewProdutos.RowCount, "Excluindo...")

                    If objRowView.Item("pedido_finalizado") = "0" Then
                        'Verifica se o produto é principal
                        If CDbl(objRowView("principal_id").ToString) > 0 Then
                            ' A line that belongs to a special product (principal_id > 0) cancels
                            ' the whole special launch by its main id. A plain line is deleted
                            ' through IdProdutoLancamento and MotivoExclusao, which must be set
                            ' before ExcluiProdutoLancamento because that call takes no arguments.
                            vendasFuncoes.CancelaLancamentoProdutoEspecial(CDbl(objRowView("principal_id")), "EXCLUSÃO NO LANÇAMENTO DO PRODUTO")
                        Else
                            vendasFuncoes.LancamentoDados.IdProdutoLancamento = CDbl(objRowView("id"))
                            vendasFuncoes.LancamentoDados.MotivoExclusao = "EXCLUSÃO NO LANÇAMENTO DO PRODUTO"
                            vendasFuncoes.ExcluiProdutoLancamento()
                        End If

                        contPercent += 1
                    End If
                End If
            Next

            ' With realizarPergunta False, finalized lines stay in place. Only the integration
            ' rows are read, for the marketplace step below.
            If realizarPergunta Then
                funcoesLocais.BarraFechar()

                ' The question, which defaults to No, appears only when finalized lines were
                ' selected. With no such lines, or an answer of No, the grid is reloaded and the
                ' method ends, so the cancellation steps run only after Yes.
                If listaCancelamento.Count > 0 Then
                    If MessageBox.Show("Você deseja realmente excluir este(s) produto(s)?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        CarregaPedidoCliente(True, False)
                        txtCodigo.Focus()
                        Exit Sub
                    End If
                Else
                    CarregaPedidoCliente(True, False)
                    txtCodigo.Focus()
                    Exit Sub
                End If

                dtCancelamento = grdControlProdutos.DataSource

                If dtCancelamento.Rows.Count > 0 Then
                    ' Rows that carry an integration order number are kept, so that if the order
                    ' ends up with no lines, the linked marketplace order can be removed as well.
                    rowIntegraMarket = dtCancelamento.Select("integracao_numero_pedido <> '' ")
                End If

                If funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CANCELA_PRODUTO_VENDA) = False Then
                    Exit Sub
                End If

                form_motivo_cancelamento.txtMotivo.Text = ""
                form_motivo_cancelamento.listagemProduto = vendasFuncoes.ObterProdutosGrid(grdControlProdutos.DataSource, qtdRowSelecionada)
                form_motivo_cancelamento.ShowDialog()
                motivoExclusao = form_motivo_cancelamento.txtMotivo.Text

                If Trim(form_motivo_cancelamento.txtMotivo.Text) = "" Then
                    MessageBox.Show("Motivo inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The order number given to the loss record is taken from the numero_pedido cell
                ' of the first grid row.
                vendasFuncoes.GravaProdutoPerda(form_motivo_cancelamento.listagemProduto, motivoExclusao, vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura, CInt((grdViewProdutos.GetRowCellValue(0, "numero_pedido")).ToString))

                ' The form stays disabled while finalized lines are cancelled. It is enabled again
                ' below, and also in the outer Catch.
                Enabled = False
                contPercent = 0
                For Each i As DataRow In listaCancelamento
                    funcoesLocais.BarraStatus(Me, contPercent + 1, grdViewProdutos.RowCount, "Excluindo...")

                    If CDbl(i.Item("principal_id")) > 0 Then
                        vendasFuncoes.CancelaLancamentoProdutoEspecial(CDbl(i.Item("principal_id")), "CANCELAMENTO NO LANÇAMENTO DO PEDIDO")
                    Else
                        vendasFuncoes.LancamentoDados.IdProdutoLancamento = CDbl(i.Item("id"))
                        vendasFuncoes.LancamentoDados.MotivoExclusao = motivoExclusao
                        vendasFuncoes.ExcluiProdutoLancamento()
                    End If

                    contPercent += 1
                Next

                If IsNumeric(txtTaxa.Text) = False Then
                    txtTaxa.Text = 0
                End If

                vendasFuncoes.cadastro.Cliente.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
                vendasFuncoes.cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO)
                ' Both the cancellation receipt and the production cancellation print use the
                ' shared order number converted to Integer.
                vendasFuncoes.ImprimeComprovanteCancelamento(CInt(vendasFuncoes.LancamentoDados.NumeroPedido))
                vendasFuncoes.ImprimirCancelamentoProducao(CInt(vendasFuncoes.LancamentoDados.NumeroPedido))
            Else
                dtCancelamento = grdControlProdutos.DataSource

                If dtCancelamento.Rows.Count > 0 Then
                    rowIntegraMarket = dtCancelamento.Select("integracao_numero_pedido <> '' ")
                End If
            End If

            Enabled = True
            funcoesLocais.BarraFechar()
            CarregaPedidoCliente(True, False)

            ' After the reload, if the grid has no lines left and there is at least one
            ' integration row, the marketplace order with the first such number is removed. Any
            ' error in this step is ignored, so focus is still restored afterwards.
            Try
                dtCancelamento = grdControlProdutos.DataSource

                If dtCancelamento.Rows.Count <= 0 Then
                    If rowIntegraMarket.Length > 0 Then
                        vendasFuncoes.ExcluisaoMarketPlace(CInt(rowIntegraMarket(0).Item("integracao_numero_pedido").ToString))
                    End If
                End If
            Catch
            End Try

            utilitarios.FocaFormulario(Me)
            txtCodigo.Focus()

            Exit Sub
        Catch ex As Exception
            Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the "excluido" cell of the focused row: "1" becomes 0, and any other value,
    ''' including an empty one, becomes 1. Desconto later collects the ids of rows marked 1.
    ''' </summary>
    Sub HabilitaDesabilitaCheckProduto()
        Try
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim focusedRow As DataRow = grdViewProdutos.GetFocusedDataRow
            Dim rowHandle As Integer

            If IsNothing(focusedRow) Then
                Exit Sub
            End If

            rowHandle = grdViewProdutos.FocusedRowHandle

            If grdViewProdutos.GetRowCellValue(rowHandle, "excluido").ToString = "1" Then
                grdViewProdutos.SetRowCellValue(rowHandle, "excluido", 0)
            Else
                grdViewProdutos.SetRowCellValue(rowHandle, "excluido", 1)
            End If

            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub Desconto()
        Try
            ' The discount is available only while the receive button is visible and the grid has
            ' rows.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                Exit Sub
            End If

            Dim produtosId As String = ""

            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            txtCodigo.Focus()

            ' Joins the ids of rows marked excluido "1" with commas. For example, ids 5 and 9 give
            ' "5,9", and no marked row gives an empty string.
            For i As Integer = 0 To grdViewProdutos.RowCount - 1
                If grdViewProdutos.GetRowCellValue(i, "excluido").ToString = "1" Then
                    If produtosId = "" Then
                        produtosId = grdViewProdutos.GetRowCellValue(i, "id").ToString
                    Else
                        produtosId &= "," & grdViewProdutos.GetRowCellValue(i, "id").ToString
                    End If
                End If
            Next

            ' The permission check runs after the id list is built. If access is denied, the
            ' method ends before anything is logged or opened.
            If funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.LIBERAR_DESCONTO_PEDIDO) = False Then
                Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Abrindo formulário de desconto!", GwCadastro.OperacoesFormularioEnum.DESCONTO, GwCadastro.SetorOperacaoLogEnum.DELIVERY, 0, 0)
            vendasFuncoes.AbreDesconto(produtosId, vendasFuncoes.LancamentoDados.Modulo, "")

            CarregaPedidoCliente(True, False)

            utilitarios.FocaFormulario(Me)
            txtCodigo.Focus()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dispatch dialog unless an open sale still has a pending launch, in which case the
    ''' user is told to finish it first. After the dialog closes, a new sale always starts.
    ''' </summary>
    Sub Expedicao()
        Try
            If funcoesLocais.VerificaVendaAberta(False) Then
                If vendasFuncoes.MesaVerificaMesaComLancamentoPendente() Then
                    MessageBox.Show("Necessário finaliza o lançamento do pedido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCodigo.Focus()
                    Exit Sub
                End If
            End If

            form_delivery_expedicao.ShowDialog()
            NovaVenda()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub AlterarDadosCliente()
        Try
            If cadastro.Cliente.CodigoCliente <= 0 Then
                Exit Sub
            End If

            ' The customer form is prefilled with the customer code and with the DDD and phone
            ' currently typed on this form.
            form_cadastro_cliente.codigoCliente = cadastro.Cliente.CodigoCliente
            form_cadastro_cliente.txtDdd.Text = txtDdd.Text
            form_cadastro_cliente.txtTelefone.Text = txtTelefone.Text
            form_cadastro_cliente.ShowDialog()

            ' With an open order, the edited customer data is carried over to the products already
            ' launched.
            If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                vendasFuncoes.DeliveryAlteraDadosDoClienteProdutosLancados()
            End If

            utilitarios.FocaFormulario(Me)
            ' The initial form checks run again so the form reflects the edited customer.
            ChecagemInicialFormulario()
            Exit Sub
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
