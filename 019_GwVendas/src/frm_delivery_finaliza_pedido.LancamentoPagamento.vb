' Runs the delivery order checkout dialog: it shows the order totals, lets the operator post
' payments against them, and closes the order once the posted amount covers the total. The methods
' share state through the vendasFuncoes objects LancamentoDados and Recebimento, which are read
' right after the listing calls and written back before persisting. NovoFormLoad fixes the load
' order: clear labels, order totals, payment methods, posted payments, then the delivery forecast.
' The change label lblTroco, posted minus total, decides the flow: negative means payment is
' pending, zero or more lets the order be finished.
Imports GwCadastro.Cadastro
Imports TorvaBex

Partial Public Class frm_delivery_finaliza_pedido
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after InitializeComponent so every designer control already exists when the form is
    ''' passed on.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
        mdl_formularios.configuracao.MelhoraPerfomance(Me)
        ' Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub

    ''' <summary>
    ''' Cleared by NovaFinalizacao and set True only at the end of FinalizaPedido, after the order
    ''' has been persisted; because Fechar hides rather than closes, the caller can still read it.
    ''' </summary>
    Public pedidoFinalizado As Boolean = False


    ''' <summary>
    ''' True while NovoFormLoad runs and cleared only when the whole sequence succeeds; an exception
    ''' leaves it True.
    ''' </summary>
    Dim carregandoForm As Boolean = True
    ''' <summary>
    ''' Public so a hidden instance can be reloaded for another order. Totals must load before
    ''' posted payments, because CarregaPagamentoJaLancado computes the change from lblTotal.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            carregandoForm = True


            ' The configured default minutes must be in the box before CalculaTempoEntrega reads
            ' it.
            txtTempoEntrega.Text = mdl_formularios.configuracao.Geral.DeliveryTempoEntrega

            '26-06-2018
            Call NovaFinalizacao()
            '26-06-2018
            Call CarregaDadosPedido()
            Call CarregaFormasPagamentoCadastradas()
            '26-06-2018
            Call CarregaPagamentoJaLancado()
            ' Runs last, after the default delivery time is in place, so the forecast uses it.
            Call CalculaTempoEntrega()

            txtTempoEntrega.Select()

            carregandoForm = False

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Zeros every amount label except lblTotal, which keeps its previous value until
    ''' CarregaDadosPedido rewrites it, and that only happens when the listing returns rows.
    ''' </summary>
    Public Sub NovaFinalizacao()
        Try

            chkClienteRetira.Checked = False
            txtValor.Text = ""

            grdControlLancados.DataSource = Nothing

            lblSubTotal.Text = "0,00"
            lblAcrescimo.Text = "0,00"
            lblDesconto.Text = "0,00"
            lblTaxa.Text = "0,00"

            lblLancado.Text = "0,00"
            lblTroco.Text = "0,00"

            pedidoFinalizado = False
            txtTempoEntrega.Focus()

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' With no posted payments there is nothing to delete, so it only rebuilds the screen.
    ''' </summary>
    Public Sub CancelaPagamentoLancado()
        Try
            If tvLancados.RowCount <= 0 Then
                NovaFinalizacao()
                CarregaDadosPedido()
                CarregaPagamentoJaLancado()
                Exit Sub
            End If

            Dim dr As DataRow = tvLancados.GetFocusedDataRow

            If IsNothing(dr) Then
                Exit Sub
            End If

            ' Disabled so nothing can be posted while rows are being deleted; the Catch re-enables
            ' it so the form is not left locked after an error.
            Me.Enabled = False

            ' This removes every launched payment, not just the focused one (a voucher only once
            ' the loyalty service reverses it). The focused row only has to exist.
            For i As Integer = 0 To tvLancados.RowCount - 1 Step 1
                ' Rows are read by visible index, so a grid filter or grouping limits which
                ' payments are reached.
                If tvLancados.GetRowCellValue(i, "tipo").ToString = "VOUCHER" Then
                    ExcluirPagamentoVoucher(tvLancados.GetRowCellValue(i, "id").ToString)
                    If Not voucherEstornado Then Continue For
                End If
                Call mdl_formularios.vendasFuncoes.ExcluiFormaPagamentoLancada(CInt(tvLancados.GetRowCellValue(i, "id").ToString))
            Next

            Me.Enabled = True

            ' The full reload recomputes the posted total and the change from whatever payments
            ' remain.
            NovaFinalizacao()
            CarregaDadosPedido()
            CarregaPagamentoJaLancado()

        Catch ex As Exception
            Me.Enabled = True
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Rebinds the posted-payments grid and derives the posted total and the change, recolouring
    ''' the change when something is still owed.
    ''' </summary>
    Public Sub CarregaPagamentoJaLancado()
        Try

            Dim dt As New DataTable

            dt = mdl_formularios.vendasFuncoes.CarregaPagamentosLancados(mdl_formularios.vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Nome, False, False, False, False, "", True, 0, GwEnum.Enuns.AgrupamentoRecebimento.Nenhum, "")

            grdControlLancados.DataSource = dt

            ' Recebimento.TotalRecebimento is read after the listing call, so the label shows the
            ' total as of that query.
            lblLancado.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.Recebimento.TotalRecebimento), True, 2)

            ' Change equals posted minus total, parsed back from the formatted labels, so the
            ' formatter output must be readable by CDec. Example: total 50,00 and posted 30,00
            ' give -20,00.
            lblTroco.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(lblLancado.Text) - CDec(lblTotal.Text), True, 2)

            ' A negative change shows white on dark red; zero or more copies lblTotal's colours,
            ' restoring the normal look after a payment completes.
            If CDec(lblTroco.Text) < 0 Then

                lblTroco.Appearance.BackColor = Color.DarkRed
                lblTroco.Appearance.ForeColor = Color.White

                lciTroco.AppearanceItemCaption.BackColor = Color.DarkRed
                lciTroco.AppearanceItemCaption.ForeColor = Color.White

            ElseIf CDec(lblTroco.Text) >= 0 Then

                lblTroco.Appearance.BackColor = lblTotal.Appearance.BackColor
                lblTroco.Appearance.ForeColor = lblTotal.Appearance.ForeColor

                lciTroco.AppearanceItemCaption.BackColor = lblTotal.Appearance.BackColor
                lciTroco.AppearanceItemCaption.ForeColor = lblTotal.Appearance.ForeColor

            End If

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' When the listing returns no rows, every label keeps its current value and the pickup box is
    ''' left unchanged.
    ''' </summary>
    Public Sub CarregaDadosPedido()
        Try

            Dim dt As New DataTable

            dt = mdl_formularios.vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.Nome, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Todos, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)

            If dt.Rows.Count > 0 Then

                lblSubTotal.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.LancamentoDados.SubTotal), True, 2)
                lblAcrescimo.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.LancamentoDados.Acrescimo), True, 2)
                lblDesconto.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.LancamentoDados.Desconto), True, 2)

                lblTaxa.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.LancamentoDados.Servico), True, 2)

                lblTotal.Text = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.LancamentoDados.TotalComServico), True, 2)

                ' Counter pickup comes only from the first row of the listing.
                chkClienteRetira.Checked = dt.Rows(0).Item("retirada_balcao")

            End If
        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the payment-method grid for the store of the first license client; IdLoja must be set
    ''' before the load call.
    ''' </summary>
    Public Sub CarregaFormasPagamentoCadastradas()
        Try

            mdl_formularios.cadastro.FormasRecebimento.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlPagamentos.DataSource = mdl_formularios.cadastro.FormasRecebimento.CarregaFormasRecebimento(GwCadastro.OpcaoFormasRecebimento.TODOS)

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' A non-numeric delivery time counts as 0 minutes, making the forecast equal to the current
    ''' server time. Example: 45 minutes at server time 14:20 gives 15:05.
    ''' </summary>
    Public Sub CalculaTempoEntrega()
        Try

            Dim minutos As Double = IIf(IsNumeric(txtTempoEntrega.Text) = True, txtTempoEntrega.Text, 0)

            ' Refreshes the server clock first, so the forecast uses server time rather than this
            ' machine's clock.
            mdl_formularios.utilitarios.ObterDataHoraServidor(False)

            Dim dtAtual As Date = mdl_formularios.utilitarios.DataHoraServidor

            lblPrevisao.Text = dtAtual.AddMinutes(minutos).ToString("dd/MM/yyyy HH:mm")

        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hide keeps the instance, and pedidoFinalizado, alive for the caller.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Refuses to finish while the change is invalid or negative, asks for confirmation, writes the
    ''' on-screen amounts back to the shared objects, persists, prints, then hides the form.
    ''' </summary>
    Public Sub FinalizaPedido()
        Try
            Dim dadosImpressora As New MireVel.cls_dados_consulta_impressora()
            If Not IsNumeric(lblTroco.Text) Then
                MessageBox.Show("Valor do troco inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Exit Sub
            End If
            If CDec(lblTroco.Text) < 0 Then
                MessageBox.Show("Lançamento pendente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Exit Sub
            End If
            ' Choosing No returns before anything is disabled or written.
            If MessageBox.Show("Você confirma a finalzação deste pedido?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then Exit Sub

            Me.Enabled = False
            Call mdl_formularios.funcoesLocais.BarraStatus(Me, 1, 2, "Finalizando...")

            ' The label values are copied back and Total is rebuilt from them. Example: subtotal
            ' 100,00 + surcharge 10,00 - discount 5,00 gives 105,00; with a fee of 8,00,
            ' TotalComServico becomes 113,00.
            mdl_formularios.vendasFuncoes.LancamentoDados.SubTotal = lblSubTotal.Text
            mdl_formularios.vendasFuncoes.LancamentoDados.Acrescimo = lblAcrescimo.Text
            mdl_formularios.vendasFuncoes.LancamentoDados.Desconto = lblDesconto.Text
            mdl_formularios.vendasFuncoes.LancamentoDados.Total = CDec(lblSubTotal.Text) + CDec(lblAcrescimo.Text) - CDec(lblDesconto.Text)

            mdl_formularios.vendasFuncoes.LancamentoDados.Servico = lblTaxa.Text

            mdl_formularios.vendasFuncoes.LancamentoDados.TotalComServico = mdl_formularios.vendasFuncoes.LancamentoDados.Total + mdl_formularios.vendasFuncoes.LancamentoDados.Servico

            mdl_formularios.vendasFuncoes.Recebimento.TotalRecebimento = lblLancado.Text
            mdl_formularios.vendasFuncoes.Recebimento.Troco = lblTroco.Text

            ' A non-numeric delivery time is passed as 0, matching the forecast rule.
            Call mdl_formularios.vendasFuncoes.DeliveryFinalizaPedido(IIf(IsNumeric(txtTempoEntrega.Text) = True, txtTempoEntrega.Text, 0), chkClienteRetira.Checked, lblPrevisao.Text, "")

            ' Print errors are only shown, not rethrown, because the order has already been
            ' persisted and must still be marked finished.
            Try
                Call mdl_formularios.vendasFuncoes.ImprimePedido(True)

                If mdl_formularios.configuracao.Geral.DeliveryImprimirExpedicaoFinalLancamento = True Then
                    Call mdl_formularios.vendasFuncoes.ImprimeExpedicao()
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Separate from the order printout, so a label failure neither blocks it nor is
            ' blocked by it.
            Try

                If mdl_formularios.configuracao.Caixa.Etiquetadora = True Then
                    mdl_formularios.impressor.EtiquetaExpedicao(mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido)
                End If
            Catch ex As Exception
                MessageBox.Show("Erro ao imprimir a etiqueta" & vbNewLine & ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            pedidoFinalizado = True

            mdl_formularios.funcoesLocais.BarraFechar()
            Me.Enabled = True
            Fechar()


        Catch ex As Exception
            ' Re-enables the form and closes the status bar on failure; pedidoFinalizado stays
            ' False.
            Me.Enabled = True
            mdl_formularios.funcoesLocais.BarraFechar()
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the amount and the chosen payment method, applies the tab and courtesy limits,
    ''' posts the payment, reloads, and finishes the order automatically once nothing is owed.
    ''' </summary>
    Public Sub GravaFormaPagamento()
        Try
            Dim dr As DataRow
            Dim valorPagar As Double = 0
            Dim percentAcrescimo As Double = 0
            Dim descontoConta As Boolean = False
            Dim dtDesc As New DataTable
            Dim valorDesconto As Double = 0
            Dim percentDesconto As Double = 0
            Dim valorLimite As Double = 0

            If tvPagamentos.RowCount <= 0 Then
                MessageBox.Show("Nenhuma forma de pagamento encontrada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtValor.Focus()
                Exit Sub
            End If

            ' An empty or non-numeric amount is filled with the outstanding balance (the change
            ' without its minus sign); if nothing is owed, the order is finished instead.
            If Not IsNumeric(txtValor.Text) Then

                If IsNumeric(lblTroco.Text) Then
                    If CDec(lblTroco.Text) < 0 Then

                        valorPagar = Replace(lblTroco.Text, "-", "")
                        txtValor.Text = valorPagar
                    ElseIf CDec(lblTroco.Text) >= 0 Then
                        Call FinalizaPedido()
                        Exit Sub
                    End If

                End If

            End If


            ' A typed zero sets valorPagar to the balance, but the box still holds zero, so
            ' valorPagar is overwritten below and the valorPagar <= 0 branch derives the balance
            ' again.
            If CDec(txtValor.Text) = 0 Then

                If IsNumeric(lblTroco.Text) Then
                    If CDec(lblTroco.Text) < 0 Then

                        valorPagar = Replace(lblTroco.Text, "-", "")

                    ElseIf CDec(lblTroco.Text) >= 0 Then
                        Call FinalizaPedido()
                        Exit Sub
                    End If

                End If

            End If

            If Not IsNumeric(lblTotal.Text) Then
                MessageBox.Show("Valor da conta inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A zero or negative order total blocks any posting.
            If CDbl(lblTotal.Text) <= 0 Then
                MessageBox.Show("Valor da conta inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            dr = tvPagamentos.GetFocusedDataRow

            If IsNothing(dr) Then
                Exit Sub
            End If

            valorPagar = txtValor.Text

            If valorPagar <= 0 Then

                If Not IsNumeric(lblTroco.Text) Then
                    MsgBox("Não foi possível obter o valor do troco!", vbCritical, "Cydarel")
                    txtValor.Focus()
                    Exit Sub
                End If

                If CDbl(lblTroco.Text) < 0 Then
                    valorPagar = Replace(lblTroco.Text, "-", "")
                    descontoConta = True
                End If

            End If

            ' The same client code goes to both objects before the limit check reads
            ' Cliente.LimitePendura and Cliente.Saldo.
            mdl_formularios.vendasFuncoes.Recebimento.CodigoCliente = mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente
            mdl_formularios.cadastro.Cliente.CodigoCliente = mdl_formularios.vendasFuncoes.LancamentoDados.CodigoCliente

            ' Tab and courtesy payments may not exceed the order total; other methods may, leaving
            ' change.
            If dr!tipo.ToString = "PENDURA" Or dr!tipo.ToString = "CORTESIA" Then

                'Verificar saldo limite de crédito
                If valorPagar > CDbl(lblTotal.Text) Then


                    MsgBox("Valor informado superior ao total da conta,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtValor.Focus()

                    Exit Sub

                End If

                '19-05-2017

                If dr!tipo.ToString = "PENDURA" Then

                    ' A limit of zero skips the credit check.
                    If mdl_formularios.cadastro.Cliente.LimitePendura <> 0 Then

                        ' The exposure is the tab amount already posted on this order plus the new
                        ' amount.
                        valorLimite = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(mdl_formularios.vendasFuncoes.ObterValorPenduraLancadoPagamento + valorPagar), True, 2)

                        ' With a non-negative balance, balance plus limit is the allowance.
                        ' Example: limit 200 and balance 50 allow 250, so 100 posted plus 120 new
                        ' (220) passes.
                        If mdl_formularios.cadastro.Cliente.Saldo >= 0 Then

                            If (mdl_formularios.cadastro.Cliente.LimitePendura + mdl_formularios.cadastro.Cliente.Saldo) < valorLimite Then

                                MsgBox("Valor do limite excedido!", MsgBoxStyle.Critical, "Cydarel")
                                txtValor.Focus()

                                Exit Sub


                            End If

                        Else

                            ' A negative balance adds to the exposure instead. Example: 220 plus a
                            ' balance of -80 gives 300, which exceeds a limit of 200, so the
                            ' payment is refused.
                            valorLimite += Replace(mdl_formularios.cadastro.Cliente.Saldo, "-", "")

                            If mdl_formularios.cadastro.Cliente.LimitePendura < valorLimite Then

                                MsgBox("Valor do limite excedido!", MsgBoxStyle.Critical, "Cydarel")
                                txtValor.Focus()

                                Exit Sub


                            End If


                        End If

                    End If

                End If

            End If

            ' Re-runs the listing so the comparison below uses the current posted total and order
            ' total rather than stale values.
            Call mdl_formularios.vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.Nome, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Todos, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0, True, True)

            ' Blocks a new payment once the posted payments already reach the total with the fee.
            If mdl_formularios.vendasFuncoes.Recebimento.TotalRecebimento >= mdl_formularios.vendasFuncoes.LancamentoDados.TotalComServico Then

                MsgBox("Valor lançado já compõe o total da conta!", MsgBoxStyle.Critical, "Cydarel")

                txtValor.Focus()

                Exit Sub
            End If

            ' The amount is expressed as a percentage of the total. Example: 1200 on a total of
            ' 100 gives 1200 percent, above 1000, so confirmation is required.
            percentAcrescimo = mdl_formularios.utilitarios.FormataMoedaBrasil(CDec(((valorPagar / mdl_formularios.vendasFuncoes.LancamentoDados.TotalComServico) * 100)), True, 2)

            If percentAcrescimo > 1000 Then
                If MsgBox("O valor informado é " & percentAcrescimo & "% superior ao total, você confirmar mesmo assim?", MsgBoxStyle.YesNo Or vbDefaultButton2, "Cydarel") = MsgBoxResult.No Then
                    txtValor.Focus()
                    Exit Sub
                End If
            End If

            ' Recebimento must hold the amount and method id, and the method record must load by
            ' id, before GravaRecebimentoCaixa runs; a failed load aborts without posting.
            mdl_formularios.vendasFuncoes.Recebimento.Valor = valorPagar
            mdl_formularios.vendasFuncoes.Recebimento.IdCadastro = dr!id.ToString
            mdl_formularios.cadastro.FormasRecebimento.IdLoja = mdl_formularios.licenca.Cliente(0).DadosFiscais.IdLoja
            mdl_formularios.cadastro.FormasRecebimento.IdFormaRecebimento = dr!id.ToString
            If Not mdl_formularios.cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.PorId) Then
                MsgBox("Não foi possível selecionar os dados da forma de pagamento!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If

            mdl_formularios.vendasFuncoes.GravaRecebimentoCaixa(False)

            ' Reload first so lblTroco reflects the new payment before deciding whether to finish
            ' the order.
            Call CarregaPagamentoJaLancado()

            Call LimpaCamposLancamentoPagamento()

            If CDec(lblTroco.Text) >= 0 Then
                Call FinalizaPedido()

            End If


        Catch ex As Exception
            mdl_formularios.funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


End Class
