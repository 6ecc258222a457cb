' Handles the customer and discount steps of the sale payment form. It opens the discount screen
' and shows or hides the identification, voucher and value fields by payment type. It also finds
' the customer for PENDURA, CORTESIA or counter identification through a search dialog, a phone or
' CPF lookup, or an NFC card. cadastro.Cliente is shared state: callers set IdLoja from the first
' license entry and set CodigoCliente or CpfCnpj, then CarregaVariavelCliente fills the rest. A
' loaded customer's balance and limit go to the labels, and GravaFormaPagamento(False) records the
' payment.
Imports GwCadastro
Imports GwDllNFC
Imports CytaRio
Imports TorvaBex

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the discount screen for the current sale, then refreshes totals and posted receipts so
    ''' they include any discount applied.
    ''' </summary>
    Public Sub DescontoProduto()
        Try
            Dim comanda As String = ""
            Dim token As String = ""
            ' Two guards: the user's access level must allow discounts, and the total with service
            ' must be positive, so a zero sale never reaches the dialog.
            If funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.PedidoDesconto) = False Then Exit Sub
            If vendasFuncoes.LancamentoDados.TotalComServico <= 0 Then Exit Sub
            ' VerificaPerfil checks against these three properties, so they must be set before
            ' calling it.
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Operadores.SetorPermissao = GwOffice.EnumGw.DescricaoPerfilEnum.PedidoDesconto
            cadastro.Operadores.ModuloSistema = 1
            ' When the current profile fails the check, the login screen lets another operator
            ' authenticate. The method stops unless ConfirmacaoSenha comes back True.
            If cadastro.Operadores.VerificaPerfil(False) = False Then
                cadastro.Operadores.AbreTelaLogin()
                If cadastro.Operadores.ConfirmacaoSenha = False Then Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Abrindo formulário de desconto!", OperacoesFormularioEnum.OpcaoEscolhida, 21, 0, 0)
            ' Balcão and undefined sales pass the first row's "mesa" cell of tlvMesasCartoes as
            ' the identifier. An empty grid ends the method without opening the screen. Other
            ' modules pass an empty identifier.
            If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao Or vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Indefinido Then
                If Me.tlvMesasCartoes.RowCount > 0 Then
                    vendasFuncoes.AbreDesconto(token, vendasFuncoes.LancamentoDados.Modulo, Me.tlvMesasCartoes.GetRowCellValue(0, "mesa"))
                Else
                    Exit Sub
                End If
            Else
                vendasFuncoes.AbreDesconto(token, vendasFuncoes.LancamentoDados.Modulo, "")
            End If
            ' Reloaded after the discount screen closes so the value field and receipt list show
            ' the updated amounts.
            Call CarregaValoresVendas()
            Call CarregaRecebimentosLancados()
            Call txtValor.Focus()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time a payment type is chosen. It first clears the balance, limit, identification
    ''' text and Recebimento.CodigoCliente, so a customer from the previous selection is never
    ''' carried over.
    ''' </summary>
    Public Sub HabilitaCampoPenduraCortesia()
        Try
            Me.lblSaldoCliente.Text = "0,00"
            Me.lblLimiteCliente.Text = "0,00"
            Me.txtIdentificacao.Text = ""
            vendasFuncoes.Recebimento.CodigoCliente = 0
            ' With an empty grid or no focused row, the labels are cleared but field visibility
            ' stays as it was.
            If Me.tvFormasPagamento.RowCount > 0 Then
                Dim drlinha As DataRow = Me.tvFormasPagamento.GetFocusedDataRow
                If IsNothing(drlinha) Then Exit Sub
                ' PENDURA and CORTESIA show identification, customer search and value. VOUCHER
                ' shows only the voucher field and hides value. Any other type shows only the
                ' value field.
                If drlinha("tipo").ToString() = "PENDURA" Or drlinha("tipo").ToString() = "CORTESIA" Then
                    Me.lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciProcuraCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciVoucherFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    If drlinha("tipo").ToString() = "PENDURA" Then
                        'PAGAMENTO PENDURA
                    Else
                        'CORTESIA
                    End If
                ElseIf drlinha("tipo").ToString() = "VOUCHER" Then
                    Me.lciVoucherFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciProcuraCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    Me.lciIdentificacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciProcuraCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciVoucherFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.lciValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer search dialog modally. Only a positive CodigoCliente afterwards leads to
    ''' loading the customer.
    ''' </summary>
    Public Sub AbreConsultaCliente(Optional ByVal opcao As String = "")
        Try
            Me.lblSaldoCliente.Text = "0,00"
            Me.lblLimiteCliente.Text = "0,00"
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            form_pesquisa_cliente.ShowDialog()
            If cadastro.Cliente.CodigoCliente > 0 Then
                If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.Codigo) Then
                    ' "IDENTIFICACAO" fills the counter contact fields. Any other option,
                    ' including the default empty string, shows balance and limit and records the
                    ' payment.
                    Select Case opcao
                        Case "IDENTIFICACAO"
                            Me.txtDdd.Text = cadastro.Cliente.DddAtivo
                            Me.txtCelular.Text = cadastro.Cliente.TelefoneAtivo
                            Me.txtCpf.Text = cadastro.Cliente.CpfCnpj
                            Me.txtNome.Text = cadastro.Cliente.Nome
                        Case Else
                            Me.lblSaldoCliente.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2)
                            Me.lblLimiteCliente.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimitePendura, True, 2)
                            Call GravaFormaPagamento(False)
                    End Select
                Else
                    MsgBox("Não foi possível localizar o cliente com o código: " & cadastro.Cliente.CodigoCliente, MsgBoxStyle.Critical, "Cydarel")
                    Me.txtIdentificacao.Focus()
                End If
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a card serial from the NFC reader and maps it to a customer code. It returns 0 when no
    ''' card is read, the card has no record, the card is blocked, the customer fails to load, or an
    ''' exception occurs. Callers treat 0 as no customer.
    ''' </summary>
    Public Function ObtemNumeroCartaoNfc() As Long
        Try
            ' The NFC helper is created on first use and reused on later calls.
            If IsNothing(GwNfcFuncoes) Then GwNfcFuncoes = New GwDllNFC.Funcoes
            Dim serialCard As String = GwNfcFuncoes.GetNumberCard
            If String.IsNullOrEmpty(serialCard) Then Return 0

            Dim dtInfo As DataTable = GwNfcFuncoes.ObterDadosPorCartao(serialCard)
            If dtInfo.Rows.Count > 0 Then
                ' A cartao_bloqueado value of 1 shows the block reason, time and operator and
                ' returns 0. Any other value continues.
                If CInt(dtInfo.Rows(0)("cartao_bloqueado")) = 1 Then
                    MessageBox.Show(
                    "Cartão bloqueado!" & vbCrLf &
                    "Motivo: " & dtInfo.Rows(0)("motivo_bloqueio") & vbCrLf &
                    "Data: " & dtInfo.Rows(0)("datahora_bloqueio") & vbCrLf &
                    "Operador: " & dtInfo.Rows(0)("nome_operador"),
                    "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                Else
                    vendasFuncoes.LancamentoDados.tokenCliente = serialCard
                    cadastro.Cliente.CodigoCliente = CInt(dtInfo.Rows(0)("codigo_cliente"))
                    If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.Codigo) Then
                        ' On success the same code goes to Recebimento.CodigoCliente and is
                        ' returned. The card serial is kept as tokenCliente.
                        vendasFuncoes.Recebimento.CodigoCliente = cadastro.Cliente.CodigoCliente
                        Return cadastro.Cliente.CodigoCliente
                    Else
                        MessageBox.Show("Cliente não encontrado no cadastro!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return 0
                    End If
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Finds the customer for a PENDURA or CORTESIA payment from the identification text. It then
    ''' loads that customer, shows balance and limit, and records the payment.
    ''' </summary>
    Public Sub LocalizaClientePenduraCortesia()
        Try
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' Non-numeric text, including empty, skips the phone search. If received equals total
            ' (for example 50,00 of 50,00), the receipt is finalized. Otherwise (for example 30,00
            ' of 50,00) an NFC card is read, and a zero result ends the method.
            If Not IsNumeric(Me.txtIdentificacao.Text) Then
                If vendasFuncoes.Recebimento.TotalRecebimento = vendasFuncoes.LancamentoDados.TotalComServico Then
                    Call BaixaRecebimento(False, False, True, False)
                    Exit Sub
                Else
                    Dim nfc As Long = ObtemNumeroCartaoNfc()
                    If nfc > 0 Then
                        cadastro.Cliente.CodigoCliente = CInt(nfc)
                    Else
                        Exit Sub
                    End If
                End If
            Else
                If _clientes.Count <= 0 And Me.txtIdentificacao.Text = "" Then
                    MsgBox("Necessário informar a identificação do cliente!", MsgBoxStyle.Critical, "Cydarel")
                    Me.txtIdentificacao.Focus()
                    Exit Sub
                Else
                    Dim dt As New DataTable
                    ' Numeric text is searched as a telephone after RemoveAcentuacao. No match
                    ' warns and refocuses. One match uses its "id". Several matches open a picker.
                    dt = cadastro.Cliente.PesquisaCliente(OpcaoPesquisaCliente.Telefone, utilitarios.RemoveAcentuacao(Me.txtIdentificacao.Text, False, True, 0L, False, False, False, False, False))
                    If dt.Rows.Count = 0 Then
                        MsgBox("Cliente não encontrado no cadastro!", MsgBoxStyle.Critical, "Cydarel")
                        Me.txtIdentificacao.Focus()
                        Exit Sub
                    ElseIf dt.Rows.Count > 1 Then
                        ' The listing form is created once and reused. Its data is replaced before
                        ' each display, and a non-positive choice means the user picked nobody, so
                        ' the method stops.
                        If IsNothing(form_clientes_listagem) Then
                            form_clientes_listagem = New frm_clientes_listagem
                        End If
                        form_clientes_listagem.dtDadosListagem = dt
                        form_clientes_listagem.ShowDialog()
                        If form_clientes_listagem.codigoCliente > 0 Then
                            cadastro.Cliente.CodigoCliente = form_clientes_listagem.codigoCliente
                        Else
                            Exit Sub
                        End If
                    Else
                        cadastro.Cliente.CodigoCliente = CInt(dt.Rows(0)("id"))
                    End If
                End If
            End If
            If cadastro.Cliente.CodigoCliente > 0 Then
                If cadastro.Cliente.CodigoCliente > 0 Then
                    If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.Codigo) Then
                        Me.lblSaldoCliente.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.Saldo, True, 2)
                        Me.lblLimiteCliente.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.LimitePendura, True, 2)
                        ' _clientes is emptied so that it holds only the customer just loaded.
                        Me._clientes.Clear()
                        Me._clientes.Add(cadastro.Cliente)
                        Call GravaFormaPagamento(False)
                    Else
                        MsgBox("Não foi possível localizar o cliente com o código: " & cadastro.Cliente.CodigoCliente, MsgBoxStyle.Critical, "Cydarel")
                        Me.txtIdentificacao.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' The calculator form is created once with this form's vendasFuncoes and reused. Only a
    ''' confirmed result replaces txtValor, formatted as Brazilian currency with two decimals.
    ''' </summary>
    Public Sub Calculadora()
        Try
            If IsNothing(form_calculadora) Then
                form_calculadora = New frm_calculadora With {.vendasFuncoes = vendasFuncoes}
            End If
            form_calculadora.ShowDialog()
            If form_calculadora.ConfirmacaoResultado Then
                Me.txtValor.Text = utilitarios.FormataMoedaBrasil(form_calculadora.valorConfirmacao, True, 2)
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the calculator: a reused coin counter whose confirmed total, formatted to
    ''' two decimals, overwrites the value field.
    ''' </summary>
    Public Sub AbreContadorMoedas()
        Try
            If IsNothing(form_contador_moedas) Then
                form_contador_moedas = New frm_contador_moeda
            End If
            form_contador_moedas.ShowDialog()
            If form_contador_moedas.confirmacaoValor Then
                Me.txtValor.Text = utilitarios.FormataMoedaBrasil(form_contador_moedas.valorConfirmado, True, 2)
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Identifies the counter customer by phone (default) or CPF and fills name and CPF when found.
    ''' Every exit moves focus to the number of people field if it is visible and enabled, otherwise
    ''' to the payment grid.
    ''' </summary>
    Public Sub ConsultaClienteIdentificacaoBalcao(Optional ByVal opcaoConsulta As OpcaoPesquisaCliente = OpcaoPesquisaCliente.Telefone)
        Try
            ' License data is loaded when the list is empty, because the store id is read from its
            ' first entry.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            Select Case opcaoConsulta
                Case OpcaoPesquisaCliente.Telefone
                    ' A non-numeric DDD is replaced by the store's fixed DDD. A non-numeric
                    ' cellphone skips the lookup entirely.
                    If IsNumeric(Me.txtDdd.Text) = False Then Me.txtDdd.Text = licenca.Cliente(0).DadosFiscais.DddFixo
                    If IsNumeric(Me.txtCelular.Text) = False Then
                        If Me.lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And Me.txtNumeroPessoas.Enabled = True Then
                            txtNumeroPessoas.Focus()
                        Else
                            Me.tvFormasPagamento.Focus()
                        End If
                        Exit Sub
                    Else
                        ' The cellphone must be exactly 9 characters. For example, "912345678"
                        ' passes and "12345678" is rejected with the field refocused.
                        If Len(Me.txtCelular.Text) <> 9 Then
                            MsgBox("Telefone celular inválido!", MsgBoxStyle.Critical, "Cydarel")
                            Me.txtCelular.Focus()
                            Exit Sub
                        End If
                    End If
                    cadastro.Cliente.DddPesquisa = Me.txtDdd.Text
                    cadastro.Cliente.TelefonePesquisa = Me.txtCelular.Text
                    ' The phone lookup returns the customer code directly. A non-positive result
                    ' leaves the name and CPF fields untouched.
                    cadastro.Cliente.CodigoCliente = cadastro.Cliente.PesquisaClientePeloContatoTelefones(False, False)
                Case OpcaoPesquisaCliente.Cpf
                    If IsNumeric(Me.txtCpf.Text) = False Then
                        If Me.lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And Me.txtNumeroPessoas.Enabled = True Then
                            txtNumeroPessoas.Focus()
                        Else
                            Me.tvFormasPagamento.Focus()
                        End If
                        Exit Sub
                    End If
                    cadastro.Cliente.CpfCnpj = Me.txtCpf.Text
                    ' A failed CPF or CNPJ load ends the method. On success, the code set by that
                    ' load leads to the reload by code below.
                    If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CPF_CNPJ) = False Then
                        If Me.lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And Me.txtNumeroPessoas.Enabled = True Then
                            txtNumeroPessoas.Focus()
                        Else
                            Me.tvFormasPagamento.Focus()
                        End If
                        Exit Sub
                    End If
            End Select
            ' The reload by code fills NomeCompleto and the stored CpfCnpj, which replaces
            ' whatever was typed.
            If cadastro.Cliente.CodigoCliente > 0 Then
                If cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.Codigo) Then
                    Me.txtNome.Text = cadastro.Cliente.NomeCompleto
                    Me.txtCpf.Text = cadastro.Cliente.CpfCnpj
                End If
            End If
            If Me.lciNumeroPessoas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always And Me.txtNumeroPessoas.Enabled = True Then
                txtNumeroPessoas.Focus()
            Else
                Me.tvFormasPagamento.Focus()
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
