' Settles an open sale from the receiving form. It checks that the cashier is open and that the
' launched payments cover what the counter, table, card or delivery module requires, resolves the
' customer by CPF, phone or voucher payment, and asks the operator to confirm. After the TEF and
' fintech steps it leaves by one of three paths: a credit pendura, a zero-consumption settlement
' for portaria or parking, or the normal path, which adjusts service, emits the fiscal receipt,
' calls ConcluiBaixa and then writes stock, history, repique, prints and integrations. The steps
' share state through vendasFuncoes.LancamentoDados, vendasFuncoes.Recebimento,
' cadastro.Cliente.CodigoCliente and the local dr, which holds the grouped order numbers of a
' table or card. MesaAjustaServicoBaixa must run before emission so that MesaVoltaServicoOriginal
' can undo it when emission or conclusion fails.
Imports System.Data.SqlClient
Imports GwTef.Tef
Imports MireVel.cls_configuracao
Imports TorvaBex
Imports GwEnum
Imports GwFiscal
Imports GwFintech
Imports GwFintech.FintechOperacoes
Imports MireVel
Imports MireVel.Cliente
Imports TorvaBex.Vendas
Imports GwFidelidadeDll.Coupons
Imports GwFidelidadeDll.Cupom
Imports GwFidelidadeDll.Conta
Imports GwFidelidadeDll
Imports GwOffice
Imports GwOffice.EnumGw

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' emContingencia together with the SatContingencia license module skips both fiscal emission
    ''' and the fiscal print request. divisaoCupomEfetuada marks a receipt that was already split,
    ''' so it skips the confirmation prompt, emission and the print request. imprimirCupom set to
    ''' False only suppresses the print request. receberFidelidade asks for loyalty validation, and
    ''' for delivery it is forced to True when automatic credit is configured.
    ''' </summary>
    Public Sub BaixaRecebimento(Optional emContingencia As Boolean = False,
                              Optional divisaoCupomEfetuada As Boolean = False,
                              Optional imprimirCupom As Boolean = True, Optional ByVal receberFidelidade As Boolean = False)
        ' Anything thrown outside the inner handlers reaches the outer Catch at the end. That
        ' Catch closes the status bar, re-enables the form and hands the exception to
        ' GravaErroGeral.
        Try

            ' Never assigned, so it keeps the Integer default of 0. The CPF search uses it as the
            ' customer code when no record matches.
            Dim idCliente As Integer

            Dim dtCliente As New DataTable
            Dim dtRecebimentos As New DataTable
            ' Replaced by a fresh instance just before it is filled for the fiscal print request,
            ' so this first instance is never filled.
            Dim dtConfigImp As New cls_dados_consulta_impressora

            ' dq collects the comma-separated card codes of the zero-consumption path for the free
            ' pass. dr stays empty until the conclusion step, where a table or card sets it to its
            ' grouped order numbers, for example "501,502". The stock, pendura and parking steps
            ' split or pass dr.
            Dim dq As String = ""
            Dim dr As String = ""


            ' The form is disabled while a settlement runs, so a call that arrives in that state
            ' returns without doing anything.
            If Me.Enabled = False Then
                Exit Sub
            End If

            '====
            dtRecebimentos = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, OrdenacaoProdutosVendidos.Nenhum, False, False, False, False,,,,,)

            ' Checked after the payments are loaded. A closed cashier stops the settlement before
            ' any validation or write.
            If vendasFuncoes.Abertura.VerificaCaixaAberto = False Then
                MessageBox.Show("Caixa não esta aberto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The dots and hyphen are removed from the text box itself, so validation and every
            ' later use (GravaCpfCnpj, the CPF search, LancamentoDados.CpfCnpj) see the stripped
            ' text. For example, "111.222.333-44" becomes "11122233344". An empty field skips
            ' validation.
            If String.IsNullOrEmpty(txtCpf.Text) = False Then

                txtCpf.Text = Replace(txtCpf.Text, ".", "")
                txtCpf.Text = Replace(txtCpf.Text, "-", "")

                If utilitarios.ValidacaoCPFCNPJ(txtCpf.Text) = False Then
                    MessageBox.Show("Cpf/Cnpj inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCpf.Focus()
                    Exit Sub
                End If
            End If


            ' Checks per module the amount paid and the data that module requires. Every failure
            ' here shows a message, focuses the field concerned and leaves before the customer,
            ' payments or sale are touched.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.BALCAO

                    ' A counter sale must be fully paid including service. Tables, cards and
                    ' delivery only require the total without service here.
                    If vendasFuncoes.Recebimento.TotalRecebimento < vendasFuncoes.LancamentoDados.TotalComServico Then
                        MsgBox("Valores pendentes para a baixa!", MsgBoxStyle.Critical, "Cydarel")
                        txtValor.Focus()
                        Exit Sub
                    End If

                    ' With BalcaoIdentificarClienteVenda set, a counter sale needs a typed name. A
                    ' credit pendura is exempt, since that path relies on
                    ' codigoClienteCreditoPendura further on.
                    If configuracao.Geral.BalcaoIdentificarClienteVenda = True And baixaCreditoPendura = False Then
                        If Trim(txtNome.Text) = "" Then
                            MessageBox.Show("Necessário informar o nome do cliente,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtNome.Focus()
                            Exit Sub
                        End If
                    End If

                Case ModuloSistema.MESA, ModuloSistema.CARTAO

                    ' Tables and cards must cover Total. Paying less than TotalComServico is still
                    ' allowed when MesaVerificaMesaSemServico returns True or the user holds the
                    ' baixapendente profile. Example: with Total 100 and TotalComServico 110,
                    ' receiving 100 passes the first check and then needs one of those two
                    ' conditions, while receiving 95 stops at once.
                    If vendasFuncoes.Recebimento.TotalRecebimento < vendasFuncoes.LancamentoDados.Total Then

                        MsgBox("Valores pendentes para a baixa!", MsgBoxStyle.Critical, "Cydarel")
                        txtValor.Focus()
                        Exit Sub
                    End If

                    If vendasFuncoes.Recebimento.TotalRecebimento < vendasFuncoes.LancamentoDados.TotalComServico Then

                        If vendasFuncoes.MesaVerificaMesaSemServico() = False Then


                            If funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.baixapendente) = False Then
                                Exit Sub
                            End If
                        End If
                    End If

                Case ModuloSistema.Delivery

                    ' Delivery only needs Total covered. The service amount is checked against the
                    ' deliverer's contract below.
                    If vendasFuncoes.Recebimento.TotalRecebimento < vendasFuncoes.LancamentoDados.Total Then
                        MsgBox("Valores pendentes para a baixa!", MsgBoxStyle.Critical, "Cydarel")
                        txtValor.Focus()
                        Exit Sub
                    End If

                    ' In delivery, txtNumeroPedido carries the deliverer's operator code, which
                    ' must be a positive number. Text, "0" and "-3" all get the same message.
                    If IsNumeric(txtNumeroPedido.Text) = False Then
                        MessageBox.Show("Necessário informar o entregador!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtNumeroPedido.Focus()
                        Exit Sub
                    Else
                        If CInt(txtNumeroPedido.Text) <= 0 Then
                            MessageBox.Show("Necessário informar o entregador!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtNumeroPedido.Focus()
                            Exit Sub
                        End If

                        ' Created here when missing, because this branch needs cadastro for the
                        ' operator lookup.
                        If IsNothing(cadastro) Then
                            cadastro = New GwCadastro.Operacoes
                        End If

                        ' The operator is looked up by store and code. CarregaDadosOperador
                        ' returning False means there is no such deliverer.
                        cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastro.Operadores.CodigoOperador = txtNumeroPedido.Text

                        If cadastro.Operadores.CarregaDadosOperador = False Then
                            MessageBox.Show("Entregador inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtNumeroPedido.Focus()
                            Exit Sub
                        Else

                            ' A positive value in lblServico is accepted only for a deliverer
                            ' whose TipoContrato is exactly "TERCEIRIZADO". With a zero value, any
                            ' registered deliverer passes. CDec throws on non-numeric label text,
                            ' and that ends in the outer Catch.
                            If cadastro.Operadores.TipoContrato <> "TERCEIRIZADO" And CDec(lblServico.Text) > 0 Then
                                MessageBox.Show("Entregador não está como terceiro no cadastro,operação cancelada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                txtNumeroPedido.Focus()
                                Exit Sub
                            End If

                        End If


                        ' Copied only after every deliverer check has passed.
                        vendasFuncoes.LancamentoDados.CodigoEntregador = txtNumeroPedido.Text


                        ' Records the CPF against the sale's current customer code.
                        cadastro.Cliente.GravaCpfCnpj(licenca.Cliente(0).DadosFiscais.IdLoja, vendasFuncoes.LancamentoDados.CodigoCliente, txtCpf.Text)
                        ' Reloads cadastro.Operadores with the cashier opening operator, so it
                        ' holds that operator again instead of the deliverer.
                        cadastro.Operadores.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                        cadastro.Operadores.CarregaDadosOperador()


                    End If
            End Select


            ' A credit pendura must carry a positive amount. The same check runs again right
            ' before the pendura is written.
            If vendasFuncoes.Recebimento.TotalRecebimento <= 0 And baixaCreditoPendura = True Then
                MsgBox("Necessário informar o valor Do crédito,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtValor.Focus()
                Exit Sub
            End If


            ' Loads _fidelidadeConfig. It is read here for the delivery auto-credit flag and
            ' loaded again near the end, before loyalty credit is generated.
            ObterConfigFidelidade()

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery
                    ' For delivery, the configuration overrides the parameter: automatic credit
                    ' turns loyalty on even when the caller passed False. It never turns loyalty
                    ' off.
                    If _fidelidadeConfig.fidelidade_gerar_credito_auto Then
                        receberFidelidade = True
                    End If
            End Select

            If receberFidelidade Then
                ' With no customer code yet, the CPF is recorded against code 0 before the loyalty
                ' data are validated. A False from ValidarDadosFidelidade stops the settlement
                ' before confirmation.
                If vendasFuncoes.LancamentoDados.CodigoCliente = 0 Then
                    cadastro.Cliente.GravaCpfCnpj(licenca.Cliente(0).DadosFiscais.IdLoja, vendasFuncoes.LancamentoDados.CodigoCliente, txtCpf.Text)
                End If

                If ValidarDadosFidelidade() = False Then Exit Sub
            End If


            If txtCpf.Text <> "" Then


                ' A search failure shows its message and stops the settlement with the CPF field
                ' focused.
                Try

                    ' A customer already on the sale is kept. The counter always keeps its
                    ' code, even zero, and never looks up by CPF.
                    If vendasFuncoes.LancamentoDados.CodigoCliente <= 0 And vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.BALCAO Then

                        'cliente=0
                        dtCliente = cadastro.Cliente.PesquisaCliente(6, txtCpf.Text)

                        ' PesquisaCliente is called with search type 6 and the CPF. When several
                        ' records match, the id of the first row is used.
                        If dtCliente.Rows.Count > 0 Then
                            cadastro.Cliente.CodigoCliente = dtCliente.Rows(0)("id")
                        Else
                            ' idCliente is 0 here, so an unknown CPF leaves the customer code at
                            ' 0. That lets the phone lookup below run next.
                            cadastro.Cliente.CodigoCliente = idCliente
                        End If
                    Else
                        cadastro.Cliente.CodigoCliente = vendasFuncoes.LancamentoDados.CodigoCliente
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    txtCpf.Focus()
                    Exit Sub
                End Try


            End If

            ' Trimmed once, so the name split and the empty-name checks below all see the same
            ' text.
            txtNome.Text = Trim(txtNome.Text)

            ' The phone lookup runs only when both DDD and mobile are filled and no customer code
            ' was found yet. When either field is empty, the typed name is stored on the sale
            ' instead.
            If txtDdd.Text <> "" And txtCelular.Text <> "" Then

                If cadastro.Cliente.CodigoCliente <= 0 Then
                    Try

                        ' Only lengths are checked: the DDD must have 2 characters and the mobile
                        ' 9. So "11" with "912345678" passes, and an 8-character mobile is
                        ' refused.
                        If Len(txtDdd.Text) <> 2 Then
                            MsgBox("Ddd inválido!", MsgBoxStyle.Critical, "Cydarel")
                            txtDdd.Focus()

                            Exit Sub
                        End If
                        If Len(txtCelular.Text) <> 9 Then
                            MsgBox("Celular inválido!", MsgBoxStyle.Critical, "Cydarel")
                            txtCelular.Focus()

                            Exit Sub
                        End If

                        cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                        cadastro.Cliente.DddPesquisa = txtDdd.Text
                        cadastro.Cliente.TelefonePesquisa = txtCelular.Text
                        ' The lookup is expected to set cadastro.Cliente.CodigoCliente, because
                        ' the next check reads it to decide whether a new customer must be
                        ' registered.
                        cadastro.Cliente.PesquisaClientePeloContatoTelefones(True)

                        If cadastro.Cliente.CodigoCliente <= 0 Then

                            ' The name is split on single spaces. The first word becomes Nome and
                            ' the remaining words are appended to Sobrenome with spaces between
                            ' them. Example, starting from an empty Sobrenome: "ANA MARIA SOUZA"
                            ' gives Nome "ANA" and Sobrenome "MARIA SOUZA", and the single word
                            ' "ANA" gives an empty Sobrenome.
                            Dim ar() As String = Split(txtNome.Text, " ")
                            If ar.Length > 1 Then
                                For i = 0 To ar.Length - 1
                                    If i = 0 Then
                                        cadastro.Cliente.Nome = ar(0)
                                    Else

                                        If cadastro.Cliente.Sobrenome = "" Then
                                            cadastro.Cliente.Sobrenome = ar(i)
                                        Else
                                            cadastro.Cliente.Sobrenome &= " " & ar(i)
                                        End If
                                    End If
                                Next
                            Else
                                cadastro.Cliente.Nome = ar(0)
                                cadastro.Cliente.Sobrenome = ""
                            End If


                            cadastro.Cliente.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                            cadastro.Cliente.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura

                            ' The new record is registered as a natural person with the CPF typed
                            ' on the form and the cashier opening operator as its operator.
                            cadastro.Cliente.TipoCliente = "FISICA"
                            cadastro.Cliente.CpfCnpj = txtCpf.Text
                            cadastro.Cliente.GravaCliente()

                        End If

                    Catch ex As Exception
                        ' A failure while looking up or saving the customer is shown, but the
                        ' settlement continues.
                        MsgBox("Ocorreu um erro na gravação dos dados do cliente!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try

                End If

            Else
                If Trim(txtNome.Text) <> "" Then
                    ' The name is trimmed, passed through RemoveAcentuacao and upper-cased before
                    ' it becomes NomeCompletoCliente. The portaria confirmation list later shows
                    ' that name next to each card.
                    vendasFuncoes.LancamentoDados.NomeCompletoCliente = UCase(Trim(utilitarios.RemoveAcentuacao(txtNome.Text)))
                End If

            End If

            '07/04/2020 tratamento de mais de um pagamento da conta para vales
            If dtRecebimentos.Rows.Count > 0 Then
                ' A credit-return or voucher payment replaces the customer with the codigo_cliente
                ' of its row, and that customer must load through CarregaVariavelCliente. When
                ' several such rows exist, the last one processed wins. A PREPAGO row calls
                ' ValidacaoPrePagoPendura for the current customer with value 0 and ends the loop,
                ' so rows after it are not examined.
                For iForRecebimentos = 0 To dtRecebimentos.Rows.Count - 1

                    Select Case cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(dtRecebimentos.Rows(iForRecebimentos)("tipo"))
                        Case GwCadastro.TipoPagamentos.Credito_Devolucao, GwCadastro.TipoPagamentos.Vale
                            cadastro.Cliente.CodigoCliente = dtRecebimentos.Rows(iForRecebimentos)("codigo_cliente")
                            If cadastro.Cliente.CarregaVariavelCliente() = False Then
                                MessageBox.Show("Cliente não encontrado no cadastro!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                Exit Sub
                            End If


                        Case GwCadastro.TipoPagamentos.PREPAGO
                            vendasFuncoes.ValidacaoPrePagoPendura(cadastro.Cliente.CodigoCliente, 0, GwCadastro.TipoPagamentos.PREPAGO)
                            Exit For
                    End Select
                Next
            End If


            '07/04/2020

            vendasFuncoes.LancamentoDados.CpfCnpj = txtCpf.Text
            ' Whatever code cadastro.Cliente holds at this point, whether from the CPF search, the
            ' phone lookup or a voucher row, becomes the sale's customer.
            vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente


            ' The sale's customer data are edited only when there is a customer code or a CPF.
            If vendasFuncoes.LancamentoDados.CodigoCliente > 0 Or txtCpf.Text <> "" Then
                vendasFuncoes.EditaDadosClienteVenda()
            End If

            ' The number of people is always at least 1. When the field is not numeric, a
            ' a table counts the rows in the table/card list, and other modules use 1.
            If IsNumeric(txtNumeroPessoas.Text) = False Then
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Then
                    vendasFuncoes.LancamentoDados.NumeroPessoas = tlvMesasCartoes.RowCount
                    If vendasFuncoes.LancamentoDados.NumeroPessoas <= 0 Then
                        vendasFuncoes.LancamentoDados.NumeroPessoas = 1
                    End If
                Else
                    vendasFuncoes.LancamentoDados.NumeroPessoas = 1
                End If
            Else
                ' Example: a table with an empty field and three rows listed gets 3, a typed "0"
                ' or "-2" gives 1, and "4" gives 4.
                If CDbl(txtNumeroPessoas.Text) <= 0 Then
                    vendasFuncoes.LancamentoDados.NumeroPessoas = 1
                Else
                    vendasFuncoes.LancamentoDados.NumeroPessoas = txtNumeroPessoas.Text
                End If
            End If

            ' A receipt that was already split skips both confirmation prompts.
            If divisaoCupomEfetuada = False Then

                ' A table settlement with portaria registration, zero total, no payments and
                ' at least one card lists each card generated at the portaria for confirmation.
                ' Every card shows the same customer name.
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA And configuracao.Geral.HabilitarCadastroPortaria = True And
                    vendasFuncoes.LancamentoDados.Total = 0 And dtRecebimentos.Rows.Count = 0 And tlvMesasCartoes.RowCount > 0 Then
                    '07/04/2020

                    Dim cartoesSemCadastro As String = ""
                    Dim cartao As String = ""

                    For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1
                        cartao = tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString


                        If vendasFuncoes.PortariaVerificaCartaoGerado(cartao, True) Then

                            ' The first entry starts with the "CARTÃO      NOME DO CLIENTE"
                            ' header, and each later entry is prefixed with a comma and a line
                            ' break. When no card is confirmed, the prompt shows an empty list.
                            cartoesSemCadastro &= IIf(String.IsNullOrEmpty(cartoesSemCadastro), "CARTÃO      NOME DO CLIENTE" & vbCrLf & cartao & "               " & vendasFuncoes.LancamentoDados.NomeCompletoCliente, "," & vbCrLf & cartao & "               " & vendasFuncoes.LancamentoDados.NomeCompletoCliente)

                        End If
                    Next

                    If MessageBox.Show("Você confirma a baixa das comandas:" & vbCrLf & cartoesSemCadastro & "?",
                                   "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub

                    End If
                Else
                    ' Every other settlement asks one yes/no question. Answering No leaves before
                    ' TEF or any write.
                    If MsgBox("Você confirma a baixa desta conta?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If


            ' From here on the form stays disabled while the steps run. The failure branches below
            ' re-enable it before they leave.
            Me.Enabled = False
            funcoesLocais.FocaFormulario(Me)
            funcoesLocais.BarraStatus(Me, 1, 2, "Verificando Tef...")
            funcoesLocais.FocaFormulario(Me)

            Try
                ' TEF runs first among the payment steps. A False result or an exception closes
                ' the status bar, re-enables the form and stops before the fintech, drawer or
                ' fiscal work.
                If TefRealizaOperacao() = False Then

                    funcoesLocais.BarraFechar()
                    Me.Enabled = True
                    funcoesLocais.FocaFormulario(Me)
                    Exit Sub
                End If

            Catch ex As Exception
                funcoesLocais.BarraFechar()
                Me.Enabled = True
                funcoesLocais.FocaFormulario(Me)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try


            Try
                ' Delivery skips the fintech step. Funcoes is built from the order number
                ' converted to Long, so a non-numeric NumeroPedido throws and cancels the
                ' settlement here. RequisicaoPagamentoAsync is not awaited, and the reference is
                ' released right after the call.
                If vendasFuncoes.LancamentoDados.Modulo <> ModuloSistema.Delivery Then

                    funcoesLocais.BarraStatus(Me, 1, 2, "Verificando Fintechs...")
                    funcoesLocais.FocaFormulario(Me)
                    fintechs = New FintechOperacoes.Funcoes(CLng(vendasFuncoes.LancamentoDados.NumeroPedido))
                    fintechs.RequisicaoPagamentoAsync()
                    fintechs = Nothing
                End If

            Catch ex As Exception
                fintechs = Nothing
                funcoesLocais.BarraFechar()
                Me.Enabled = True
                funcoesLocais.FocaFormulario(Me)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try

            funcoesLocais.BarraStatus(Me, 1, 2, "Abrindo Gaveta...")

            Try


                ' Outside managerial mode, the drawer opens only for the NFCE emitter, and ECF
                ' opens nothing here. Managerial mode opens it whatever the emitter. A drawer
                ' error is reported, but the settlement continues and the form stays disabled.
                If licenca.Cliente(0).Modulos.ModoGerencial = False Then
                    Select Case configuracao.Caixa.EmissorAtivo
                        Case ModeloEmissor.ECF

                        Case ModeloEmissor.NFCE
                            If emContingencia = False Then
                            End If
                            funcoesLocais.AbreGavetaDinheiro()

                    End Select

                Else
                    funcoesLocais.AbreGavetaDinheiro()
                End If

            Catch ex As Exception
                funcoesLocais.BarraFechar()
                funcoesLocais.FocaFormulario(Me)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")

            End Try


            '=================================================
            '07/04/2020
            Try
                funcoesLocais.BarraStatus(Me, 1, 2, "Crédito Pendura...")
                funcoesLocais.FocaFormulario(Me)

                ' A credit pendura ends the settlement here. It writes the whole amount received
                ' as a credit for codigoClienteCreditoPendura, prints it and calls BaixaConcluida.
                ' Fiscal emission, stock and every later step are skipped.
                If baixaCreditoPendura = True Then

                    If codigoClienteCreditoPendura <= 0 Then
                        funcoesLocais.BarraFechar()
                        Me.Enabled = True
                        MsgBox("Não foi possível obter o código Do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        ' The form is re-enabled and then closed through Fechar(False) after the
                        ' message, so the operator cannot retry from the same screen.
                        Fechar(False)
                        Exit Sub
                    End If

                    If vendasFuncoes.Recebimento.TotalRecebimento <= 0 Then
                        funcoesLocais.BarraFechar()
                        Me.Enabled = True
                        MsgBox("Valor Do crédito inválido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Fechar(False)
                        Exit Sub
                    End If


                    ' Example: a receipt of 50 becomes a pendura of 50, marked as credit with the
                    ' Venda operation and tied to the current cash opening and sale.
                    vendasFuncoes.Pendura.CodigoCliente = codigoClienteCreditoPendura
                    vendasFuncoes.Pendura.Valor = vendasFuncoes.Recebimento.TotalRecebimento

                    vendasFuncoes.Pendura.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    vendasFuncoes.Pendura.AberturaCaixa = vendasFuncoes.Abertura
                    vendasFuncoes.Pendura.LancamentoVenda = vendasFuncoes.LancamentoDados
                    vendasFuncoes.Pendura.OpcaoPendura = TipoOperacaoPendura.Venda
                    vendasFuncoes.Pendura.CreditoPenduta = True
                    vendasFuncoes.Pendura.GravaOperacaoPorEmpresaAsync()

                    vendasFuncoes.EditaCamposCaixaDetlhaPrimeiraLinha(0)

                    vendasFuncoes.ImprimirPendura(vendasFuncoes.LancamentoDados.NumeroPedido)

                    ' Only the end of the normal path sets baixaRealizadaComSucesso, so this exit
                    ' leaves it unchanged.
                    BaixaConcluida()
                    funcoesLocais.BarraFechar()
                    Exit Sub

                End If
            Catch ex As Exception
                funcoesLocais.BarraFechar()
                Me.Enabled = True
                funcoesLocais.FocaFormulario(Me)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub

            End Try
            '=================================================


            Try

                ' This is the zero-consumption path: a table with portaria registration, or
                ' the counter with parking, both with zero total and no payments. No fiscal
                ' receipt is issued, and the path ends at the BaixaConcluida below.
                If (vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA And configuracao.Geral.HabilitarCadastroPortaria = True And
                     vendasFuncoes.LancamentoDados.Total = 0 And dtRecebimentos.Rows.Count = 0 And tlvMesasCartoes.RowCount > 0) Or
                     (vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO And configuracao.Geral.EstacionamentoHabilitado = True And
                     vendasFuncoes.LancamentoDados.Total = 0 And dtRecebimentos.Rows.Count = 0) Then

                    ' Every card must have been generated at the portaria. The first card that was
                    ' not stops the whole settlement before any card is ungrouped or settled.
                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA Then

                        funcoesLocais.BarraStatus(Me, 1, 2, "Baixa sem consumo portaria")
                        funcoesLocais.FocaFormulario(Me)


                        dq = ""

                        Dim cartao As String
                        For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1

                            cartao = tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString


                            If vendasFuncoes.PortariaVerificaCartaoGerado(cartao) = False Then
                                funcoesLocais.BarraFechar()
                                Me.Enabled = True
                                funcoesLocais.FocaFormulario(Me)
                                MessageBox.Show("Cartão não gerado na portaria: " & tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If


                            ' dq ends as the card codes joined by commas, for example "12,15,20",
                            ' and is passed as-is to the free pass print.
                            dq &= IIf(String.IsNullOrEmpty(dq), tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString, "," & tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)

                        Next

                        'free pass
                        If configuracao.Geral.ImprimirFreePass Then
                            vendasFuncoes.ImprimeFreePass(vendasFuncoes.LancamentoDados.NumeroPedido, dq)
                        End If

                        ' Cards are ungrouped first, one at a time. An error on one card is
                        ' ignored, so the remaining cards are still processed.
                        For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1

                            Try

                                vendasFuncoes.AgruparDesagruparRecebimento = True
                                vendasFuncoes.MesaDesagrupaMesaCartao(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)

                            Catch ex As Exception

                            End Try

                        Next


                        Try

                            ' Each card is settled separately: MesaCartao and NumeroPedido are set
                            ' from the card before BaixaVendaSemConsumo, so LancamentoDados ends
                            ' up holding the last card's values. A failure stops the loop and the
                            ' settlement after the earlier cards have already been processed.
                            For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1
                                vendasFuncoes.LancamentoDados.MesaCartao = tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString
                                vendasFuncoes.LancamentoDados.NumeroPedido = vendasFuncoes.MesaObterNumeroPedidoPelaMesa(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)
                                vendasFuncoes.BaixaVendaSemConsumo()
                            Next

                        Catch ex As Exception
                            funcoesLocais.BarraFechar()
                            Me.Enabled = True
                            funcoesLocais.FocaFormulario(Me)
                            MsgBox("Ocorreu um erro na baixa sem consumo!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                            Exit Sub
                        End Try

                        ' After every card is settled, each card and its VIP entries are closed at
                        ' the portaria with the current closing number.
                        For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1

                            vendasFuncoes.PortariaBaixaCartao(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)
                            vendasFuncoes.PortariaBaixaVips(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString, vendasFuncoes.Abertura.NumeroFechamento)
                        Next


                    End If

                    If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                        funcoesLocais.BarraStatus(Me, 1, 2, "Registrando pagamento do ticket...")
                        funcoesLocais.FocaFormulario(Me)

                        ' The counter settles its single order without consumption.
                        vendasFuncoes.BaixaVendaSemConsumo()

                    End If

                    ' A disabled parking configuration throws to skip the ticket receipts. For the
                    ' counter, the order number is the only ticket. Each ticket is received as
                    ' "ESPECIE", and a failing ticket is logged without stopping the others.
                    Try
                        If configuracao.Geral.EstacionamentoHabilitado = False Then


                            Throw New Exception
                        End If

                        funcoesLocais.BarraStatus(Me, 1, 2, "Realizando recebimento dos tickets do estacionamento...")
                        funcoesLocais.FocaFormulario(Me)

                        Dim arInformacoes() As String
                        ' dr is still empty here, so Split returns one empty element. For
                        ' the counter that element is replaced by the order number.
                        arInformacoes = Split(dr, ",")

                        If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO Then arInformacoes(0) = vendasFuncoes.LancamentoDados.NumeroPedido
                        For Each inf As String In arInformacoes

                            Try
                                RecebimentoEstacionamento(inf, "ESPECIE")
                            Catch ex As Exception
                                funcoesLocais.GravaErroGeral(ex)
                            End Try

                        Next
                    Catch ex As Exception
                        MsgBox("Ocorreu um erro ao fazer o pagamento do ticket!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try

                    ' The parking receipt print builds its ticket list by the same rules. Any
                    ' error that escapes the inner handler is swallowed here.
                    Try
                        If configuracao.Geral.EstacionamentoHabilitarComprovante Then

                            funcoesLocais.BarraStatus(Me, 1, 2, "Realizando impressão dos tickets do estacionamento...")
                            funcoesLocais.FocaFormulario(Me)

                            Dim arInformacoes() As String
                            arInformacoes = Split(dr, ",")

                            Select Case vendasFuncoes.LancamentoDados.Modulo
                                Case ModuloSistema.MESA

                                Case ModuloSistema.CARTAO

                                Case ModuloSistema.Delivery, ModuloSistema.BALCAO
                                    ' For delivery and the counter, the first element is
                                    ' replaced by the order number, because dr is empty at this
                                    ' point.
                                    arInformacoes(0) = vendasFuncoes.LancamentoDados.NumeroPedido
                            End Select

                            Try
                                vendasFuncoes.imprimirComprovanteEstacionamento(arInformacoes)

                            Catch ex As Exception
                                funcoesLocais.GravaErroGeral(ex)

                            End Try

                        End If
                    Catch ex As Exception

                    End Try

                    ' The zero-consumption path ends here. It skips service adjustment, fiscal
                    ' emission, stock, the customer and repique steps and the later prints.
                    BaixaConcluida()
                    funcoesLocais.BarraFechar()
                    Exit Sub
                End If

            Catch ex As Exception
                funcoesLocais.BarraFechar()
                Me.Enabled = True
                funcoesLocais.FocaFormulario(Me)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End Try


            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO, ModuloSistema.Delivery
                    funcoesLocais.BarraStatus(Me, 1, 2, "Ajustando serviço...")
                    funcoesLocais.FocaFormulario(Me)
                    ' Service values are adjusted before the fiscal receipt. From here on, a
                    ' failure for table or card must call MesaVoltaServicoOriginal to undo
                    ' this.
                    If vendasFuncoes.MesaAjustaServicoBaixa() = False Then
                        funcoesLocais.BarraFechar()
                        Me.Enabled = True
                        funcoesLocais.FocaFormulario(Me)
                        MsgBox("Não foi possível editar os valores de serviço!", MsgBoxStyle.Critical, "Cydarel")

                        ' The original service is restored even though the adjustment itself
                        ' reported failure.
                        vendasFuncoes.MesaVoltaServicoOriginal()
                        Exit Sub
                    End If

            End Select
            Dim cv As DataTable
            ' For the counter with parking, a sale whose only product is code 9991 skips the
            ' fiscal receipt. Any other product on the sale still requires it.
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO And configuracao.Geral.EstacionamentoHabilitado = True And
                     vendasFuncoes.LancamentoDados.Total > 0 Then

                ' cv lists the sale's products grouped by product code. Only its codigo_produto
                ' column is read below.
                cv = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.Nenhum, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_RECIBO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "")

                If cv.Rows.Count > 0 Then
                    ' Example: a sale containing only 9991 jumps to ConcluiBaixa. A sale with 9991
                    ' plus any other code, or a sale without 9991, goes on to emission.
                    If cv.Select("codigo_produto=9991").Length > 0 Then
                        If cv.Select("codigo_produto<>9991").Length = 0 Then
                            GoTo ConcluiBaixa
                        End If
                    End If
                End If
            End If
            funcoesLocais.BarraStatus(Me, 1, 2, "Emitindo Cupom Fiscal...")
            funcoesLocais.FocaFormulario(Me)

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery

                    ' A delivery that was already dispatched skips emission and goes straight to
                    ' conclusion.
                    If vendasFuncoes.DeliveryVerificaSeJaFoiExpedido Then

                        GoTo ConcluiBaixa
                    End If
            End Select

            ' SAT contingency combined with emContingencia, or managerial mode, also skips
            ' emission. The same two conditions skip the fiscal print request later.
            If emContingencia = True And licenca.Cliente(0).Modulos.SatContingencia = True Then
                GoTo ConcluiBaixa

            Else
                If licenca.Cliente(0).Modulos.ModoGerencial = True Then
                    GoTo ConcluiBaixa
                End If
            End If

            ' After a split receipt, the fiscal document is not emitted again here.
            If divisaoCupomEfetuada Then
                GoTo ConcluiBaixa
            End If

            ' A failed emission rolls back the service adjustment for table and card, re-enables
            ' the form and returns focus to the amount field.
            If EmissaoCupomFiscal() = False Then
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO
                        vendasFuncoes.MesaVoltaServicoOriginal()
                End Select
                funcoesLocais.BarraFechar()
                Me.Enabled = True
                txtValor.Focus()
                Exit Sub

            Else
                ' With the NFCE offline status, the jump lands on the label that follows anyway,
                ' so the flow is the same as falling through.
                If vendasFuncoes.fiscal.configuracaoDll.Geral.NfceStatusOffLine Then

                    GoTo ConcluiBaixa
                End If
            End If


ConcluiBaixa:
            ' Reached after emission or from any skipped-emission jump above. dr is cleared next
            ' so that only a table or card fills it.
            funcoesLocais.BarraStatus(Me, 1, 2, "Concluíndo Baixa...")
            funcoesLocais.FocaFormulario(Me)

            '============================
            dr = ""
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery Then

                ' A delivery whose service label is zero or less goes through
                ' DeliveryAlteraTaxaEntregaFixa with that label text. A positive value is left
                ' unchanged.
                If Not CDec(lblServico.Text) > 0 Then
                    vendasFuncoes.DeliveryAlteraTaxaEntregaFixa(lblServico.Text)
                End If


                ' When launches are still pending, the delivery order is finalized and its
                ' production printed here, and then the thread waits one second. Print errors are
                ' shown and the settlement continues.
                If vendasFuncoes.MesaVerificaMesaComLancamentoPendente Then

                    Try
                        vendasFuncoes.DeliveryFinalizaPedido(0, False, Now, "")
                        vendasFuncoes.ImprimePedido(True)
                        Threading.Thread.Sleep(1000)

                    Catch ex As Exception
                        MessageBox.Show("Erro na impressão dos produtos!" & vbCrLf & ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If

                If configuracao.Geral.DeliveryImprimirExpedicaoNaBaixa Then
                    vendasFuncoes.ImprimeExpedicao()
                End If

            End If


            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.MESA, ModuloSistema.CARTAO
                    ' For a table or card, dr receives the grouped order numbers separated by
                    ' commas. A failure saving the grouping is logged and does not stop
                    ' conclusion.
                    dr = vendasFuncoes.MesaObterNumeroPedidoAgrupadoPorVirgula

                    Try
                        vendasFuncoes.GravaNumeroPedidoAgrupamento(vendasFuncoes.LancamentoDados.MesaCartao)

                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex)
                    End Try

            End Select


            '=============================

            If ConcluiBaixa() = False Then
                ' This is the ConcluiBaixa function, not the label above. When it fails, the
                ' original service is restored for table and card, the form is re-enabled and the
                ' amount field is focused.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO
                        vendasFuncoes.MesaVoltaServicoOriginal()
                End Select


                funcoesLocais.BarraFechar()
                Me.Enabled = True
                funcoesLocais.FocaFormulario(Me)
                txtValor.Focus()
                Exit Sub
            End If

            '07/04/2020
            Try

                funcoesLocais.BarraStatus(Me, 1, 2, "Baixa de estoque...")

                ' The sector of the main order is edited first. FechamentoCaixa receives the
                ' opening and the store before any BaixaEstoqueAsync call.
                vendasFuncoes.EditaSetorEstoqueVenda(0, vendasFuncoes.LancamentoDados.NumeroPedido)

                vendasFuncoes.FechamentoCaixa.Aberttura = vendasFuncoes.Abertura

                vendasFuncoes.FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO

                        Dim arInformacoes() As String
                        ' Table and card post stock per grouped order: with dr "501,502", each
                        ' order gets a sector edit and a SAIDA/VENDA stock call. Other modules
                        ' post only NumeroPedido. A stock error is shown and the settlement goes
                        ' on.
                        arInformacoes = Split(dr, ",")

                        For Each informacoes As String In arInformacoes

                            vendasFuncoes.EditaSetorEstoqueVenda(0, informacoes)

                            vendasFuncoes.FechamentoCaixa.BaixaEstoqueAsync(informacoes, GwEstoque.OperadorEstoqueEnum.SAIDA, GwEstoque.OperacaoEstoqueEnum.VENDA)
                        Next

                    Case Else

                        vendasFuncoes.FechamentoCaixa.BaixaEstoqueAsync(vendasFuncoes.LancamentoDados.NumeroPedido, GwEstoque.OperadorEstoqueEnum.SAIDA, GwEstoque.OperacaoEstoqueEnum.VENDA)

                End Select

            Catch ex As Exception
                MessageBox.Show("Erro na baixa do produto no estoque!" & vbCrLf & ex.Message,
                           "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            ' gravar hitorico pedidos delivery - 20/01/2018

            Try

                ' Runs for every module. An error is shown and does not stop the settlement.
                vendasFuncoes.DeliveryGravaHistorico(vendasFuncoes.LancamentoDados.CodigoCliente, vendasFuncoes.LancamentoDados.NumeroPedido)

            Catch ex As Exception
                MessageBox.Show("Erro na gravação do  histórico de pedidos do cliente!" & vbCrLf & ex.Message,
                           "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try


            Try

                funcoesLocais.BarraStatus(Me, 1, 2, "Dados do cliente...")


                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO

                        ' The counter stores the typed name only when no customer record was
                        ' found.
                        If cadastro.Cliente.CodigoCliente <= 0 And Trim(txtNome.Text) <> "" Then

                            vendasFuncoes.GravaNomeClienteIdentificacaoAsync(Trim(UCase(txtNome.Text)))

                        End If

                End Select

            Catch ex As Exception

                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End Try


            funcoesLocais.BarraStatus(Me, 1, 2, "Verificando Repique...")
            funcoesLocais.FocaFormulario(Me)


            ' A positive repique needs confirmation. Yes splits it among the attendants and edits
            ' the cash detail, while No stores nothing. A write error is shown and the settlement
            ' continues.
            If vendasFuncoes.Recebimento.Repique > 0 Then
                If MsgBox("Você confirma o valor de R$ " & utilitarios.FormataMoedaBrasil(vendasFuncoes.Recebimento.Repique) & " para Repique/Caixinha ?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                    Try
                        vendasFuncoes.GravaRepiqueDivididoPorAtendente(vendasFuncoes.Recebimento.Repique, vendasFuncoes.LancamentoDados.NumeroPedido)
                        vendasFuncoes.EditaRepiqueCaixaDetalha(True)

                    Catch ex As Exception
                        MsgBox("Ocorreu um erro na gravação Do repique segue o retorno:" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try
                End If
            End If

            Try


                ' Logs a BAIXA status for the virtual manager with the sale's operator, module,
                ' table and order. Any error is ignored.
                vendasFuncoes.GerenteVirtualGravar(New cls_gerente_virtual With {
                    .CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura,
                    .DataBase = vendasFuncoes.Abertura.DataBaseMovimento,
                    .Mesa = vendasFuncoes.LancamentoDados.MesaCartao,
                    .Modulo = vendasFuncoes.LancamentoDados.Modulo,
                    .NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura,
                    .NumeroControle = vendasFuncoes.LancamentoDados.NumeroControleDelivery,
                    .NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido,
                    .Status = StatusGerenteVirtualEnum.BAIXA
                }, True)


            Catch ex As Exception
            End Try


            ' ================
            funcoesLocais.BarraStatus(Me, 1, 2, "Numero de Pessoas...")
            funcoesLocais.FocaFormulario(Me)
            '===================


            Try
                ' Persists NumeroPessoas as it was set from the people field before confirmation.
                vendasFuncoes.GravaNumeroPessoas()

            Catch ex As Exception
                funcoesLocais.FocaFormulario(Me)
                MsgBox("Ocorreu um erro ao gravar no numero de pessoas!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")

            End Try

            ' ================
            funcoesLocais.BarraStatus(Me, 1, 2, "Pendura / Cortesia...")
            funcoesLocais.FocaFormulario(Me)
            '===================


            Try
                ' dr passes the grouped orders for a table or card and is empty for the other
                ' modules.
                vendasFuncoes.GravaPenduraCortesia(TipoOperacaoPendura.Venda, dr)
            Catch ex As Exception
                MsgBox("Ocorreu um erro ao gravar pendura/cortesia!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
            '=================


            Try
                ' Called for every module, with errors ignored.
                vendasFuncoes.DeliveryComprovanteMotoBoy(vendasFuncoes.LancamentoDados.NumeroPedido, licenca.Cliente(0).DadosFiscais.IdLoja)

            Catch

            End Try

            '================


            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Delivery

                    ' A delivery that was already dispatched skips the fiscal print request.
                    If vendasFuncoes.DeliveryVerificaSeJaFoiExpedido(True) Then
                        GoTo ConcluiBaixa2
                    End If



            End Select

            ' The contingency and managerial-mode rules used for emission also skip the print
            ' request. Otherwise the request is made only when imprimirCupom is True.
            If emContingencia = True And licenca.Cliente(0).Modulos.SatContingencia = True Then
                GoTo ConcluiBaixa2

            Else
                If licenca.Cliente(0).Modulos.ModoGerencial = True Then
                    GoTo ConcluiBaixa2
                End If

                funcoesLocais.BarraStatus(Me, 1, 2, "imprimindo Cupom Fiscal...")
                funcoesLocais.FocaFormulario(Me)


                Try
                    If imprimirCupom = True Then


                        ' The request targets the CAIXA print location and sector, with the order
                        ' number as its control number.
                        dtConfigImp = New cls_dados_consulta_impressora
                        With dtConfigImp
                            .IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                            .LocalImpressao = "CAIXA"

                            ' the card maps to VENDA_RAPIDA and VendaRapida to RECREACAO,
                            ' as set here. Other modules keep the default ModuloVenda.
                            Select Case vendasFuncoes.LancamentoDados.Modulo
                                Case ModuloSistema.BALCAO
                                    .ModuloVenda = ModuloVendaEnum.RECREACAO

                                Case ModuloSistema.VendaRapida
                                    .ModuloVenda = ModuloVendaEnum.RECREACAO
                                Case ModuloSistema.MESA
                                    .ModuloVenda = ModuloVendaEnum.RESTAURANTE

                                Case ModuloSistema.Delivery
                                    .ModuloVenda = ModuloVendaEnum.DELIVERY

                                Case ModuloSistema.CARTAO
                                    .ModuloVenda = ModuloVendaEnum.VENDA_RAPIDA

                            End Select

                            .NumeroControle = vendasFuncoes.LancamentoDados.NumeroPedido

                            .OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.CupomNaoFiscalVinculado


                            .SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.Caixa
                            .SetorSolicitacao = SetorSolicitacaoImpressaoEnum.Caixa

                        End With

                        ' After a split receipt nothing is requested. ECF asks for a linked
                        ' non-fiscal coupon and NFCE for the NFCE coupon, and any other emitter
                        ' requests nothing. Errors are shown and the flow continues.
                        If divisaoCupomEfetuada = False Then
                            Select Case configuracao.Caixa.EmissorAtivo
                                Case ModeloEmissor.ECF

                                    dtConfigImp.OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.CupomNaoFiscalVinculado

                                    impressor.GravaSolicitacaoImpressor(dtConfigImp)

                                Case ModeloEmissor.NFCE
                                    dtConfigImp.OperacaoSolicitada = OperacaoSolicitadaImpressaoEnum.CupomFiscalNFCE
                                    impressor.GravaSolicitacaoImpressor(dtConfigImp)

                            End Select
                        End If
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    funcoesLocais.FocaFormulario(Me)

                End Try

            End If


            '===================
ConcluiBaixa2:
            ' ConcluiBaixa2 is reached after the print request or when it is skipped. Each step
            ' from here sits in its own Try, so a failing print or integration does not stop the
            ' next one.
            funcoesLocais.BarraStatus(Me, 1, 2, "Rps...")
            funcoesLocais.FocaFormulario(Me)

            '==============
            funcoesLocais.BarraStatus(Me, 1, 2, "Comprovante de Pagamento...")
            funcoesLocais.FocaFormulario(Me)
            Try


                ' A missing DadosPesquisa is created for the CAIXA location. ConfigurarImpressora
                ' then fills dadosImpressora, whose column counts size this payment receipt and
                ' the 1-to-1 ticket below.
                If IsNothing(impressor.DadosPesquisa) Then
                    impressor.DadosPesquisa = New cls_dados_consulta_impressora With {
.LocalImpressao = "CAIXA"
}
                End If


                impressor.DadosPesquisa.SetorSolicitacao = SetorSolicitacaoImpressaoEnum.Caixa
                impressor.DadosPesquisa.SetorOperacaoImpressao = SetorOperacaoImpressaoEnum.Caixa
                impressor.ConfigurarImpressora()


                vendasFuncoes.ImprimeComprovantePagamento(vendasFuncoes.LancamentoDados.NumeroPedido, impressor.dadosImpressora.QtdColunas, impressor.dadosImpressora.QtdColunasFonteAlta)


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                funcoesLocais.FocaFormulario(Me)
            End Try
            '=============

            funcoesLocais.BarraStatus(Me, 1, 2, "Impressão de Pedidos...")
            funcoesLocais.FocaFormulario(Me)
            Try

                ' The counter prints production only when BalcaoimprimirProducao is set.
                ' Tables and cards always print it. Delivery and quick sale print nothing
                ' here, because delivery items were printed at conclusion.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.BALCAO
                        If configuracao.Geral.BalcaoimprimirProducao = True Then
                            vendasFuncoes.ImprimePedido(True)
                        End If

                    Case ModuloSistema.VendaRapida

                    Case ModuloSistema.MESA
                        vendasFuncoes.ImprimePedido(True)

                    Case ModuloSistema.Delivery
                    Case ModuloSistema.CARTAO
                        vendasFuncoes.ImprimePedido(True)

                End Select



            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")

            End Try


            funcoesLocais.BarraStatus(Me, 1, 2, "Comprovante Entregador...")
            funcoesLocais.FocaFormulario(Me)

            Try

                ' Called for every module, with errors ignored.
                vendasFuncoes.DeliveryImprimeComprovanteEntregador(vendasFuncoes.LancamentoDados.NumeroPedido)

            Catch ex As Exception

            End Try

            Try

                funcoesLocais.BarraStatus(Me, 1, 2, "Ticket 1 a 1...")
                funcoesLocais.FocaFormulario(Me)

                ' Reuses the column counts loaded by ConfigurarImpressora above. Errors are
                ' ignored.
                vendasFuncoes.ImprimeTicket1A1Balcao(vendasFuncoes.LancamentoDados.NumeroPedido, , impressor.dadosImpressora.QtdColunas, impressor.dadosImpressora.QtdColunasFonteAlta)

            Catch ex As Exception

            End Try


            'Baixa App Clube

            Try

                funcoesLocais.BarraStatus(Me, 1, 2, "Baixa App Clube...")
                funcoesLocais.FocaFormulario(Me)

                ' Called for every module with the sale's customer and module. Errors are ignored.
                vendasFuncoes.DeliveryBaixaPedidoAppClube(vendasFuncoes.LancamentoDados.NumeroPedido, vendasFuncoes.LancamentoDados.CodigoCliente, vendasFuncoes.LancamentoDados.Modulo)
            Catch ex As Exception

            End Try


            Try
                funcoesLocais.BarraStatus(Me, 1, 2, "Impressão Pendura...")
                funcoesLocais.FocaFormulario(Me)
                ' The pendura, cortesia and repique prints below each ignore their own errors. The
                ' repique print is skipped when NaoImprimirRepique is set.
                vendasFuncoes.ImprimirPendura(vendasFuncoes.LancamentoDados.NumeroPedido)

            Catch ex As Exception

            End Try

            '=============

            funcoesLocais.BarraStatus(Me, 1, 2, "Impressão Cortesia...")
            funcoesLocais.FocaFormulario(Me)
            Try
                vendasFuncoes.ImprimirCortesia(vendasFuncoes.LancamentoDados.NumeroPedido)

            Catch ex As Exception

            End Try
            '======================

            funcoesLocais.BarraStatus(Me, 1, 2, "Impressão Repique...")
            funcoesLocais.FocaFormulario(Me)
            Try

                If configuracao.Geral.NaoImprimirRepique = False Then
                    vendasFuncoes.ImprimiRepique(vendasFuncoes.LancamentoDados.NumeroPedido)
                End If


            Catch ex As Exception

            End Try

            Try
                ' The zero-consumption path printed its free pass and exited earlier, so this one
                ' only prints for paid table settlements.
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA And configuracao.Geral.ImprimirFreePass Then
                    funcoesLocais.BarraStatus(Me, 1, 2, "Free Pass...")
                    funcoesLocais.FocaFormulario(Me)
                    vendasFuncoes.ImprimeFreePass(vendasFuncoes.LancamentoDados.NumeroPedido)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            Try

                ' An SMS error is shown and the settlement continues.
                vendasFuncoes.EnviaSmsNotaFiscal(vendasFuncoes.LancamentoDados.NumeroPedido)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO

                        ' With turnstile control enabled, each table card is released. A
                        ' communication error on one card is shown, and the next card is still
                        ' tried.
                        If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.MESA And configuracao.Geral.Catraca = True Then
                            funcoesLocais.BarraStatus(Me, 1, 2, "Liberando catraca...")
                            funcoesLocais.FocaFormulario(Me)

                            Dim comm As String

                            For iForCom = 0 To tlvMesasCartoes.RowCount - 1
                                comm = tlvMesasCartoes.GetRowCellValue(iForCom, "mesa").ToString

                                Try
                                    utilitarios.CatracaGravacao(comm, configuracao.Geral.CatracaModelo, configuracao.Geral.CatracaServidor, GwEnum.Enuns.CatracaStatus.LIBER)
                                Catch ex As Exception
                                    MessageBox.Show("Erro na comunicação com a catraca!" & vbCrLf & ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End Try
                            Next
                        End If


                        funcoesLocais.BarraStatus(Me, 1, 2, "Desagrupando cartao...")
                        funcoesLocais.FocaFormulario(Me)

                        ' Cards are ungrouped only after settlement and any turnstile release. An
                        ' error here ends this block silently.
                        For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1
                            vendasFuncoes.AgruparDesagruparRecebimento = True

                            vendasFuncoes.MesaDesagrupaMesaCartao(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)
                        Next

                End Select
            Catch ex As Exception

            End Try

            Try
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case ModuloSistema.MESA, ModuloSistema.CARTAO

                        funcoesLocais.BarraStatus(Me, 1, 2, "Baixa portaria...")
                        funcoesLocais.FocaFormulario(Me)

                        ' Each card is closed at the portaria. Unlike on the zero-consumption
                        ' path, VIP entries are not closed here.
                        For iForCartao0 = 0 To tlvMesasCartoes.RowCount - 1
                            vendasFuncoes.PortariaBaixaCartao(tlvMesasCartoes.GetRowCellValue(iForCartao0, "mesa").ToString)

                        Next

                End Select
            Catch ex As Exception

            End Try
            Try
                ' Disabled parking and delivery sales throw to skip the ticket receipts, since the
                ' matching Catch is empty.
                If configuracao.Geral.EstacionamentoHabilitado = False Then


                    Throw New Exception
                End If

                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery Then

                    Throw New Exception
                End If

                funcoesLocais.BarraStatus(Me, 1, 2, "Realizando recebimento dos tickets do estacionamento...")
                funcoesLocais.FocaFormulario(Me)

                Dim arInformacoes() As String
                ' For a table or card, the tickets are the grouped order numbers in dr. Each
                ' ticket uses the payment type of the first payment row, so with no payment rows
                ' every receipt call throws and is logged.
                arInformacoes = Split(dr, ",")

                ' For the counter, the order number replaces the first element of dr.
                If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO Then arInformacoes(0) = vendasFuncoes.LancamentoDados.NumeroPedido
                For Each inf As String In arInformacoes

                    Try
                        RecebimentoEstacionamento(inf, dtRecebimentos.Rows(0)("tipo"))
                    Catch ex As Exception
                        funcoesLocais.GravaErroGeral(ex)
                    End Try

                Next
            Catch ex As Exception

            End Try

            Try


                ' Builds its ticket list by the same rules as the receipts above. Errors are
                ' logged through GravaErroGeral with the Vendas module.
                If configuracao.Geral.EstacionamentoHabilitarComprovante Then

                    funcoesLocais.BarraStatus(Me, 1, 2, "Realizando impressão dos tickets do estacionamento...")
                    funcoesLocais.FocaFormulario(Me)

                    Dim arInformacoes() As String
                    arInformacoes = Split(dr, ",")

                    Select Case vendasFuncoes.LancamentoDados.Modulo
                        Case ModuloSistema.MESA

                        Case ModuloSistema.CARTAO

                        Case ModuloSistema.Delivery, ModuloSistema.BALCAO
                            arInformacoes(0) = vendasFuncoes.LancamentoDados.NumeroPedido
                    End Select

                    Try
                        vendasFuncoes.imprimirComprovanteEstacionamento(arInformacoes)

                    Catch ex As Exception
                        funcoesLocais.GravaErroGeral(ex)

                    End Try
                End If
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, False)
            End Try

            Try

                ' Loads the loyalty configuration again. Credit is generated only when
                ' baixaFidelidade is set and loyalty is active, and errors are logged.
                ObterConfigFidelidade()
                If baixaFidelidade = True And _fidelidadeConfig.fidelidade_ativo = True Then
                    funcoesLocais.BarraStatus(Me, 1, 2, "Gerando crédito fidelidade...")
                    funcoesLocais.FocaFormulario(Me)

                    AdicionarCreditoFidelidade()
                End If

            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, False)
            End Try

            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery Then
                funcoesLocais.BarraStatus(Me, 1, 2, "Finalizar pedidos Integrações...")
                funcoesLocais.FocaFormulario(Me)
                Try

                    ' Delivery integration orders are finalized with the order number and the cash
                    ' closing number. Errors are logged.
                    vendasFuncoes.FinalizarIfood(vendasFuncoes.LancamentoDados.NumeroPedido, vendasFuncoes.Abertura.NumeroFechamento)

                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, False)
                End Try
            End If


            Try
                ' Errors from this call are ignored.
                utilitarios.AcionaGerenciadorWebServidor()
            Catch ex As Exception

            End Try

            funcoesLocais.BarraStatus(Me, 1, 2, "Concluir Baixa...")

            funcoesLocais.FocaFormulario(Me)
            ' Only this normal path sets baixaRealizadaComSucesso and re-enables the form after
            ' BaixaConcluida.
            BaixaConcluida()

            funcoesLocais.BarraFechar()
            baixaRealizadaComSucesso = True
            Me.Enabled = True
        Catch ex As Exception
            ' Restores the form state and passes the exception to GravaErroGeral.
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.FocaFormulario(Me)
            funcoesLocais.GravaErroGeral(ex)
        End Try

    End Sub


End Class
