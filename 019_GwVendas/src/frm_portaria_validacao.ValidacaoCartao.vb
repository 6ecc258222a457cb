' Validates an entrance card on this form, linking a customer, an optional entry product and,
' depending on configuration, a table and dependents to it. ValidaCartaoGerado is the core. It
' checks the card through ConsultaCartaoGeradoOuValidado, then checks the form fields against the
' flags in configuracao.Geral, and only then disables the form and writes through vendasFuncoes.
' When a receipt applies and the entry product has a price, it first records the product as a sale
' and opens the receipt form, deleting that order if payment is not completed, before the final
' validation call. ConsultaCliente fills the customer fields from the registry or, with
' pre-registration enabled, from a second lookup, while key and button handlers route to these
' methods and to other members of the class.
Imports GwCadastro
Imports GwOffice.EnumGw
Imports System.ComponentModel
Imports GwOffice.Models

Partial Public Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All checks that can fail come before the form is disabled, so those early returns leave
    ''' nothing to undo. After Me.Enabled = False, any return must call funcoesLocais.BarraFechar
    ''' and re-enable the form, as the unpaid-receipt path, the missing-table path and the Catch do.
    ''' eRecebimento asks for payment at validation; configuration can force it on but never off.
    ''' </summary>
    Public Function ValidaCartaoGerado(Optional eRecebimento As Boolean = False) As Boolean
        Try
            ' Fails only when the card text is not a positive number or its lookup throws; the
            ' lookup's own outcome does not decide it.
            If Not ConsultaCartaoGeradoOuValidado() Then
                MessageBox.Show("Erro na validação do cartão!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtCartao.Focus()
                Return False
            End If
            ' Mandatory receipt overrides the caller, so F5 and the confirm button also take the
            ' receipt path under this setting.
            If configuracao.Geral.PortariaRecebimentoObrigatorio = True Then
                eRecebimento = True
            End If
            If eRecebimento = True Then
                ' A receipt records a sale, so it requires the cash register reported open by
                ' VerificaCaixaAberto(0).
                If vendasFuncoes.Abertura.VerificaCaixaAberto(0) = False Then
                    MessageBox.Show("Para recebimento o caixa deveerá esta aberto!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            If configuracao.Geral.PortariaVincularMesa = True Then
                ' The table must be numeric and not negative, so zero passes. CInt rounds 2.5 to
                ' 2, and a value beyond Integer range throws, which the outer Catch logs and turns
                ' into False.
                If Not IsNumeric(gwTxtMesa.txt.Text) Then
                    MessageBox.Show("Necessário informar uma mesa válida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtMesa.Focus()
                    Return False
                End If
                If CInt(gwTxtMesa.txt.Text) < 0 Then
                    MessageBox.Show("Necessário informar uma mesa válida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtMesa.Focus()
                    Return False
                End If
                Try

                Catch ex As Exception
                    utilitarios.GravaErroGeral(ex, 1)
                    Return False
                End Try
            End If


            ' Whitespace-only names are rejected; the final call later sends the name with its
            ' leading spaces removed.
            If Trim(gwTxtNome.txt.Text) = "" Then
                MessageBox.Show("Nome do cliente inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtNome.Focus()
                Return False
            End If
            If configuracao.Geral.PortariaObrigatorioDocumento = True Then
                If String.IsNullOrEmpty(gwTxtCpf.txt.Text) Then
                    ' No is the default button. Answering Yes still needs the profile permission
                    ' to save without a document, and either refusal sends focus back to the
                    ' document field.
                    If MessageBox.Show("Necessário informar o " & gwCboDocumento.cbo.Text & " !" & vbNewLine & "Deseja incluir mesmo assim?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PortariaValidacaoPermitirIncluirClienteSemPreencherCpf) Then
                            gwTxtCpf.Focus()
                            Return False
                        End If
                    Else
                        gwTxtCpf.Focus()
                        Return False
                    End If
                End If
            End If

            ' Email is optional; only a non-blank value is validated.
            If Trim(gwTxtEmail.txt.Text) <> "" Then
                If utilitarios.ValidaEmail(Trim(gwTxtEmail.txt.Text)) = False Then
                    MessageBox.Show("Email informado inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtEmail.Focus()
                    Return False
                End If
            End If
            ' A non-numeric DDD, blank included, is replaced by the fixed DDD from the license
            ' before the length check. The check then requires exactly 2 characters, so "11"
            ' passes and "011" fails.
            If Not IsNumeric(gwTxtDdd.txt.Text) Then
                gwTxtDdd.txt.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            End If

            If Len(gwTxtDdd.txt.Text) <> 2 Then
                MessageBox.Show("Ddd inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtDdd.Focus()
                Return False
            Else
            End If
            ' A phone must have 8 or 9 characters, e.g. "12345678" or "912345678". Blankness is
            ' tested trimmed but length untrimmed, so padding counts. When the phone is optional,
            ' a blank phone passes, but a filled one still faces the length rule.
            If configuracao.Geral.PortariaNaoObrigarTelefone = False Then
                If Trim(gwTxtTelefone.txt.Text) = "" Then
                    MessageBox.Show("Necessário informar o telefone!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtTelefone.Focus()
                    Return False
                ElseIf Len(gwTxtTelefone.txt.Text) < 8 Or Len(gwTxtTelefone.txt.Text) > 9 Then
                    MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtTelefone.Focus()
                    Return False
                Else
                End If
            Else
                If Trim(gwTxtTelefone.txt.Text) <> "" Then
                    If Len(gwTxtTelefone.txt.Text) < 8 Or Len(gwTxtTelefone.txt.Text) > 9 Then
                        MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gwTxtTelefone.Focus()
                        Return False
                    End If
                End If
            End If
            ' The credit limit never blocks: a blank, non-numeric or negative value such as "-50"
            ' is sent as "0".
            If Not IsNumeric(txtLimite.txt.Text) Then
                txtLimite.txt.Text = "0"
            Else
                If CDec(txtLimite.txt.Text) < 0 Then
                    txtLimite.txt.Text = "0"
                End If
            End If
            ' With entry required, a numeric code is not enough, because lblDescricao must also be
            ' non-empty.
            If configuracao.Geral.PortariaObrigarEntrada = True Then
                If Not IsNumeric(gwTxtCodigo.txt.Text) Then
                    MessageBox.Show("Necessário informar o código da entrada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtCodigo.Focus()
                    Return False
                End If
                If lblDescricao.Text = "" Then
                    MessageBox.Show("Necessário informar o código da entrada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtCodigo.Focus()
                    Return False
                End If
            End If

            ' Any numeric code, required or not, must resolve through ConsultaProduto.
            If IsNumeric(gwTxtCodigo.txt.Text) = True Then
                If ConsultaProduto() = False Then
                    MessageBox.Show("Produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtCodigo.Focus()
                    Return False
                End If
            End If

            ' A non-numeric or zero quantity becomes "1", and a negative one such as "-2" is
            ' rejected, so only positive values reach the fractional check.
            If IsNumeric(gwTxtQuantidade.txt.Text) = False Then
                gwTxtQuantidade.txt.Text = "1"
            Else

                If CDec(gwTxtQuantidade.txt.Text) <= 0 Then
                    If CDec(gwTxtQuantidade.txt.Text) = 0 Then
                        gwTxtQuantidade.txt.Text = "1"
                    Else
                        MessageBox.Show("Quantidade inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gwTxtQuantidade.Focus()
                        Return False
                    End If
                End If
            End If
            ' ConsultaProduto has just succeeded for this code, so the flag read from
            ' cadastro.Produtos refers to it. For example, a quantity of 1.5 is rejected for a
            ' product without fractional sale.
            If IsNumeric(gwTxtCodigo.txt.Text) = True And IsNumeric(gwTxtQuantidade.txt.Text) = True Then
                If utilitarios.VerificaSeOValorEFracionado(CDbl(gwTxtQuantidade.txt.Text)) = True Then
                    If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda = False Then
                        MessageBox.Show("Quantidade inválida, produto não aceita quantidade fracionada!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gwTxtQuantidade.Focus()
                        Return False
                    End If
                End If
            End If
            ' A unit price label of 0 makes a VIP card, which needs its own permission. CDec on a
            ' non-numeric label throws into the outer Catch.
            If IsNumeric(gwTxtCodigo.txt.Text) = True And IsNumeric(gwTxtQuantidade.txt.Text) = True Then
                If ConsultaProduto() = True Then
                    If CDec(lblValorUnitario.Text) = 0 Then
                        If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PortariaPermitirAlterarProdutoParaSemValorCriarCartaoVip) Then
                            MessageBox.Show("Sem nível de acesso para VIP!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    End If
                End If
            End If
            ' This is the last gate, and without the permission validation stops with no message.
            If Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.PortariaPermitirCriarCartaoComOuSemDadosPreCadastro) Then Return False

            ' From here the form is disabled and the status bar is open. LimpaVariaveisVenda
            ' resets the shared sale state before LancamentoDados is filled.
            Me.Enabled = False
            funcoesLocais.BarraStatus(Me, 1, 2, "Validando aguarde...")
            funcoesLocais.LimpaVariaveisVenda(True)
            ' Only a priced entry product is charged. A free product, or no product, skips to the
            ' final validation call.
            If eRecebimento = True And IsNumeric(lblValorUnitario.Text) Then
                If CDec(lblValorUnitario.Text) > 0 Then
                    ' Prepares one sale line against the card. The order number, sequence and
                    ' password are zeroed, the card number serves as the table, the attendant
                    ' comes from the cash opening, and the module is set to Portaria.
                    vendasFuncoes.LancamentoDados.NumeroPedido = 0
                    vendasFuncoes.LancamentoDados.NumeroSequenciaPedido = 0
                    vendasFuncoes.LancamentoDados.SenhaPedido = 0
                    vendasFuncoes.LancamentoDados.MesaCartao = CInt(gwTxtCartao.txt.Text)
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeOperadorAbertura
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Portaria
                    vendasFuncoes.LancamentoDados.CodigoProduto = gwTxtCodigo.txt.Text
                    vendasFuncoes.LancamentoDados.Quantidade = gwTxtQuantidade.txt.Text
                    ' This first call passes False as the twelfth argument, unlike the final call.
                    ' The customer code and name are then read from vendasFuncoes.cadastro.Cliente
                    ' right after it.
                    vendasFuncoes.PortariaValidaCartao(CInt(gwTxtCartao.txt.Text), gwCboDocumento.cbo.Text, gwTxtCpf.txt.Text, gwTxtDdd.txt.Text, gwTxtTelefone.txt.Text, gwTxtNome.txt.Text, gwTxtEmail.txt.Text, dtpAniversario.EditValue, CInt(IIf(IsNumeric(gwTxtCodigo.txt.Text), gwTxtCodigo.txt.Text, 0)), CDec(gwTxtQuantidade.txt.Text), 0, False, txtLimite.txt.Text, cboSexo.Text, cboOndeConheceu.Text)
                    vendasFuncoes.LancamentoDados.CodigoCliente = vendasFuncoes.cadastro.Cliente.CodigoCliente
                    vendasFuncoes.LancamentoDados.NomeCompletoCliente = vendasFuncoes.cadastro.Cliente.NomeCompleto
                    vendasFuncoes.GravaProdutoVenda(TorvaBex.SetorLancamento.NAO_IDENTIFICADO, False, False)
                    ' The receipt form is created once and reused, so baixaRealizadaComSucesso is
                    ' read from the instance just shown.
                    If IsNothing(form_recebimento) = True Then
                        form_recebimento = New frm_recebimento_venda
                    End If
                    form_recebimento.ShowDialog()
                    ' The module returns to Vendas whether or not payment succeeded.
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Vendas
                    ' If payment was not completed, the line just recorded is deleted by its
                    ' sequence with a cancellation reason, and validation stops.
                    If form_recebimento.baixaRealizadaComSucesso = False Then
                        vendasFuncoes.ExcluiPedidoPelaSequencia(gwTxtCartao.txt.Text, vendasFuncoes.LancamentoDados.NumeroSequenciaPedido, "CANCELAMENTO BAIXA PORTARIA", True)
                        funcoesLocais.BarraFechar()
                        Me.Enabled = True
                        Return False
                    End If
                    ' After payment the code is set to 0, so the final call passes product 0 and
                    ' the entry is not recorded twice.
                    gwTxtCodigo.txt.Text = "0"
                End If
            End If

            ' This is the final validation call with True, reached with or without a receipt.
            vendasFuncoes.PortariaValidaCartao(CInt(gwTxtCartao.txt.Text), gwCboDocumento.cbo.Text, gwTxtCpf.txt.Text, gwTxtDdd.txt.Text, gwTxtTelefone.txt.Text, LTrim(gwTxtNome.txt.Text), gwTxtEmail.txt.Text, dtpAniversario.EditValue, CInt(IIf(IsNumeric(gwTxtCodigo.txt.Text), gwTxtCodigo.txt.Text, 0)), CDec(gwTxtQuantidade.txt.Text), 0, True, txtLimite.txt.Text, cboSexo.Text, cboOndeConheceu.Text)
            ' A blank table becomes 0 when its field is hidden. When the field is shown, the form
            ' is restored before the error so it stays usable.
            If configuracao.Geral.PortariaVincularDependente = True Then
                If String.IsNullOrEmpty(gwTxtMesa.txt.Text) Then
                    If gwTxtMesa.Visible = False Then
                        gwTxtMesa.txt.Text = 0
                    Else
                        funcoesLocais.BarraFechar()
                        Me.Enabled = True
                        MessageBox.Show("Numero da mesa não informado!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        gwTxtMesa.Focus()
                        Return False
                    End If
                End If
                ' The master card is tied to the table before VincularDependentes runs.
                vendasFuncoes.PortariaVinculaMesaCartaoMaster(New gw_portaria_cadastro With {.numero_cartao = gwTxtCartao.txt.Text, .mesa_vinculacao = gwTxtMesa.txt.Text})
                VincularDependentes()
            End If


            ' Sale state is cleared again, the validated list is reloaded and NovaValidacao resets
            ' the fields before the success message.
            funcoesLocais.LimpaVariaveisVenda(True)
            CarregaListagemCartoesValidados()
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            NovaValidacao()
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            ' Re-enabling the form and closing the status bar here cover exceptions raised after
            ' the form was disabled.
            Me.Enabled = True
            funcoesLocais.BarraFechar()
            gwTxtQuantidade.Focus()
            funcoesLocais.GravaErroGeral(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False only on invalid input or an exception. A customer who is not found still
    ''' yields True and leaves the typed fields as they are. IdLoja is taken from the license before
    ''' any search.
    ''' </summary>
    Public Function ConsultaCliente(opcao As OpcaoPesquisaCliente) As Boolean
        Try

            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Select Case opcao
                Case OpcaoPesquisaCliente.TELEFONE
                    ' A phone search needs at least 8 characters, and a blank phone just moves
                    ' focus to the name without a message. The DDD falls back to the license's
                    ' fixed DDD when it is not numeric.
                    If gwTxtTelefone.txt.Text <> "" Then
                        If Len(gwTxtTelefone.txt.Text) >= 8 Then
                            cadastro.Cliente.TelefonePesquisa = gwTxtTelefone.txt.Text
                            cadastro.Cliente.DddPesquisa = IIf(IsNumeric(gwTxtDdd.txt.Text), gwTxtDdd.txt.Text, licenca.Cliente(0).DadosFiscais.DddFixo)
                        Else
                            MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            gwTxtTelefone.Focus()
                            Return False
                        End If
                    Else
                        gwTxtNome.Focus()
                        Return False
                    End If
                Case OpcaoPesquisaCliente.CODIGO
                    ' A CODIGO search takes its key from the document field, without validating
                    ' it.
                    cadastro.Cliente.CpfCnpj = gwTxtCpf.txt.Text
                    gwTxtDdd.Focus()
                Case OpcaoPesquisaCliente.CPF
                    ' A CPF search validates the document first. A blank document moves focus to
                    ' the DDD and returns False silently.
                    If gwTxtCpf.txt.Text <> "" Then
                        If utilitarios.ValidacaoCPFCNPJ(gwTxtCpf.txt.Text) = False Then
                            MessageBox.Show("Documento inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            gwTxtCpf.Focus()
                            Return False
                        End If
                    Else
                        gwTxtDdd.Focus()
                        Return False
                    End If
                    cadastro.Cliente.CpfCnpj = gwTxtCpf.txt.Text
            End Select
            ' A hit copies the stored customer over every form field, document included, then
            ' focuses the product code. A birthday that is not a date clears the picker.
            If cadastro.Cliente.CarregaVariavelCliente(opcao) = True Then
                gwTxtDdd.txt.Text = cadastro.Cliente.DddAtivo
                gwTxtTelefone.txt.Text = cadastro.Cliente.TelefoneAtivo
                gwTxtNome.txt.Text = cadastro.Cliente.NomeCompleto
                gwTxtEmail.txt.Text = cadastro.Cliente.Email
                gwTxtCpf.txt.Text = cadastro.Cliente.CpfCnpj
                cboOndeConheceu.Text = cadastro.Cliente.OndeConheceu
                cboSexo.Text = cadastro.Cliente.SexoCadastrados.ToString
                If IsDate(cadastro.Cliente.Aniversario) Then
                    dtpAniversario.EditValue = cadastro.Cliente.Aniversario
                Else
                    dtpAniversario.EditValue = ""
                End If
                gwTxtCodigo.Focus()
            Else
                ' When the customer is not found and pre-registration is enabled, a second lookup
                ' may fill the same fields.
                If configuracao.Geral.PortariaPreCadastro = True Then
                    If cadastro.Cliente.CarregaVariavelClientePortariaProvedor(opcao) = True Then
                        gwTxtDdd.txt.Text = cadastro.Cliente.DddAtivo
                        gwTxtTelefone.txt.Text = cadastro.Cliente.TelefoneAtivo
                        gwTxtNome.txt.Text = cadastro.Cliente.NomeCompleto
                        gwTxtEmail.txt.Text = cadastro.Cliente.Email
                        gwTxtCpf.txt.Text = cadastro.Cliente.CpfCnpj
                        cboOndeConheceu.Text = cadastro.Cliente.OndeConheceu
                        cboSexo.Text = cadastro.Cliente.SexoCadastrados.ToString
                        If IsDate(cadastro.Cliente.Aniversario) Then
                            dtpAniversario.EditValue = cadastro.Cliente.Aniversario
                        Else
                            dtpAniversario.EditValue = ""
                        End If
                        gwTxtCodigo.Focus()

                    End If
                End If
                ' This runs after the pre-registration attempt, so for CPF and phone searches it
                ' replaces the focus set there.
                Select Case opcao
                    Case OpcaoPesquisaCliente.CPF
                        gwTxtDdd.Focus()
                    Case OpcaoPesquisaCliente.TELEFONE
                        gwTxtNome.Focus()
                End Select
            End If
            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Returns True whenever the card is a positive number and the lookup does not throw, whatever
    ''' it found. A digit string beyond Integer range passes IsNumeric but makes CInt throw, which
    ''' sends focus back to the card.
    ''' </summary>
    Public Function ConsultaCartaoGeradoOuValidado() As Boolean
        Try
            If IsNumeric(gwTxtCartao.txt.Text) = True Then
                If CInt(gwTxtCartao.txt.Text) > 0 Then
                    vendasFuncoes.PortariaConsultaCartaoGeradoOuValidado(CInt(gwTxtCartao.txt.Text))
                    gwCboDocumento.Focus()
                    Return True
                Else
                    gwCboDocumento.Focus()
                    Return False
                End If
            Else
                gwCboDocumento.Focus()
                Return False
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
            gwTxtCartao.Focus()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs NovoFormLoad when the form is shown and visible.
    ''' </summary>
    Private Sub frm_portaria_validacao_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub
    ''' <summary>
    ''' Closing is always cancelled. With PortariaAbrirTelaCadastro set and fechamentoSistema False,
    ''' answering Yes ends the whole process through End and No keeps the form open. With
    ''' fechamentoSistema True nothing else happens, and without the setting Fechar handles it.
    ''' </summary>
    Private Sub frm_portaria_validacao_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = True

        If configuracao.Geral.PortariaAbrirTelaCadastro = True Then
            If fechamentoSistema = False Then
                If MessageBox.Show("Você deseja realmente fechar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    End
                End If
            End If
        Else
            Fechar()
        End If
    End Sub
    ''' <summary>
    ''' F4 validates with receipt; when dependents are enabled, a validation that goes through links
    ''' them itself, and one that stops (a card already validated) links them as the F4 footer button does.
    ''' </summary>
    Private Sub frm_portaria_validacao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled by a validation in progress.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            PesquisaProduto()
        End If
        If e.KeyCode = Keys.F3 Then
            NovaValidacao()
        End If
        If e.KeyCode = Keys.F4 Then
            If Not ValidaCartaoGerado(True) AndAlso configuracao.Geral.PortariaVincularDependente = True Then
                VincularDependentes()
            End If
        End If
        If e.KeyCode = Keys.F5 Then
            ' F5 validates without asking for a receipt, as the confirm button does, though
            ' configuration may still force one.
            ValidaCartaoGerado()
        End If
        If e.KeyCode = Keys.F7 Then
            CancelaValidacao()
        End If
        If e.KeyCode = Keys.F9 Then
            BloquearDesbloquearCartao()
        End If
        If e.KeyCode = Keys.F12 Then
            BloqueiaCliente()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        ' Modifiers must equal Control alone, so Ctrl+Shift+G does not generate a card.
        If e.KeyCode = Keys.G AndAlso e.Modifiers = Keys.Control Then
            GerarCartao()
        End If
        If e.KeyCode = Keys.L AndAlso e.Modifiers = Keys.Control Then
            ' The table map opens only when table linking is enabled.
            If configuracao.Geral.PortariaVincularMesa = True Then
                AbrirMapaMesas()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Records the quantity field as the current keyboard sector in funcoesLocais.Teclado, as the
    ''' other GotFocus handlers do for their fields.
    ''' </summary>
    Private Sub txtQtd_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_QUANTIDADE

    End Sub

    Private Sub gwCboDocumento_GotFocus(sender As Object, e As EventArgs) Handles gwCboDocumento.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_TIPO_CADASTRO
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaValidacao()
    End Sub

    Private Sub btnProcuraProduto_Click(sender As Object, e As EventArgs) Handles btnProcuraProduto.Click
        PesquisaProduto()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        ValidaCartaoGerado()
    End Sub

    Private Sub btnCancelaValidacao_Click(sender As Object, e As EventArgs) Handles btnCancelaValidacao.Click
        CancelaValidacao()
    End Sub

    Private Sub btnBloqueiaCartao_Click(sender As Object, e As EventArgs) Handles btnBloqueiaCartao.Click
        BloquearDesbloquearCartao()
    End Sub

    Private Sub btnBloqueiaCliente_Click(sender As Object, e As EventArgs) Handles btnBloqueiaCliente.Click
        BloqueiaCliente()
    End Sub

    Private Sub btnGeraCartao_Click(sender As Object, e As EventArgs) Handles btnGeraCartao.Click
        GerarCartao()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' The card consult focuses the document combo, but when the table item is shown the focus goes
    ''' to the table instead.
    ''' </summary>
    Private Sub gwTxtCartao_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCartao.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaCartaoGeradoOuValidado()
            If lciTxtMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                gwTxtMesa.Focus()
            End If
        End If
    End Sub

    Private Sub gwTxtCartao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCartao.KeyPress
        ' Each typed character is replaced by what utilitarios.SomenteNumeros returns for the
        ' event.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtCartao_GotFocus(sender As Object, e As EventArgs) Handles gwTxtCartao.GotFocus
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.PORTARIA_VALIDACAO_CARTAO
    End Sub

    ''' <summary>
    ''' Enter on the document type moves to the document number.
    ''' </summary>
    Private Sub gwCboDocumento_KeyDown(sender As Object, e As KeyEventArgs) Handles gwCboDocumento.KeyDown
        If e.KeyCode = Keys.Enter Then

            gwTxtCpf.Focus()

        End If
    End Sub
End Class
