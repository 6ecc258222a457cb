' Handles the payment step of a sale on this form: entering payment methods against the order
' total, removing entered ones, and resetting the screen once the sale is settled.
' GravaFormaPagamento reads the focused method and the typed value, falls back to the remaining
' balance, and applies the pendura/cortesia, limit and overpayment checks. It then records the
' payment through vendasFuncoes, reloads the entered list and can go straight to BaixaRecebimento.
' ExcluiFormaLancada undoes an entry, cancelling TEF and any loyalty voucher first, and
' BaixaConcluida clears the shared sale state before choosing by module whether to start a new
' sale or close. AdicionarCreditoFidelidade reads _fidelidadeConfig, so ObterConfigFidelidade has
' to load it first; every method sends exceptions to funcoesLocais.GravaErroGeral instead of
' rethrowing.
Imports DevExpress.XtraGrid.Views.Grid
Imports GwValetDLL
Imports Newtonsoft.Json
Imports GwFidelidadeDll
Imports TorvaBex
Imports System.Linq

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Registers a parking/valet payment for an order. It stamps register, operator, order number
    ''' and payment type on the cls_valet record, loads the order's ticket, and registers the
    ''' payment only when that ticket has rows.
    ''' </summary>
    Public Sub RecebimentoEstacionamento(numeroPedido As Integer, tipoPagamento As String)
        Dim valet As cls_valet = Nothing

        Try

            ' valet starts as Nothing, so a fresh cls_valet is built on every call and no state
            ' carries over between payments.
            If IsNothing(valet) Then
                valet = New cls_valet
            End If

            valet.valet.Caixa = licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa
            valet.valet.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            valet.valet.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            valet.valet.NumeroPedido = numeroPedido
            valet.valet.FormaPagamento = tipoPagamento

            ' If the order has no ticket rows, nothing is registered and no message is shown.
            Dim dt As DataTable = valet.CarregarTicket(numeroPedido, 0, Nothing, 0, "")

            If dt.Rows.Count > 0 Then
                ' When registration fails, the valet's Json text is shown to the operator as the
                ' error message.
                If Not valet.RegistraPagamento(dt) Then
                    MessageBox.Show(valet.valet.Json, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Posts loyalty credit for the current order. It builds a purchase record (GwClienteModel) and
    ''' a store/customer/operator snapshot (gw_fidelidade) from the shared licenca, cadastro and
    ''' vendasFuncoes objects, then passes both to AdicionarCredito.
    ''' </summary>
    Public Sub AdicionarCreditoFidelidade()
        Try
            Dim cliFidelidade As New Classes.Cls_fidelidade
            Dim clienteFid As New Models.GwClienteModel
            Dim gw_f As New GwOffice.Models.gw_fidelidade

            clienteFid.idLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            clienteFid.CpfCnpj = cadastro.Cliente.CpfCnpj
            clienteFid.DataCompra = utilitarios.FormataDataHoraBrasilSemSegundos(Date.Now)
            clienteFid.NumeroNotaFiscal = vendasFuncoes.LancamentoDados.NumeroPedido

            ' The configured calculation base picks the purchase value. For example, with SubTotal
            ' 100 and TotalComServico 110, "PRODUTOS" gives 100 and "TOTAL" gives 110. Any other
            ' value leaves ValorCompra at its default. If the config was never loaded, reading it
            ' throws and the Catch below logs it.
            Select Case _fidelidadeConfig.fidelidade_baseCalculo
                Case "PRODUTOS"
                    clienteFid.ValorCompra = vendasFuncoes.LancamentoDados.SubTotal
                Case "TOTAL"
                    clienteFid.ValorCompra = vendasFuncoes.LancamentoDados.TotalComServico
            End Select

            clienteFid.Observacoes = "Crédito referente do pedido " & vendasFuncoes.LancamentoDados.NumeroPedido &
                " do estabelecimento " & licenca.Cliente.Item(0).DadosFiscais.Fantasia & "."

            clienteFid.idLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            gw_f.idloja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            gw_f.nome_fantasia = licenca.Cliente.Item(0).DadosFiscais.Fantasia
            gw_f.razao_social = licenca.Cliente.Item(0).DadosFiscais.RazaoSocial
            gw_f.codigo_cliente = cadastro.Cliente.CodigoCliente
            gw_f.nome_cliente = cadastro.Cliente.Nome
            gw_f.sobrenome_cliente = cadastro.Cliente.Sobrenome
            gw_f.nome_completo_cliente = cadastro.Cliente.NomeCompleto
            gw_f.cpf_cnpj_cliente = cadastro.Cliente.CpfCnpj
            gw_f.ddd_cliente = cadastro.Cliente.DddPesquisa
            gw_f.telefone_cliente = cadastro.Cliente.TelefonePesquisa
            ' valor_compra copies the value chosen by the Select Case above, so that block must
            ' run before this assignment.
            gw_f.valor_compra = clienteFid.ValorCompra
            gw_f.pontos_cashback_credito = clienteFid.Pontos
            gw_f.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido
            gw_f.data_base = vendasFuncoes.Abertura.DataBaseMovimento
            gw_f.codigo_atendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            gw_f.nome_atendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            gw_f.envio_pendente = 1

            ' On failure the server message is shown and also logged as a new exception. There is
            ' no retry, and the method returns normally in both cases.
            If Not cliFidelidade.AdicionarCredito(clienteFid, gw_f) Then
                MessageBox.Show("Ocorreu um erro na geração do crédito! Error:" & cliFidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim ex As New Exception(cliFidelidade.gwResponseJson.mensagem)
                funcoesLocais.GravaErroGeral(ex, True)
            End If

            clienteFid = Nothing
            gw_f = Nothing

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the loyalty config and caches it in _fidelidadeConfig for AdicionarCreditoFidelidade.
    ''' If loading throws, the cached value keeps whatever it held before.
    ''' </summary>
    Public Sub ObterConfigFidelidade()
        Try
            fidelidade.CarregarConfig()
            _fidelidadeConfig = fidelidade.config
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after a sale is fully received. The turnstile is triggered inside its own Try, so a
    ''' failure there only shows a message and the reset below still runs.
    ''' </summary>
    Public Sub BaixaConcluida()
        Try

            Try
                vendasFuncoes.CatracaAcionar()
            Catch exx As Exception
                MessageBox.Show(exx.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Leaves pendura-credit mode, so the next GravaFormaPagamento call applies the normal
            ' total and overpayment checks.
            baixaCreditoPendura = False
            codigoClienteCreditoPendura = 0

            ' Clears the shared sale variables and then the entry fields. Passing False also
            ' clears order number, party size and CPF. The progress bar is closed and the form is
            ' re-enabled before the module branch.
            funcoesLocais.LimpaVariaveisVenda(True)

            LimpaCampoLancamentoPagamento(False)

            funcoesLocais.BarraFechar()

            Me.Enabled = True

            ' Modulo is read after LimpaVariaveisVenda(True), so the branch follows whatever value
            ' it holds at this point. Vendas and Bar start a new sale and close only when
            ' FocarTelaVenda is set. Delivery starts a new sale and closes once if
            ' fecharAutomatico is set, clearing that flag. Voucher and unlisted modules close.
            ' Caixa stays open with no further action.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Vendas, ModuloSistema.Bar
                    NovaVenda(False)
                    If configuracao.Geral.FocarTelaVenda Then
                        Fechar(False)
                    End If
                Case ModuloSistema.Delivery
                    NovaVenda(False)

                    If fecharAutomatico Then
                        fecharAutomatico = False
                        Fechar(False)
                    End If

                Case ModuloSistema.Voucher
                    Fechar(False)
                Case ModuloSistema.Caixa
                Case Else
                    Fechar(False)


            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the payment-entry fields. Pass True after entering one payment to keep the
    ''' order-identifying fields (order, people, CPF). Pass False once the sale ends to clear those
    ''' as well. The client code, the balance and limit labels, the value and the voucher field are
    ''' cleared in both cases.
    ''' </summary>
    Public Sub LimpaCampoLancamentoPagamento(eLancamentoDePagamento As Boolean)
        Try

            If Not eLancamentoDePagamento Then
                txtNumeroPedido.Text = ""
                txtNumeroPessoas.Text = ""
                txtCpf.Text = ""
            End If

            txtIdentificacao.Text = ""
            vendasFuncoes.Recebimento.CodigoCliente = 0
            lblSaldoCliente.Text = "0,00"
            lblLimiteCliente.Text = "0,00"
            txtValor.Text = ""
            txtVoucherFidelidade.Text = ""

            ' A negative lblTroco is treated by GravaFormaPagamento as the amount still due; here
            ' it moves focus to the method grid, while zero or positive focuses txtValor.
            ' Non-numeric label text makes CDbl throw, and the Catch logs it.
            If CDbl(lblTroco.Text) >= 0 Then
                txtValor.Focus()
            Else
                tvFormasPagamento.Focus()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' eAsterisco lets an empty value be filled from the remaining balance even when
    ''' NaoPreencherValorEnterBaixa is on.
    ''' </summary>
    Public Sub GravaFormaPagamento(Optional eAsterisco As Boolean = False)
        Try

            Dim tefParcelas As frm_tef_parcelas = Nothing

            ' If the total label is not numeric, the method exits without a message.
            If Not IsNumeric(lblTotal.Text) Then
                Exit Sub

            End If

            ' A zero or negative total is accepted only in pendura-credit mode. Otherwise Vendas
            ' and Bar show a warning and start a new sale, and every other module exits silently.
            If CDbl(lblTotal.Text) <= 0 Then

                If Not baixaCreditoPendura Then
                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Vendas Or vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Bar Then
                        MessageBox.Show("Nenhum valor carregado para pagamento!" & vbCrLf &
                                        "SEMPRE QUE INFORMAR A MESA\CARTÃO APERTE O ENTER!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        NovaVenda(False)
                    End If

                    Exit Sub
                End If

            End If

            Dim rowSel As DataRow = tvFormasPagamento.GetFocusedDataRow
            Dim valorInformado As Double = 0
            Dim porcentagemPago As Double = 0
            Dim troco As Boolean = False
            Dim dtContaCreditoFidelidade As New DataTable
            Dim saldoCredito As Double = 0
            Dim saldoNecessario As Double = 0
            Dim saldoInformado As Double = 0

            ' With no focused payment method, nothing is recorded.
            If IsNothing(rowSel) Then
                Exit Sub
            End If

            If IsNumeric(txtValor.Text) Then
                valorInformado = CDbl(txtValor.Text)
            End If

            ' An empty or non-positive value is taken from the balance still due. Example:
            ' lblTroco "-35,50" has its minus removed, giving 35.50 with troco True, so
            ' BaixaRecebimento runs right after recording. A balance of zero or more, or the
            ' config without eAsterisco, leaves the value at 0.
            If valorInformado <= 0 Then
                'verifica se possui troco

                If Not IsNumeric(lblTroco.Text) Then
                    MsgBox("Não foi possível obter o valor do troco!", MsgBoxStyle.Critical, "Cydarel")
                    txtValor.Focus()
                    Exit Sub
                Else
                    If CDbl(lblTroco.Text) < 0 Then
                        If Not configuracao.Geral.NaoPreencherValorEnterBaixa Or eAsterisco Then
                            ' Replace returns a string, which is converted implicitly to Double
                            ' using the current culture.
                            valorInformado = Replace(lblTroco.Text, "-", "")
                            troco = True
                        End If
                    End If
                End If

            End If


            ' If the value is still zero, no payment row is written and the receipt goes straight
            ' to BaixaRecebimento.
            If valorInformado <= 0 Then
                BaixaRecebimento(False, False, True, False)
                Exit Sub
            End If

            ' The installment prompt appears only for CREDITO methods, with TEF and installments
            ' enabled and more than one installment allowed, and it defaults to No. Any exception
            ' in this block is swallowed, so the payment is still recorded without installment
            ' data.
            If configuracao.Caixa.TefHabilitado And configuracao.Caixa.TefAtivarParcelamento Then
                Try
                    If rowSel.Item("tipo").ToString = "CREDITO" Then
                        If configuracao.Caixa.TefQtdMaxParcelas > 1 Then
                            If MessageBox.Show("Deseja parcela este recebimento?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                               MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                If IsNothing(tefParcelas) Then
                                    tefParcelas = New frm_tef_parcelas
                                End If
                                vendasFuncoes.Recebimento.TefQtdParcelas = 1
                                tefParcelas.qtdParcelas = configuracao.Caixa.TefQtdMaxParcelas
                                tefParcelas.tipoParcelamento = configuracao.Caixa.TefTipoParcelamento
                                tefParcelas.ShowDialog()

                                ' The dialog's choice replaces the count of 1 set before it
                                ' opened.
                                vendasFuncoes.Recebimento.TefQtdParcelas = tefParcelas.parcelarSelecionada
                                vendasFuncoes.Recebimento.TefTipoParcelamento = tefParcelas.tipoParcelamentoSelecionado
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If

            ' The payment carries the selected client code. Outside pendura-credit mode, Delivery
            ' swaps in the order's own client, and other modules reset
            ' cadastro.Cliente.CodigoCliente while the copy already taken here stays on the
            ' payment.
            vendasFuncoes.Recebimento.CodigoCliente = cadastro.Cliente.CodigoCliente

            If Not baixaCreditoPendura Then

                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.Delivery
                        vendasFuncoes.Recebimento.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
                    Case Else
                        cadastro.Cliente.CodigoCliente = 0
                End Select

            End If


            ' PENDURA and CORTESIA share their checks: the client must be active, the value must
            ' not exceed the total, a client must be selected, and the operator must hold the
            ' matching profile permission. Both copy the manager from the shift opening onto the
            ' order.
            If rowSel.Item("tipo").ToString = "PENDURA" Or rowSel.Item("tipo").ToString = "CORTESIA" Then

                If cadastro.Cliente.Desabilitado Then
                    MsgBox("Não é possível relizar pendura para este cliente. Ele encontra-se desativado!", MsgBoxStyle.Critical, "Cydarel")
                    Exit Sub
                Else

                    If valorInformado > CDbl(lblTotal.Text) Then
                        MsgBox("Valor informado superior ao total da conta,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        txtValor.Focus()
                        Exit Sub
                    End If

                    If vendasFuncoes.Recebimento.CodigoCliente <= 0 Then
                        MsgBox("Necessário informar os dados do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        txtIdentificacao.Focus()
                        Exit Sub
                    End If

                    If rowSel.Item("tipo").ToString = "CORTESIA" Then

                        If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.CortesiaGerenteAprovaParaRestaurante) Then
                            Exit Sub
                        End If

                        vendasFuncoes.LancamentoDados.CodigoGerente = vendasFuncoes.Abertura.CodigoGerente
                        vendasFuncoes.LancamentoDados.NomeGerente = vendasFuncoes.Abertura.NomeGerente

                    End If

                    If rowSel.Item("tipo").ToString = "PENDURA" Then

                        If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Pendura) Then
                            Exit Sub
                        End If

                        vendasFuncoes.LancamentoDados.CodigoGerente = vendasFuncoes.Abertura.CodigoGerente
                        vendasFuncoes.LancamentoDados.NomeGerente = vendasFuncoes.Abertura.NomeGerente

                    End If

                    If rowSel.Item("tipo").ToString = "PENDURA" Then

                        ' If PenduraJaLancada returns True, the method stops before any limit
                        ' check or recording.
                        If PenduraJaLancada() Then
                            Exit Sub
                        End If

                        'Verifica o saldo ja utilizado pelo cliente

                        saldoInformado = utilitarios.FormataMoedaBrasil(vendasFuncoes.ObterValorPenduraLancadoPagamento() + valorInformado, True, 2)

                        ' Exposure is the pendura already entered on this payment plus the new
                        ' value, then adjusted by the client balance. Example: 20 already entered
                        ' plus 30 new gives 50. A balance of -100 adds its absolute value, giving
                        ' 150, while a balance of 40 is subtracted, giving 10.
                        If cadastro.Cliente.Saldo < 0 Then

                            saldoInformado = saldoInformado + CDec(Replace(cadastro.Cliente.Saldo, "-", ""))

                        Else

                            saldoInformado = saldoInformado - cadastro.Cliente.Saldo

                        End If

                        ' Limits are checked in order. A group limit applies only when the client
                        ' has a group and that limit is positive; otherwise the personal limit
                        ' applies when positive, and then the global configured limit. A zero
                        ' limit at one level falls through to the next, and zero at every level
                        ' means no check.
                        If cadastro.Cliente.GrupoPendura <> "" And cadastro.Cliente.LimiteGrupoPendura > 0 Then

                            If saldoInformado > cadastro.Cliente.LimiteGrupoPendura Then

                                MessageBox.Show("O valor lançado é superior ao limite disponível da empresa:" & vbCrLf &
                                                "Valor R$ " & utilitarios.FormataMoedaBrasil(valorInformado, True, 2) & vbCrLf &
                                                "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf &
                                "Limite Empresa R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimiteGrupoPendura, True, 2),
                                "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                Exit Sub

                            End If

                        Else

                            If cadastro.Cliente.LimitePendura > 0 Then

                                If saldoInformado > cadastro.Cliente.LimitePendura Then

                                    MessageBox.Show("O valor lançado é superior ao limite disponível:" & vbCrLf &
                                                    "Valor R$ " & utilitarios.FormataMoedaBrasil(valorInformado, True, 2) & vbCrLf &
                                                    "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf &
                                    "Limite Pessoal R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimitePendura, True, 2),
                                    "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                    Exit Sub

                                End If

                            Else

                                If configuracao.Geral.LimitePendura > 0 Then

                                    If saldoInformado > configuracao.Geral.LimitePendura Then

                                        MessageBox.Show("O valor lançado é superior ao limite disponível:" & vbCrLf &
                                                        "Valor R$ " & utilitarios.FormataMoedaBrasil(valorInformado, True, 2) & vbCrLf &
                                                        "Saldo Atual R$ " & utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2) & vbCrLf &
                                        "Limite Configurado R$ " & utilitarios.FormataMoedaBrasil(configuracao.Geral.LimitePendura, True, 2),
                                        "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                        Exit Sub

                                    End If

                                End If
                            End If
                        End If

                    End If

                End If

            End If

            ' Outside pendura-credit mode, the sold-items listing is reloaded through
            ' vendasFuncoes before the totals below are compared.
            If Not baixaCreditoPendura Then
                vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.DESCRICAO_PRODUTO_ASC, False, False, False, False, False, False,
                                                            opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Todos, "", False,
                                                            OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
            End If

            ' A new payment is refused once rows already exist and their sum reaches
            ' TotalComServico.
            If tvLancadas.RowCount > 0 And vendasFuncoes.Recebimento.TotalRecebimento >= vendasFuncoes.LancamentoDados.TotalComServico And Not baixaCreditoPendura Then
                MsgBox("Valor lançado já compõe o total da conta!", MsgBoxStyle.Critical, "Cydarel")

                txtValor.Focus()
                Exit Sub

            End If

            'Verifica se não é superior ao total

            If Not baixaCreditoPendura Then
                ' The value is converted to a percentage of the total. Example: 1200 against a
                ' total of 100 gives 1200, which is above 1000 and needs confirmation with No as
                ' the default. A total of zero keeps the percentage at 0, so no prompt appears.
                If valorInformado > 0 And vendasFuncoes.LancamentoDados.TotalComServico > 0 Then
                    porcentagemPago = utilitarios.FormataMoedaBrasil((valorInformado / vendasFuncoes.LancamentoDados.TotalComServico) * 100, True, 2)
                End If

                If porcentagemPago > 1000 Then
                    If MsgBox("O valor informado é " & porcentagemPago & "% superior ao total, você confirmar mesmo assim?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                        txtValor.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' The value and method id go onto the shared receipt, and the method's details are
            ' loaded by id. If that load fails, the method exits before anything is written to the
            ' register.
            vendasFuncoes.Recebimento.Valor = valorInformado
            vendasFuncoes.Recebimento.IdCadastro = rowSel.Item("id").ToString
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.IdFormaRecebimento = rowSel.Item("id").ToString

            If Not cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.ID) Then
                MsgBox("Não foi possível selecionar os dados da forma de pagamento!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If

            ' Writes the payment, reloads the entered list, then clears the entry fields with True
            ' so the order fields stay filled for the next payment.
            vendasFuncoes.GravaRecebimentoCaixa(False)

            CarregaRecebimentosLancados()

            LimpaCampoLancamentoPagamento(True)

            ' When the value came from the balance due, the receipt is finished immediately.
            If troco Then
                BaixaRecebimento(False, False, True, False)
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused entered payment. The TEF reversal and then the voucher cancellation must
    ''' both succeed before the row is deleted, and either failing returns early with the row kept.
    ''' </summary>
    Public Sub ExcluiFormaLancada(linhaSelecionada As Integer)
        Try

            If tvLancadas.RowCount > 0 Then

                Dim rowSel As DataRow = tvLancadas.GetFocusedDataRow()

                If IsNothing(rowSel) Then
                    Exit Sub
                End If

                ' PagTef receives the row's tipo, id and tef columns, and the row is kept unless
                ' it returns True.
                If configuracao.Caixa.TefHabilitado Then
                    If Not PagTef(rowSel.Item("tipo"), rowSel.Item("id"), rowSel.Item("tef")) Then
                        Exit Sub
                    End If
                End If

                ' The loyalty voucher is cancelled before the payment row is deleted. If the
                ' cancellation fails, the row stays entered.
                If rowSel.Item("tipo") = "VOUCHER" Then
                    If Not ExcluirPagamentoVoucher(rowSel.Item("id")) Then Exit Sub
                End If


                ' After the deletion the list is reloaded, so the grid and totals reflect the
                ' removal.
                vendasFuncoes.ExcluiFormaPagamentoLancada(rowSel.Item("id").ToString)
                CarregaRecebimentosLancados()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Cancels the loyalty credit tied to a voucher payment. It looks up the payments by id and
    ''' copies their voucher number. Several results leave the last one's number, and none leaves it
    ''' unset. It then sends a deletion record (excluido 1, timestamp, reason) through
    ''' DeletarCreditos.
    ''' </summary>
    Public Function ExcluirPagamentoVoucher(ByVal idPag As String) As Boolean
        Try
            Dim fidelidade As New Classes.Cls_fidelidade
            Dim clienteFid As New Models.GwClienteModel
            Dim gw_f As New GwOffice.Models.gw_fidelidade
            Dim pagamentos As List(Of GwOffice.Models.gw_caixa_detalha) = fidelidade.GetIdPagamento(idPag)

            For Each pagamento In pagamentos
                gw_f.numero_voucher = pagamento.numero_voucher
            Next

            gw_f.idloja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            gw_f.nome_fantasia = licenca.Cliente.Item(0).DadosFiscais.Fantasia
            gw_f.razao_social = licenca.Cliente.Item(0).DadosFiscais.RazaoSocial
            gw_f.codigo_cliente = cadastro.Cliente.CodigoCliente
            gw_f.nome_cliente = cadastro.Cliente.Nome
            gw_f.sobrenome_cliente = cadastro.Cliente.Sobrenome
            gw_f.nome_completo_cliente = cadastro.Cliente.NomeCompleto
            gw_f.cpf_cnpj_cliente = cadastro.Cliente.CpfCnpj
            gw_f.ddd_cliente = cadastro.Cliente.DddPesquisa
            gw_f.telefone_cliente = cadastro.Cliente.TelefonePesquisa
            gw_f.valor_compra = vendasFuncoes.LancamentoDados.TotalComServico
            ' The troco label text is assigned as shown on screen, including a minus sign when a
            ' balance is still due.
            gw_f.saldo_venda = lblTroco.Text
            gw_f.pontos_cashback_credito = clienteFid.Pontos
            gw_f.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido
            gw_f.data_base = vendasFuncoes.Abertura.DataBaseMovimento
            gw_f.codigo_atendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            gw_f.nome_atendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            gw_f.envio_pendente = 1
            gw_f.codigo_gerente = vendasFuncoes.LancamentoDados.CodigoGerente
            gw_f.nome_gerente = vendasFuncoes.LancamentoDados.NomeGerente
            gw_f.excluido = 1
            gw_f.data_hora_exclusao = DateTime.Now
            gw_f.motivo_exclusao = "Cancelado pelo operador, tela de recebimento"
            gw_f.numero_pedido = vendasFuncoes.LancamentoDados.NumeroPedido

            ' The server message is shown on success and on failure. The Boolean result, or False
            ' after an exception, tells ExcluiFormaLancada whether to delete the row.
            If fidelidade.DeletarCreditos(clienteFid, gw_f) Then
                MessageBox.Show(fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            Else
                MessageBox.Show(fidelidade.gwResponseJson.mensagem, "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

End Class
