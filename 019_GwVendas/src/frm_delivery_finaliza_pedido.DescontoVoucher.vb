' Runs the payment step of a delivery order: it enters and removes payments, applies a discount,
' switches between customer pickup and delivery, and redeems loyalty vouchers through the
' GwFidelidadeDll service. Removing a voucher payment first asks the loyalty service to reverse
' it. The shared flag voucherEstornado carries that result back to the caller, which deletes the
' local payment only when the reversal succeeded. Validating a voucher turns the points returned
' by the service into the payment value and records it through GravaFormaPagamento. Keyboard
' shortcuts, buttons and focus events on the form send the operator along the flow time, pickup,
' payment type, then value or voucher.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports GwOffice.Models
Imports GwOffice.EnumGw
Imports GwCadastro

Partial Public Class frm_delivery_finaliza_pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funçoes"
    ''' <summary>
    ''' Result of the last ExcluirPagamentoVoucher call. The call resets it to False on entry and
    ''' sets it to True only when the service confirms the reversal, so callers must read it right
    ''' after that call.
    ''' </summary>
    Private voucherEstornado As Boolean
    ''' <summary>
    ''' Clears the typed value and returns focus to the payment-type grid, ready for the next
    ''' payment.
    ''' </summary>
    Public Sub LimpaCamposLancamentoPagamento()
        Try
            txtValor.Text = ""
            tvPagamentos.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the focused row of the entered-payments grid after the operator confirms, then
    ''' reloads the list. Focus moves to the remaining payments, or to the payment types when none
    ''' are left.
    ''' </summary>
    Public Sub DeletaFormaPagamentoLancada()
        Try
            If tvLancados.RowCount <= 0 Then Exit Sub

            Dim dr As DataRow = tvLancados.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            ' Button2 is the default, so pressing Enter on the prompt answers No and keeps the
            ' payment.
            If MessageBox.Show("Você deseja realmente excluir este lançamento?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            ' A voucher payment is reversed in the loyalty service first. If the service refuses,
            ' the method exits and the local payment stays, so both sides keep the same credit.
            If dr("tipo").ToString = "VOUCHER" Then
                ExcluirPagamentoVoucher(dr("id").ToString)
                If Not voucherEstornado Then Exit Sub
            End If
            vendasFuncoes.ExcluiFormaPagamentoLancada(CInt(dr("id").ToString))
            CarregaPagamentoJaLancado()

            If tvLancados.RowCount > 0 Then
                tvLancados.Focus()
            Else
                tvPagamentos.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Asks the loyalty service to delete the credit tied to payment idPag. It stamps the store,
    ''' order, manager, time and a fixed reason, and shows the service message on success or
    ''' failure. Any exception is logged and leaves voucherEstornado False, which callers treat as
    ''' "not reversed".
    ''' </summary>
    Public Sub ExcluirPagamentoVoucher(ByVal idPag As String)
        voucherEstornado = False
        Try
            Dim voucher_fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
            Dim cliente As New GwFidelidadeDll.Models.GwClienteModel
            Dim fidelidade As New gw_fidelidade

            ' If the lookup returns several vouchers, only the last number stays in fidelidade. If
            ' it returns none, no voucher number is assigned before the delete request.
            Dim lista_voucher = voucher_fidelidade.GetIdPagamento(CLng(idPag))
            For Each vouc In lista_voucher
                fidelidade.numero_voucher = vouc.numero_voucher
            Next

            fidelidade.idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            fidelidade.numero_pedido = CLng(vendasFuncoes.LancamentoDados.NumeroPedido)
            fidelidade.codigo_gerente = vendasFuncoes.LancamentoDados.CodigoGerente
            fidelidade.nome_gerente = vendasFuncoes.LancamentoDados.NomeGerente
            fidelidade.data_hora_exclusao = Now
            fidelidade.motivo_exclusao = "Cancelado pelo operador, tela de recebimento!"
            fidelidade.numero_pedido = CLng(vendasFuncoes.LancamentoDados.NumeroPedido)

            ' cliente is passed as a newly created model with no fields set. Only the fidelidade
            ' record carries the data for this request.
            If voucher_fidelidade.DeletarCreditos(cliente, fidelidade) Then
                MessageBox.Show(voucher_fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                voucherEstornado = True
            Else
                MessageBox.Show(voucher_fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the discount screen once the operator holds the sales-discount permission. If the
    ''' current profile lacks it, the login screen asks for a confirming password, and the method
    ''' stops when none is given. Afterwards it reloads the order and its payments, because the
    ''' total may have changed.
    ''' </summary>
    Public Sub DescontoVenda()
        Try
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.SetorPermissao = DescricaoPerfilEnum.vendas_acesso_desconto
            cadastro.Operadores.ModuloSistema = ModuloSistemaAcesso.VENDAS
            If cadastro.Operadores.VerificaPerfil(False) = False Then
                cadastro.Operadores.AbreTelaLogin()
                If cadastro.Operadores.ConfirmacaoSenha = False Then Exit Sub
            End If

            ' Every entered payment is removed before the discount opens (a voucher only once the
            ' loyalty service reverses it), so the order must be paid again against the new total.
            ' The list is not reloaded inside the loop, so the row indexes stay stable.
            For i As Integer = 0 To tvLancados.RowCount - 1
                If tvLancados.GetRowCellValue(i, "tipo").ToString = "VOUCHER" Then
                    ExcluirPagamentoVoucher(tvLancados.GetRowCellValue(i, "id").ToString)
                    ' If the service refuses the voucher reversal, that row and its local record
                    ' are kept, and the loop goes on with the remaining payments.
                    If Not voucherEstornado Then Continue For
                End If
                vendasFuncoes.ExcluiFormaPagamentoLancada(CInt(tvLancados.GetRowCellValue(i, "id").ToString))
            Next

            cadastro.Operadores.GravaLogSistema("Abrindo formulário de desconto!", OperacoesFormularioEnum.vendas_abrir_tela_desconto, SetorOperacaoLogEnum.log_setor_vendas, 0, 0)
            vendasFuncoes.AbreDesconto("", vendasFuncoes.LancamentoDados.Modulo, "")

            ' The order figures are reloaded before the payment list so that both reflect the
            ' discount just applied.
            CarregaDadosPedido()
            CarregaPagamentoJaLancado()
            utilitarios.FocaFormulario(Me)
            txtValor.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the pickup checkbox state to the order and refreshes the order and its payments. It
    ''' does nothing while carregandoForm is set, so setting the checkbox during loading does not
    ''' change the order.
    ''' </summary>
    Public Sub AlteraModoDeEntrega()
        Try
            If carregandoForm Then Exit Sub

            vendasFuncoes.DeliveryAlteraModoEntregaDelivery(chkClienteRetira.Checked)
            CarregaDadosPedido()
            CarregaPagamentoJaLancado()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the voucher field for a VOUCHER payment type and the value field for any other type,
    ''' based on the row focused in the payment-type grid.
    ''' </summary>
    Public Sub HabilitarTxtValores()
        Try
            Dim dr As DataRow = tvPagamentos.GetFocusedDataRow
            If dr("tipo").ToString = "VOUCHER" Then
                lciVoucher.Visibility = LayoutVisibility.Always
                lciValor.Visibility = LayoutVisibility.Never
            Else
                lciVoucher.Visibility = LayoutVisibility.Never
                lciValor.Visibility = LayoutVisibility.Always
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the typed voucher with the loyalty service. The request carries the store,
    ''' customer, order and cash-opening data, plus the amount still due. On success, the returned
    ''' points become the payment value and are recorded as a payment, then the voucher fields are
    ''' cleared.
    ''' </summary>
    Public Sub ValidarVoucher()
        Try
            Dim voucher_fidelidade As New GwFidelidadeDll.Classes.Cls_fidelidade
            Dim cliente As New GwFidelidadeDll.Models.GwClienteModel
            Dim fidelidade As New gw_fidelidade

            cliente.NumVoucher = txtVoucher.Text
            cliente.idLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            fidelidade.idloja = cliente.idLoja
            fidelidade.nome_fantasia = licenca.Cliente(0).DadosFiscais.Fantasia
            fidelidade.razao_social = licenca.Cliente(0).DadosFiscais.RazaoSocial
            fidelidade.codigo_cliente = cadastro.Cliente.CodigoCliente
            fidelidade.nome_cliente = cadastro.Cliente.Nome
            fidelidade.sobrenome_cliente = cadastro.Cliente.Sobrenome
            fidelidade.nome_completo_cliente = cadastro.Cliente.NomeCompleto
            fidelidade.cpf_cnpj_cliente = cadastro.Cliente.CpfCnpj
            fidelidade.ddd_cliente = CInt(cadastro.Cliente.DddPesquisa)
            fidelidade.telefone_cliente = cadastro.Cliente.TelefonePesquisa
            fidelidade.numero_pedido = CLng(vendasFuncoes.LancamentoDados.NumeroPedido)
            fidelidade.data_base = vendasFuncoes.Abertura.DataBaseMovimento
            fidelidade.codigo_atendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            fidelidade.nome_atendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            ' The amount still due is read by parsing the lblTroco label text, so a non-numeric
            ' label raises an exception, which is then logged.
            fidelidade.saldo_venda = CDbl(lblTroco.Text)
            fidelidade.envio_pendente = 1

            ' NumeroVoucher is set before validation and cleared only after a successful record,
            ' so a rejected voucher leaves its number in LancamentoDados.
            vendasFuncoes.LancamentoDados.NumeroVoucher = cliente.NumVoucher

            ' GravaFormaPagamento runs while NumeroVoucher still holds the voucher and txtValor
            ' holds the points, before either is cleared.
            If voucher_fidelidade.ValidarVoucher(cliente, fidelidade) Then
                txtValor.Text = voucher_fidelidade.gwResponseJson.pontos
                GravaFormaPagamento()
                vendasFuncoes.LancamentoDados.NumeroVoucher = ""
                txtVoucher.Text = ""
            Else
                MessageBox.Show(voucher_fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Initialisation runs on Shown, and only if the form is actually visible.
    ''' </summary>
    Private Sub frm_delivery_finaliza_pedido_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not Visible Then Exit Sub

        NovoFormLoad()
    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: F3 cancels, * records the payment, F4 opens the discount, F9 finalizes,
    ''' Delete removes a payment and Esc closes. Nothing happens while the form is disabled.
    ''' </summary>
    Private Sub frm_delivery_finaliza_pedido_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then CancelaPagamentoLancado()
        If e.KeyCode = Keys.Multiply Then GravaFormaPagamento()
        If e.KeyCode = Keys.F4 Then DescontoVenda()
        If e.KeyCode = Keys.F9 Then FinalizaPedido()
        If e.KeyCode = Keys.Delete Then DeletaFormaPagamentoLancada()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    ''' <summary>
    ''' The focus and lost-focus handlers swap the background image of each field's panel to
    ''' highlight the active input.
    ''' </summary>
    Private Sub txtTempoEntrega_GotFocus(sender As Object, e As EventArgs) Handles txtTempoEntrega.GotFocus
        pcTempoEntrega.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub
    Private Sub txtTempoEntrega_LostFocus(sender As Object, e As EventArgs) Handles txtTempoEntrega.LostFocus
        pcTempoEntrega.BackgroundImage = My.Resources.fundoTextBase202
    End Sub
    Private Sub chkClienteRetira_GotFocus(sender As Object, e As EventArgs) Handles chkClienteRetira.GotFocus
        pcClienteRetira.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub
    Private Sub chkClienteRetira_LostFocus(sender As Object, e As EventArgs) Handles chkClienteRetira.LostFocus
        pcClienteRetira.BackgroundImage = My.Resources.fundoTextBase202
    End Sub
    Private Sub txtValor_GotFocus(sender As Object, e As EventArgs) Handles txtValor.GotFocus
        pcValor.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub
    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        pcValor.BackgroundImage = My.Resources.fundoTextBase202
    End Sub
    Private Sub lblPrevisao_Click(sender As Object, e As EventArgs) Handles lblPrevisao.Click
        txtTempoEntrega.Focus()
    End Sub
    ''' <summary>
    ''' Only digits are accepted for the delivery time, and every change recalculates the delivery
    ''' estimate.
    ''' </summary>
    Private Sub txtTempoEntrega_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTempoEntrega.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    Private Sub txtTempoEntrega_EditValueChanged(sender As Object, e As EventArgs) Handles txtTempoEntrega.EditValueChanged
        CalculaTempoEntrega()
    End Sub
    ''' <summary>
    ''' Enter moves focus along the entry order: delivery time, pickup checkbox, then the
    ''' payment-type grid.
    ''' </summary>
    Private Sub txtTempoEntrega_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTempoEntrega.KeyDown
        If e.KeyCode = Keys.Enter Then chkClienteRetira.Focus()
    End Sub
    Private Sub chkClienteRetira_KeyDown(sender As Object, e As KeyEventArgs) Handles chkClienteRetira.KeyDown
        If e.KeyCode = Keys.Enter Then tvPagamentos.Focus()
        ' Space calls AlteraModoDeEntrega directly, and CheckedChanged also calls it whenever the
        ' check state changes.
        If e.KeyCode = Keys.Space Then AlteraModoDeEntrega()
    End Sub
    ''' <summary>
    ''' Enter moves to whichever input HabilitarTxtValores made visible, the voucher number or the
    ''' value.
    ''' </summary>
    Private Sub tvPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles tvPagamentos.KeyDown
        If lciVoucher.Visibility = LayoutVisibility.Always Then
            If e.KeyCode = Keys.Enter Then
                txtVoucher.Focus()
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                txtValor.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filters each key so that txtValor only builds a valid monetary amount from its current text.
    ''' </summary>
    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub
    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaFormaPagamento()
        End If
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    Private Sub btnBaixaRapida_Click(sender As Object, e As EventArgs) Handles btnBaixaRapida.Click
        GravaFormaPagamento()
    End Sub
    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        DeletaFormaPagamentoLancada()
    End Sub
    Private Sub btnDesconto_Click(sender As Object, e As EventArgs) Handles btnDesconto.Click
        DescontoVenda()
    End Sub
    Private Sub btnFinalizar_Click(sender As Object, e As EventArgs) Handles btnFinalizar.Click
        FinalizaPedido()
    End Sub
    Private Sub chkClienteRetira_CheckedChanged(sender As Object, e As EventArgs) Handles chkClienteRetira.CheckedChanged
        AlteraModoDeEntrega()
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        CancelaPagamentoLancado()
    End Sub
    ''' <summary>
    ''' The focused payment type is yellow while the grid has focus and black when it loses focus,
    ''' so the choice stays visible.
    ''' </summary>
    Private Sub tvPagamentos_GotFocus(sender As Object, e As EventArgs) Handles tvPagamentos.GotFocus
        tvPagamentos.Appearance.ItemFocused.BackColor = Color.Yellow
        tvPagamentos.Appearance.ItemFocused.ForeColor = Color.Black
    End Sub
    Private Sub tvPagamentos_LostFocus(sender As Object, e As EventArgs) Handles tvPagamentos.LostFocus
        tvPagamentos.Appearance.ItemFocused.BackColor = Color.Black
        tvPagamentos.Appearance.ItemFocused.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Click, style change, enabled change and up/down arrow keys each re-run HabilitarTxtValores,
    ''' so the shown input follows the focused payment type.
    ''' </summary>
    Private Sub grdControlPagamentos_Click(sender As Object, e As EventArgs) Handles grdControlPagamentos.Click
        HabilitarTxtValores()
    End Sub
    Private Sub grdControlPagamentos_StyleChanged(sender As Object, e As EventArgs) Handles grdControlPagamentos.StyleChanged
        HabilitarTxtValores()
    End Sub
    Private Sub grdControlPagamentos_EnabledChanged(sender As Object, e As EventArgs) Handles grdControlPagamentos.EnabledChanged
        HabilitarTxtValores()
    End Sub
    Private Sub grdControlPagamentos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPagamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            HabilitarTxtValores()
        End If
    End Sub
    Private Sub txtVoucher_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVoucher.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
    ''' <summary>
    ''' Enter in the voucher field starts validation, which records the payment when the voucher is
    ''' accepted.
    ''' </summary>
    Private Sub txtVoucher_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVoucher.KeyDown
        If e.KeyCode = Keys.Enter Then
            ValidarVoucher()
        End If
    End Sub
    ''' <summary>
    ''' The row's delete button first moves the focus to its own row, because
    ''' DeletaFormaPagamentoLancada always acts on the focused row.
    ''' </summary>
    Private Sub tvLancados_ContextButtonClick(sender As Object, e As ContextItemClickEventArgs) Handles tvLancados.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnExcluir"
                    tvLancados.FocusedRowHandle = e.DataItem.rowhandle
                    DeletaFormaPagamentoLancada()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region
End Class
