' Connects the controls of the sale-receipt form to its payment, customer and table routines. Each
' text field's GotFocus handler sets the shared funcoesLocais.Teclado.SetorTeclado value and swaps
' its panel to the focus background, and its LostFocus handler swaps it back. KeyPress handlers
' overwrite e.KeyChar with the result of a utilitarios filter. Enter keys either move focus along
' the form's field sequence or start an action such as GravaFormaPagamento,
' LocalizaClientePenduraCortesia or CarregaMesaCartaoBaixa. Buttons delegate to form routines, and
' most of the receipt buttons reach BaixaRecebimento with different Boolean flag combinations.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwEstoque
Imports GwFiscal
Imports GwLicenca
Imports GwUtil
Imports CytaRio
Imports TorvaBex
Imports GwFormControles

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passes False to Fechar, whereas btnFechar_Click passes True, so the toolbar item and the
    ''' button can close the form differently.
    ''' </summary>
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar(False)
    End Sub

    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValor.GotFocus
        ' Sets the keyboard sector so later keystrokes from the shared on-screen keyboard are
        ' routed to the value field.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_VALOR
        ' Clears the alphanumeric-keyboard flag for this numeric field. txtCpf and txtCelular do
        ' the same, while txtNome instead loads the alphanumeric keyboard.
        campoFocadoTecladoAlfaNumerico = False
        pnlTxtValor.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' The current text is passed along with the key event so the monetary validator can judge
        ' the keystroke against what is already typed. Whatever character it returns replaces the
        ' one typed.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    Private Sub txtNumeroPedido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroPedido.KeyPress
        ' SomenteNumeros returns the character that replaces the typed one. The same filter is
        ' reused for the CPF, people count, DDD, phone, table, table position and voucher fields.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtNumeroPedido_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroPedido.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_NUMERO_PEDIDO
        pnlTxtNumeroPedido.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtNumeroPessoas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroPessoas.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtNumeroPessoas_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroPessoas.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_NUMERO_PESSOAS
        pnlTxtNumeropessoas.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtCpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCpf.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtCpf_GotFocus(sender As Object, e As EventArgs) Handles txtCpf.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_CPF
        campoFocadoTecladoAlfaNumerico = False
        pnlTxtCpf.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtIdentificacao_GotFocus(sender As Object, e As EventArgs) Handles txtIdentificacao.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_IDENTIFICACAO
        pnlTxtIdentificacao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the value field goes to the identification field first when that layout
            ' item is shown. Otherwise it records the payment method straight away with the False
            ' flag, the same call made by btnBaixaRapida_Click.
            If lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                txtIdentificacao.Focus()
            Else
                GravaFormaPagamento(False)
            End If
        End If
    End Sub

    Private Sub tvLancadas_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvLancadas.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnExcluir"
                    ' Focuses the clicked row before deleting, so the view's focused row matches
                    ' the handle passed to ExcluiFormaLancada.
                    tvLancadas.FocusedRowHandle = e.DataItem.RowHandle
                    ExcluiFormaLancada(e.DataItem.RowHandle)
            End Select
        Catch ex As Exception
            ' Exceptions from the delete are handed to GravaErroGeral with True instead of
            ' propagating out of the event handler.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub grdControlFormasPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFormasPagamento.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on the payment-method grid moves to the loyalty voucher field when that
                ' item is visible, and to the value field otherwise.
                If lciVoucherFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    txtVoucherFidelidade.Focus()
                Else
                    txtValor.Focus()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub btnBaixaRapida_Click(sender As Object, e As EventArgs)
        GravaFormaPagamento(False)
    End Sub

    Private Sub grdControlFormasPagamento_Click(sender As Object, e As EventArgs) Handles grdControlFormasPagamento.Click
        ' Re-evaluates the tab/courtesy customer fields whenever the selected payment method may
        ' have changed through a click.
        HabilitaCampoPenduraCortesia()
    End Sub

    Private Sub grdControlFormasPagamento_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFormasPagamento.KeyUp
        ' Only the arrow keys trigger this, because they change the selected row. KeyUp runs after
        ' the grid has already moved its focus.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            HabilitaCampoPenduraCortesia()
        End If
    End Sub

    Private Sub btnProcuraClientePenduraCortesia_Click(sender As Object, e As EventArgs) Handles btnProcuraClientePenduraCortesia.Click
        ' Opens the customer search with an empty argument, unlike the F2 key and
        ' btnIdentificacaoCliente, which pass "IDENTIFICACAO".
        AbreConsultaCliente("")
    End Sub

    Private Sub btnGravaPenduraCortesia_Click(sender As Object, e As EventArgs) Handles btnGravaPenduraCortesia.Click
        LocalizaClientePenduraCortesia()
    End Sub

    Private Sub txtIdentificacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdentificacao.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the identification field runs the same customer lookup as
            ' btnGravaPenduraCortesia.
            LocalizaClientePenduraCortesia()
        End If
    End Sub

    Private Sub txtDdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDdd.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtCelular_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCelular.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtDdd_GotFocus(sender As Object, e As EventArgs) Handles txtDdd.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_DDD
        pnlTxtDdd.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtCelular_GotFocus(sender As Object, e As EventArgs) Handles txtCelular.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_CELULAR
        campoFocadoTecladoAlfaNumerico = False
        pnlTxtCelular.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtNome_GotFocus(sender As Object, e As EventArgs) Handles txtNome.GotFocus
        pnlTxtNome.BackgroundImage = My.Resources.fundoTextBaseFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_NOME
        ' Unlike the other fields, the name field loads the alphanumeric keyboard so letters can
        ' be typed on screen.
        CarregaTecladoAlfaNumerico()
    End Sub

    Private Sub txtCelular_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCelular.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the phone field searches customers by TELEFONE. The CPF field searches by
            ' CPF instead.
            ConsultaClienteIdentificacaoBalcao(gwcadastro.OpcaoPesquisaCliente.TELEFONE)
        End If
    End Sub

    Private Sub txtMesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMesa.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the table/card number loads that table's data for settlement.
            CarregaMesaCartaoBaixa()
        End If
    End Sub

    Private Sub txtMesa_GotFocus(sender As Object, e As EventArgs) Handles txtMesa.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_MESA_CARTAO
        pnlTxtMesaCartao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub btnNovaVenda_Click(sender As Object, e As EventArgs) Handles btnNovaVenda.Click
        NovaVenda(True)
    End Sub

    Private Sub btnRecebimento_Click(sender As Object, e As EventArgs) Handles btnRecebimento.Click
        ' Prints the receipt. btnRecebimentoSemImpressao differs only in passing False as the
        ' third argument, and btnReceberFidelidade differs only in passing True as the fourth.
        BaixaRecebimento(False, False, True, False)
    End Sub

    Private Sub btnDesconto_Click(sender As Object, e As EventArgs) Handles btnDesconto.Click
        DescontoProduto()
    End Sub

    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        Calculadora()
    End Sub

    Private Sub btnContadorMoedas_Click(sender As Object, e As EventArgs) Handles btnContadorMoedas.Click
        AbreContadorMoedas()
    End Sub

    Private Sub btnCadastroCliente_Click(sender As Object, e As EventArgs) Handles btnCadastroCliente.Click
        CadastroCliente()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        ' Passes True to Fechar, whereas the toolbar item handler passes False.
        Fechar(True)
    End Sub

    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        ' Restores the unfocused background. Each LostFocus handler below undoes the image set by
        ' its matching GotFocus handler.
        pnlTxtValor.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtNumeroPedido_LostFocus(sender As Object, e As EventArgs) Handles txtNumeroPedido.LostFocus
        pnlTxtNumeroPedido.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtNumeroPessoas_LostFocus(sender As Object, e As EventArgs) Handles txtNumeroPessoas.LostFocus
        pnlTxtNumeropessoas.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtCpf_LostFocus(sender As Object, e As EventArgs) Handles txtCpf.LostFocus
        pnlTxtCpf.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtIdentificacao_LostFocus(sender As Object, e As EventArgs) Handles txtIdentificacao.LostFocus
        pnlTxtIdentificacao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtDdd_LostFocus(sender As Object, e As EventArgs) Handles txtDdd.LostFocus
        pnlTxtDdd.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtCelular_LostFocus(sender As Object, e As EventArgs) Handles txtCelular.LostFocus
        pnlTxtCelular.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtNome_LostFocus(sender As Object, e As EventArgs) Handles txtNome.LostFocus
        pnlTxtNome.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtMesa_LostFocus(sender As Object, e As EventArgs) Handles txtMesa.LostFocus
        pnlTxtMesaCartao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub tvFormasPagamento_GotFocus(sender As Object, e As EventArgs) Handles tvFormasPagamento.GotFocus
        ' The focused tile is shown yellow on black while the tile view has focus and reverts to
        ' white on black when focus leaves.
        tvFormasPagamento.Appearance.ItemFocused.BackColor = Color.Yellow
        tvFormasPagamento.Appearance.ItemFocused.ForeColor = Color.Black
    End Sub

    Private Sub tvFormasPagamento_LostFocus(sender As Object, e As EventArgs) Handles tvFormasPagamento.LostFocus
        tvFormasPagamento.Appearance.ItemFocused.BackColor = Color.Black
        tvFormasPagamento.Appearance.ItemFocused.ForeColor = Color.White
    End Sub

    Private Sub txtCpf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCpf.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaClienteIdentificacaoBalcao(OpcaoPesquisaCliente.CPF)
            ' After the CPF lookup, the next focused field is decided by the module configuration
            ' rather than being fixed here.
            FocaCampoPeloModuloConfiguracao()
        End If
    End Sub

    Private Sub txtNumeroPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroPedido.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the order number only jumps to the payment tiles in the venda module. In
            ' other modules the key does nothing here.
            Dim modulo = vendasFuncoes.LancamentoDados.Modulo
            If modulo = ModuloSistema.venda Then
                tvFormasPagamento.Focus()
            End If
        End If
    End Sub

    Private Sub txtNome_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNome.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' F2 is tested separately from Enter, so the name field supports both advancing and
            ' opening the identification search.
            FocaCampoNome()
        End If
        If e.KeyCode = Keys.F2 Then
            AbreConsultaCliente("IDENTIFICACAO")
        End If
    End Sub

    Private Sub txtNumeroPessoas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroPessoas.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the people count hands focus movement to FocaNumeroPessoas.
            FocaNumeroPessoas()
        End If
    End Sub

    Private Sub grdControlFormasPagamento_GotFocus(sender As Object, e As EventArgs) Handles grdControlFormasPagamento.GotFocus
        ' No background swap here; only the keyboard sector changes, so the shared keyboard drives
        ' the payment list.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_LISTAGEM_FORMAS
    End Sub

    Private Sub frm_recebimento_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Form-level keystrokes are ignored while the form is disabled, for example while another
        ' dialog is working.
        If Not Enabled Then Exit Sub
        If e.KeyChar = Convert.ToChar("*") Then
            ' The asterisk key records the payment method with True, while Enter on the value
            ' field and btnBaixaRapida_Click pass False.
            GravaFormaPagamento(True)
        End If
    End Sub

    Private Sub txtPosicaoMesa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPosicaoMesa.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtPosicaoMesa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPosicaoMesa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the table position loads the amounts for that position.
            CarregaValoresPosicao()
        End If
    End Sub

    Private Sub txtPosicaoMesa_GotFocus(sender As Object, e As EventArgs) Handles txtPosicaoMesa.GotFocus
        ' Shares the RECEBIMENTO_MESA_CARTAO sector with txtMesa but highlights its own panel,
        ' pnlPosicao.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RECEBIMENTO_MESA_CARTAO
        pnlPosicao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtPosicaoMesa_LostFocus(sender As Object, e As EventArgs) Handles txtPosicaoMesa.LostFocus
        pnlPosicao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub btnBaixaSemServico_Click(sender As Object, e As EventArgs) Handles btnBaixaSemServico.Click
        ' The "sem serviço" button recalculates the service charge instead of settling the sale
        ' directly.
        RecalcularServico()
    End Sub

    Private Sub btnIdentificacaoCliente_Click(sender As Object, e As EventArgs) Handles btnIdentificacaoCliente.Click
        AbreConsultaCliente("IDENTIFICACAO")
    End Sub

    Private Sub btnRecebimentoSemImpressao_Click(sender As Object, e As EventArgs) Handles btnRecebimentoSemImpressao.Click
        BaixaRecebimento(False, False, False, False)
    End Sub

    Private Sub btnReceberFidelidade_Click(sender As Object, e As EventArgs) Handles btnReceberFidelidade.Click
        BaixaRecebimento(False, False, True, True)
    End Sub

    Private Sub txtVoucherFidelidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVoucherFidelidade.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtVoucherFidelidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVoucherFidelidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the voucher field validates the typed voucher number.
            ValidarVoucher()
        End If
    End Sub

    Private Sub btnEstacionamento_Click_1(sender As Object, e As EventArgs) Handles btnEstacionamento.Click
        AbrirEstacionamento()
    End Sub

    Private Sub tvFormasPagamento_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvFormasPagamento.ItemCustomize

    End Sub

    Private Sub tvLancadas_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvLancadas.ItemCustomize
        ' Every launched-payment tile is painted by PintaQuadro as the view customizes it.
        PintaQuadro(e.Item)
    End Sub

End Class
