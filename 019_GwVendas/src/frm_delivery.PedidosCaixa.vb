' Groups the delivery screen's menu and toolbar actions: creating a customer on the same phone,
' reopening past orders, receiving payment, repeating an order from the history grids, footer menu
' switching, cashier operations and product search or removal. Most actions open a modal dialog,
' then refocus this form and either reset the sale with NovaVenda or re-run
' ChecagemInicialFormulario. The shared state is vendasFuncoes.LancamentoDados (order, sequence
' and control numbers, client code) and cadastro.Cliente. Cashier actions require the receive
' button to be visible and VerificaVendaAberta(True) to return False. Each method logs exceptions
' through GravaErroGeral instead of letting them propagate.
Imports TorvaBex
Imports TorvaBex.Produto
Imports DevExpress.XtraEditors
Imports GwWUC
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Alerter
Imports GwOffice
Imports GwOffice.EnumGw
Imports TorvaBex.Componente


Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub NovoClienteMesmoTelefone()

        'Carrega os dados para janela de cadastro
        Try
            ' Runs only when a client is loaded. The registration dialog is prefilled with the
            ' current DDD, phone and active address, but with codigoCliente 0 and adicaoCliente
            ' True, so a second client is added under the same phone rather than the loaded one
            ' being edited.
            If cadastro.Cliente.CodigoCliente > 0 Then
                form_cadastro_cliente.codigoCliente = 0
                form_cadastro_cliente.txtDdd.Text = txtDdd.Text
                form_cadastro_cliente.txtTelefone.Text = txtTelefone.Text
                form_cadastro_cliente.adicaoCliente = True
                form_cadastro_cliente.txtCep.Text = cadastro.Cliente.EnderecoAtivoCep
                form_cadastro_cliente.txtEndereco.Text = cadastro.Cliente.EnderecoAtivoEndereco
                form_cadastro_cliente.txtNumero.Text = cadastro.Cliente.EnderecoAtivoNumero
                form_cadastro_cliente.txtComplemento.Text = cadastro.Cliente.EnderecoAtivoComplemento
                form_cadastro_cliente.txtBairro.Text = cadastro.Cliente.EnderecoAtivoBairro
                form_cadastro_cliente.txtCidade.Text = cadastro.Cliente.EnderecoAtivoCidade
                ' The delivery fee is shown as Brazilian currency with two decimals. For example,
                ' a fee of 5.5 is formatted by FormataMoedaBrasil with two decimal places.
                form_cadastro_cliente.txtTaxa.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.ValorTaxaEntrega, True, 2)
                form_cadastro_cliente.lblLatitude.Text = cadastro.Cliente.EnderecoAtivoLatitude
                form_cadastro_cliente.lblLongitude.Text = cadastro.Cliente.EnderecoAtivoLongitude
                ' The order, sequence and control numbers and the control label are cleared before
                ' the dialog opens, which detaches the screen from the current order.
                ' ChecagemInicialFormulario then rebuilds the screen state once the dialog closes.
                vendasFuncoes.LancamentoDados.NumeroControleDelivery = 0
                vendasFuncoes.LancamentoDados.NumeroPedido = 0
                vendasFuncoes.LancamentoDados.NumeroSequenciaPedido = 0
                lblNumeroControle.Text = ""
                form_cadastro_cliente.ShowDialog()
                utilitarios.FocaFormulario(Me)
                ChecagemInicialFormulario()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub PedidosRealizados()
        Try
            ' The orders list opens only when VerificaVendaAberta(True) reports no open sale.
            If Not funcoesLocais.VerificaVendaAberta(True) Then
                ' These fields are outputs of the dialog. They are zeroed first so that a
                ' numeroControle still at 0 after closing means nothing was picked.
                form_delivery_pedidos.numeroControle = 0
                form_delivery_pedidos.codigoCliente = 0
                form_delivery_pedidos.numeroPedido = 0
                form_delivery_pedidos.ShowDialog()
                utilitarios.FocaFormulario(Me)
                ' The screen is reset whether or not an order was chosen. The chosen order's
                ' numbers, client and phone are copied in only afterwards, so NovaVenda does not
                ' wipe them.
                NovaVenda()
                If form_delivery_pedidos.numeroControle > 0 Then
                    vendasFuncoes.LancamentoDados.NumeroPedido = form_delivery_pedidos.numeroPedido
                    vendasFuncoes.LancamentoDados.NumeroControleDelivery = form_delivery_pedidos.numeroControle
                    vendasFuncoes.LancamentoDados.CodigoCliente = form_delivery_pedidos.codigoCliente
                    cadastro.Cliente.CodigoCliente = form_delivery_pedidos.codigoCliente
                    txtDdd.Text = form_delivery_pedidos.ddd
                    txtTelefone.Text = form_delivery_pedidos.telefone
                    ' If the selected order cannot be loaded, the screen is reset again, which
                    ' discards the values that were just copied in.
                    If Not CarregaDadosGeraisDoPedido() Then
                        NovaVenda()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub RecebimentoPedido()

        Try

            ' A hidden receive button disables receiving entirely, and no dialog opens.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            ' For Delivery, the dialog gets the control number. For Caixa, the method returns when
            ' VerificaVendaAberta(False) returns False, which is the reverse of the check the
            ' other actions make. Any other module opens the dialog with nothing set here.
            Select Case vendasFuncoes.LancamentoDados.Modulo

                Case ModuloSistema.Delivery
                    form_recebimento.numeroControleOuPedido = vendasFuncoes.LancamentoDados.NumeroControleDelivery
                Case ModuloSistema.Caixa
                    If Not (funcoesLocais.VerificaVendaAberta(False)) Then Exit Sub


            End Select
            form_recebimento.ShowDialog()

            ' The sale is reset after the receipt dialog closes, whatever happened inside it.
            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub PosicionaProdutoHistorico()
        Try
            ' Requires a numeric code, a non-empty description and history product rows. VB's And
            ' evaluates all three tests without short-circuiting.
            If IsNumeric(txtCodigo.Text) And
                lblDescricao.Text <> "" And grdViewHistoricoProdutos.RowCount > 0 Then

                If grdViewHistoricoPedido.RowCount > 0 Then
                    ' Each past order is focused in turn and its products are reloaded, stopping
                    ' at the first order that contains the typed code. Both grids are left focused
                    ' on that match. If nothing matches, the last order stays focused.
                    For indicePedido = 0 To grdViewHistoricoPedido.RowCount - 1
                        grdViewHistoricoPedido.FocusedRowHandle = indicePedido
                        CarregaProdutosHistorico()


                        If grdViewHistoricoProdutos.RowCount > 0 Then
                            For i = 0 To grdViewHistoricoProdutos.RowCount - 1
                                ' Both sides are converted with CLng, so an empty or non-numeric
                                ' codigo_produto cell throws and is logged by the Catch.
                                If CLng(txtCodigo.Text) = CLng(grdViewHistoricoProdutos.GetRowCellValue(i, "codigo_produto").ToString) Then
                                    grdViewHistoricoProdutos.FocusedRowHandle = i
                                    Exit Sub
                                End If
                            Next
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub RepetirPedido()
        Dim formPizzaLancamentoTouch As New frm_pizza_lancamento_touch
        Dim formComboLancamento As New frm_combo_lancamento
        Dim formLancamentoHamburguer As New frm_hamburguer_lancamento

        Try

            Dim numeroPedidoAtual As Integer
            Dim tabelaItensHistorico As DataTable
            Dim tabelaItensEspeciaisHistorico As DataTable
            Dim rowHistorico As DataRow

            tabelaItensHistorico = New DataTable
            tabelaItensEspeciaisHistorico = New DataTable

            ' The current order number is captured before anything else. It is the target into
            ' which the history order's items are copied.
            numeroPedidoAtual = CInt(vendasFuncoes.LancamentoDados.NumeroPedido)

            'Verifica se tem historico
            If vendasFuncoes.LancamentoDados.CodigoCliente > 0 Then
                ' Repetition needs a loaded client and at least one product row in the history
                ' grid. The source order is the row focused in the history order grid.
                If grdViewHistoricoProdutos.RowCount > 0 Then

                    rowHistorico = grdViewHistoricoPedido.GetFocusedDataRow

                    If IsNothing(rowHistorico) Then Exit Sub

                    ' The default button is No, so pressing Enter on the prompt cancels the
                    ' repetition.
                    If MessageBox.Show("Você confirma a repetição do pedido?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

                    ' The form is disabled and a status message is shown while
                    ' vendasFuncoes.RepetirPedido copies the order. The source order is identified
                    ' by its numero_pedido and data_base_abertura, and the copy goes into
                    ' numeroPedidoAtual.
                    Me.Enabled = False
                    funcoesLocais.BarraStatus(Me, 1, 2, "Repetindo pedido aguarde...")
                    vendasFuncoes.RepetirPedido(CLng(rowHistorico.Item("numero_pedido").ToString), numeroPedidoAtual, CDate(rowHistorico.Item("data_base_abertura").ToString))
                    Me.Enabled = True
                    funcoesLocais.BarraFechar()

                    ' The client's order is reloaded so the copied items appear on screen.
                    CarregaPedidoCliente(True, True)

                    formPizzaLancamentoTouch = Nothing
                    formComboLancamento = Nothing
                    formLancamentoHamburguer = Nothing
                    funcoesLocais.BarraFechar()
                    utilitarios.FocaFormulario(Me)
                    txtCodigo.Focus()

                End If
            End If

        Catch ex As Exception
            ' On failure, the form is re-enabled and the status bar is closed before logging. The
            ' order is then reloaded with the second flag False instead of True.
            funcoesLocais.BarraFechar()
            formComboLancamento = Nothing
            formPizzaLancamentoTouch = Nothing
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
            CarregaPedidoCliente(True, False)
        End Try
    End Sub

    ''' <summary>
    ''' Replays an item's assembly parts into an open pizza, combo or burger entry form. The parts
    ''' come from the accumulated sales table for idEspecial.
    ''' </summary>
    Private Sub HistoricoGravaItensEspeciais(ByVal tipoProduto As TipoProdutoVenda, ByVal setorMontagem As SetorProdutoEspecial, ByVal idEspecial As Long, ByVal pizza As frm_pizza_lancamento_touch, ByVal combo As frm_combo_lancamento, ByVal hambuguer As frm_hamburguer_lancamento)
        Try
            Dim tabelaItensEspeciaisHistorico As New DataTable

            'Carrega os ingredientes e outros itens da pizza/combo/hambuguer
            tabelaItensEspeciaisHistorico = vendasFuncoes.CarregaItensMontagem(idEspecial, setorMontagem, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS_ACUMULADO)

            ' For each part row, the code is set and ConsultaProduto loads it first. Only then is
            ' the observation applied and GravaProdutoTeclado records the entry. Combo parts also
            ' carry their quantity. The row values are converted implicitly to text.
            Select Case tipoProduto
                Case TipoProdutoVenda.Pizza
                    For i = 0 To tabelaItensEspeciaisHistorico.Rows.Count - 1
                        pizza.txtCodigo.txt.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("codigo_produto")
                        pizza.ConsultaProduto(pizza.txtCodigo.txt.Text)
                        pizza.cboObservacao.cbo.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("observacao_pedido")
                        pizza.GravaProdutoTeclado()
                    Next
                Case TipoProdutoVenda.Combo
                    For i = 0 To tabelaItensEspeciaisHistorico.Rows.Count - 1
                        combo.txtCodigo.txt.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("codigo_produto")
                        combo.ConsultaProduto(combo.txtCodigo.txt.Text)
                        combo.txtQtd.txt.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("quantidade")
                        combo.cboObservacao.cbo.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("observacao_pedido")
                        combo.GravaProdutoTeclado()
                    Next
                Case TipoProdutoVenda.Hamburguer
                    For i = 0 To tabelaItensEspeciaisHistorico.Rows.Count - 1
                        hambuguer.txtCodigo.txt.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("codigo_produto")
                        hambuguer.ConsultaProduto(hambuguer.txtCodigo.txt.Text)
                        hambuguer.cboObservacao.cbo.Text = tabelaItensEspeciaisHistorico.Rows(i).Item("observacao_pedido")
                        hambuguer.GravaProdutoTeclado()
                    Next
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub MenuElevado()
        Try
            ' The menu opens only when no sale is open.
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.CarregaCadastrosPadroes()

            ' The menu form is created on demand and discarded after it closes, so each call
            ' builds a fresh instance with the options set here.
            If IsNothing(form_menu_elevado) Then form_menu_elevado = New frm_menu_elevado_touch
            form_menu_elevado.opcaoAberturaSistema = OpcaoAberturaMenuEnum.CAIXA_ABERTO_TECLADO

            form_menu_elevado.lciBtnFechar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_menu_elevado.lciBtnMinimizar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            form_menu_elevado.ShowDialog()
            form_menu_elevado = Nothing

            txtTelefone.Focus()
        Catch ex As Exception

            form_menu_elevado = Nothing
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub AlteraImgemBotoesRodape(btn As CheckButton)

        Try

            Dim listaCheckBtn As New List(Of CheckButton)

            listaCheckBtn.Add(chkBtnOperacoes)
            listaCheckBtn.Add(chkBtnCaixa)
            listaCheckBtn.Add(chkBtnFuncoes)

            ' Every footer button except the clicked one is unchecked and loses its image. The
            ' clicked one gets the red-line image.
            For Each objeto As CheckButton In listaCheckBtn
                If objeto IsNot btn Then
                    objeto.Checked = False
                    objeto.Appearance.Image = Nothing
                End If
            Next

            btn.Appearance.Image = My.Resources.linha_vermelha_menu

            ' The clicked button is matched by Name against the list order: operations, cashier,
            ' functions. It then selects the matching navigation page and recentres that page's
            ' buttons. A button outside the list gets the image, but the page does not change.
            Select Case btn.Name

                Case listaCheckBtn.Item(0).Name
                    Me.NvpFrameMenuRodape.SelectedPage = nvpOperacoes
                    funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseMenuOperacoes, espacoEsqueroOperacoes)

                Case listaCheckBtn.Item(1).Name
                    Me.NvpFrameMenuRodape.SelectedPage = nvpCaixa
                    funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseNvpCaixa, espacoEsquerdoCaixa)

                Case listaCheckBtn.Item(2).Name
                    Me.NvpFrameMenuRodape.SelectedPage = nvpFuncoes
                    funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseNvpFuncoes, espacoEsquerdoFuncoes)

            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub FocusNoCampo()

        Try

            Dim listaCampos As New List(Of cls_manipula_campos)

            listaCampos.Add(New cls_manipula_campos(pnlDdd, txtDdd))
            listaCampos.Add(New cls_manipula_campos(pnlTelefone, txtTelefone))
            listaCampos.Add(New cls_manipula_campos(pnlTaxa, txtTaxa))
            listaCampos.Add(New cls_manipula_campos(pnlCodigo, txtCodigo))
            listaCampos.Add(New cls_manipula_campos(pnlQuantidade, txtQtd))
            listaCampos.Add(New cls_manipula_campos(pnlObservacao, cboObservacao))

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Sub
        End Try
    End Sub

    Public Sub InformacoesCliente(mostrar As DevExpress.XtraLayout.Utils.LayoutVisibility)
        Try
            ' The same visibility value drives the name, CPF and address items and the loyalty
            ' section.
            lciNome.Visibility = mostrar
            lciCpf.Visibility = mostrar
            lciEndereco.Visibility = mostrar
            HalibitarFidelidade(mostrar)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub FecharCaixa()
        Try
            ' The cashier actions share this guard: the receive button must be visible and no sale
            ' may be open. The action then goes through VerificaNivelAcessoUsuario with the
            ' numeric code labelled in its line comment.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(60) 'Fechamento de caixa
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub PagamentoERetirada()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(66) 'Pagamento e retirada
            txtTelefone.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ControleDeRepique()
        Try
            ' Uses the same guard as the other cashier actions, but opens the tip-control dialog
            ' directly without an access-level call.
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            form_controle_repique.ShowDialog()
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ReimprimirFechamento()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(72) 'Reimprimir fechamento
            txtTelefone.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Calculadora()
        Try
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' Created once and then kept between calls, sharing this form's vendasFuncoes. Unlike
            ' the elevated menu, it is not reset after closing.
            If IsNothing(form_calculadora) Then form_calculadora = New frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            form_calculadora.ShowDialog()
            utilitarios.FocaFormulario(Me)
            txtTelefone.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub Comissoes()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' The report selection is stored in relatorioSelecionado and also passed to
            ' RelatoriosCadastros, both with 71. The sale is reset afterwards.
            If IsNothing(form_mesa_cartao_balcao_touch) Then form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            relatorioSelecionado = 71 'Comissões
            form_mesa_cartao_balcao_touch.RelatoriosCadastros(71, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)

            NovaVenda()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub VisualizarCupons()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(80) 'Visualizar cupons
            txtTelefone.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub TrocoExtra()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(61) 'Troco extra
            txtTelefone.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ZerarNumeroDeControle()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            ' The confirmation message appears only when the reset reports success. A False result
            ' gives no feedback.
            If vendasFuncoes.DeliveryZeraNumeroControle() Then
                MessageBox.Show("Número de controle Zerado com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtTelefone.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try


    End Sub

    Public Sub AbrirGaveta()
        Try
            If lciBtnReceber.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If funcoesLocais.VerificaVendaAberta(True) Then Exit Sub

            funcoesLocais.VerificaNivelAcessoUsuario(83) 'Abrir gaveta
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CancelaUltimoProduto()
        Try
            ' The last product is taken to be grid row 0. The excluido flag is cleared on every
            ' row and then set on row 0 alone, so only that row is flagged when
            ' ExcluiProduto(False) runs.
            If grdViewProdutos.RowCount > 0 Then
                grdViewProdutos.FocusedRowHandle = 0

                Dim row As DataRow = grdViewProdutos.GetFocusedDataRow

                If IsNothing(row) Then Exit Sub

                For i = 0 To grdViewProdutos.RowCount - 1
                    grdViewProdutos.SetRowCellValue(i, "excluido", 0)
                Next

                grdViewProdutos.SetRowCellValue(0, "excluido", 1)
                ExcluiProduto(False)
                txtCodigo.Text = ""

                txtCodigo.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ProcurarProduto()
        Try

            ' The search form is created once and reused. Its search text and this form's code
            ' field are cleared before each search.
            If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
            form_procura_produtos.teclandoManual = True
            form_procura_produtos.gwTxtPesquisa.txt.Text = ""
            txtCodigo.Text = ""
            form_procura_produtos.ShowDialog()

            ' A codigoSelecionado above 0 means a product was picked. If ConsultaProduto accepts
            ' it, focus moves to the quantity field; otherwise focus returns to the code field.
            If form_procura_produtos.codigoSelecionado > 0 Then
                txtCodigo.Text = form_procura_produtos.codigoSelecionado
                If ConsultaProduto(form_procura_produtos.codigoSelecionado) Then
                    txtQtd.Focus()
                Else
                    txtCodigo.Focus()
                End If
            Else
                txtCodigo.Focus()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
