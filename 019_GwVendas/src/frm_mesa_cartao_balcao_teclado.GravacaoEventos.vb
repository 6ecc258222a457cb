' Drives the keyboard-based item entry on this sales form, which serves counter, table/card and
' delivery modules. ConsultaProduto looks up a typed code to show the product's description,
' price, unit and image. Scale barcodes go straight to GravaProduto. GravaProduto checks the entry
' against the current module, fills the shared vendasFuncoes.LancamentoDados record, and then
' either opens a special-product form or records the item through vendasFuncoes.GravaProdutoVenda.
' The key, timer and grid handlers route function keys and Ctrl/Ctrl+Shift shortcuts to the form's
' operations. Failures are logged through funcoesLocais.GravaErroGeral rather than rethrown.
Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function GravaProduto() As Boolean
        Try
            Dim qtd As Double = 0
            Dim formularioEspecialAberto As Boolean = False

            ' A launch terminal with module value 3 is refused before anything else is read: the
            ' sale is reset with NovaVenda and the function returns False.
            If (configuracao.Caixa.TerminalLancamento = True And (vendasFuncoes.LancamentoDados.Modulo = 3)) Then
                MessageBox.Show("Estação configurada apenas para lançamento de MESA\CARTÃO ou DELIVERY,operação cancelada!",
                                "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                NovaVenda()
                Return False
            End If
            ' A non-numeric product code returns False with no message, while a numeric code of
            ' zero or less shows an error and refocuses the code box.
            If (IsNumeric(txtCodigoProduto.Text)) Then
                codigoProdutoSelecionado = CDbl(txtCodigoProduto.Text)
                If codigoProdutoSelecionado <= 0 Then
                    MsgBox("Código do produto inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtCodigoProduto.Focus()
                    Return False
                End If
            Else
                Return False
            End If
            ' Quantity falls back to 1 when the box is non-numeric, zero or negative, so "-3" or
            ' an empty box both record one unit.
            If (IsNumeric(txtQtd.Text)) Then
                qtd = CDbl(txtQtd.Text)
                If qtd <= 0 Then
                    qtd = 1
                End If
            Else
                qtd = 1
            End If
            ' A fresh item list is created for every product entered, so nothing from a previous
            ' entry is carried into this one.
            vendasFuncoes.LancamentoDados.ListagemLancamento = New List(Of TorvaBex.cls_lancamento_itens)
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            ' The product must be found for the current store before module checks run, because
            ' later steps read its flags (Pizza, Combo, Hamburguer, Rodizio) from
            ' cadastro.Produtos.DadosGerais.
            If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then
                MsgBox("Produto não encontrado no cadastro!", MsgBoxStyle.Critical, "Cydarel")
                txtCodigoProduto.Focus()
                Return False
            End If
            ' Module decides which extra fields must be valid. Counter fills the attendant from
            ' the till opening, the delivery modules add no checks and leave the attendant
            ' untouched, table/card validates its visible fields, and any other module is
            ' rejected.
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case CytaRio.ModuloSistema.BALCAO
                    ' The map form is created on demand here so it can be hidden while counter
                    ' items are being entered.
                    If (IsNothing(form_mesa_cartao_botao_mapa)) Then
                        form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa
                    End If
                    ' On the counter the attendant is always the operator who opened the till.
                    vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                    If (form_mesa_cartao_botao_mapa.Visible = True) Then
                        form_mesa_cartao_botao_mapa.Visible = False
                    End If
                Case CytaRio.ModuloSistema.BALCAO_ENTREGA
                Case CytaRio.ModuloSistema.DELIVERY
                Case CytaRio.ModuloSistema.MESA, CytaRio.ModuloSistema.CARTAO
                    ' Table/card entries require a positive table or card number already stored in
                    ' LancamentoDados; it is not read from txtMesa here, only focused on failure.
                    If (vendasFuncoes.LancamentoDados.MesaCartao <= 0) Then
                        MsgBox("Mesa\Cartão não informado!", MsgBoxStyle.Critical, "Cydarel")
                        txtMesa.Focus()
                        Return False
                    End If

                    ' The delivery-table field is required only while its layout item is shown;
                    ' when hidden, EntregarMesa is forced to 0 so a value from an earlier entry is
                    ' not reused.
                    If (lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always) Then
                        If (Not IsNumeric(txtEntregarNaMesa.Text)) Then
                            MessageBox.Show("Necessário informar a mesa para entrega!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtEntregarNaMesa.Focus()
                            Return False
                        End If
                        ' IsNumeric alone would accept "0" or negative numbers, so this second
                        ' check rejects them.
                        If (CInt(txtEntregarNaMesa.Text) <= 0) Then
                            MessageBox.Show("Necessário informar a mesa para entrega!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtEntregarNaMesa.Focus()
                            Return False
                        End If
                        vendasFuncoes.LancamentoDados.EntregarMesa = CInt(txtEntregarNaMesa.Text)
                    Else
                        vendasFuncoes.LancamentoDados.EntregarMesa = 0
                    End If

                    ' Same rule as the delivery table: the seat position is required only while
                    ' its layout item is visible, otherwise it resets to 0.
                    If (lciPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always) Then
                        If (Not IsNumeric(txtPosicaoMesa.Text)) Then
                            MsgBox("Necessário informar a posição da Mesa,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtPosicaoMesa.Focus()
                            Return False
                        End If
                        If (CInt(txtPosicaoMesa.Text) <= 0) Then
                            MsgBox("Necessário informar a posição da Mesa,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtPosicaoMesa.Focus()
                            Return False
                        End If
                        vendasFuncoes.LancamentoDados.PosicaoMesa = CInt(txtPosicaoMesa.Text)
                    Else
                        vendasFuncoes.LancamentoDados.PosicaoMesa = 0
                    End If
                    ' With the attendant field visible, the typed code must be a positive number
                    ' and pass ConsultaDadosAtendente. The code then reads the attendant from
                    ' cadastro.Operadores, so it depends on that lookup leaving the operator
                    ' loaded. With the field hidden, the operator who opened the till is used, as
                    ' on the counter.
                    If (lciAtendente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always) Then
                        If (Not IsNumeric(txtCodigoAtendente.Text)) Then
                            MsgBox("Necessário informar o Atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtCodigoAtendente.Focus()
                            Return False
                        End If
                        If (CInt(txtCodigoAtendente.Text) <= 0) Then
                            MsgBox("Necessário informar o Atendente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtCodigoAtendente.Focus()
                            Return False
                        End If
                        If Not ConsultaDadosAtendente() Then
                            MsgBox("Atendente inválido!", MsgBoxStyle.Critical, "Cydarel")
                            txtCodigoAtendente.Focus()
                            Return False
                        End If
                        vendasFuncoes.LancamentoDados.CodigoAtendente = cadastro.Operadores.CodigoOperador
                        vendasFuncoes.LancamentoDados.NomeAtendente = cadastro.Operadores.NomeCompleto
                    Else
                        vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
                        vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                    End If
                Case Else
                    MsgBox("Módulo não homologado!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
            End Select

            ' Item-level fields are set only after every module check has passed, so a rejected
            ' entry leaves these values from the last successful one.
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = 0
            vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoSelecionado
            vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            ' The observation text is stripped of accents only when the combo is not empty, then
            ' single quotes are removed from it. For example, "sem cebola 'extra'" is stored as
            ' "sem cebola extra".
            vendasFuncoes.LancamentoDados.ObservacaoPedido = IIf(cmbObservacoes.Text <> "",
                                                                 utilitarios.RemoveAcentuacao(cmbObservacoes.Text,
                                                                                              False, False, 499, True, True, False, False, False),
                                                                 "")
            vendasFuncoes.LancamentoDados.ObservacaoPedido = vendasFuncoes.LancamentoDados.ObservacaoPedido.Replace("'", "")
            vendasFuncoes.LancamentoDados.Quantidade = qtd
            ' Items entered on this form are always tagged as whole products launched from the
            ' cashier sector.
            vendasFuncoes.LancamentoDados.SetorLancamentoPedido = TorvaBex.SetorLancamento.CAIXA
            vendasFuncoes.LancamentoDados.TipoProduto = TorvaBex.TipoProdutoVenda.INTEIRO

            ' With IgnorarProdutosEspeciais on, no special data is loaded and no special form
            ' opens, so every product is recorded directly below.
            If (configuracao.Caixa.IgnorarProdutosEspeciais = True) Then
            Else
                ' Loads the special-product data matching the product's flag, checking pizza
                ' first, then combo, then hamburger. A product with none of these flags loads its
                ' mandatory and additional items and recomputes PossuiItemVinculado, which the
                ' branch below tests.
                If (cadastro.Produtos.DadosGerais.Pizza = True) Then
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.PIZZA)
                ElseIf cadastro.Produtos.DadosGerais.Combo = True Then
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.COMBO)
                ElseIf (cadastro.Produtos.DadosGerais.Hamburguer = True) Then
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER)
                Else
                    cadastro.Produtos.CarregaProdutosObrigatorios(GwCadastro.OpcaoProdutosEspeciais.NaoFAZNADA)
                    cadastro.Produtos.CarregaProdutoAdicionais(GwCadastro.OpcaoProdutosEspeciais.NaoFAZNADA)
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.PIZZA)
                    cadastro.Produtos.DadosGerais.PossuiItemVinculado = cadastro.Produtos.VerificaItemVinculadoProdutoEspecial()
                End If
                ' Pizza and combo open their forms only when linked items exist, but hamburger
                ' opens its form regardless. Rodizio opens nothing yet is still treated as
                ' handled, so it is not recorded here. A plain product with linked items uses the
                ' hamburger form.
                If (cadastro.Produtos.DadosGerais.Pizza = True) And (cadastro.Produtos.DadosGerais.PossuiItemVinculado = True) Then
                    Me.AbreFormularioPizza(False, 0)
                    formularioEspecialAberto = True
                ElseIf (cadastro.Produtos.DadosGerais.Combo = True) And (cadastro.Produtos.DadosGerais.PossuiItemVinculado = True) Then
                    Me.AbreFormularioCombo(False, 0)
                    formularioEspecialAberto = True
                ElseIf (cadastro.Produtos.DadosGerais.Hamburguer = True) Then
                    Me.AbreFormularioHamburguer(False, 0)
                    formularioEspecialAberto = True
                ElseIf (cadastro.Produtos.DadosGerais.Rodizio = True) Then
                    formularioEspecialAberto = True
                Else
                    If (cadastro.Produtos.DadosGerais.PossuiItemVinculado = True) Then
                        Me.AbreFormularioHamburguer(False, 0)
                        formularioEspecialAberto = True
                    End If
                End If
            End If
            ' The direct record happens only when no special path was taken; a failure here
            ' returns False before the list is refreshed or the fields are cleared.
            If Not formularioEspecialAberto Then
                If Not vendasFuncoes.GravaProdutoVenda(TorvaBex.SetorLancamento.CAIXA, False, False) Then
                    MsgBox("Erro no lançamento do produto!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
            End If
            Try
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' After a successful entry the sold-items list is reloaded and the entry fields are
            ' cleared, ready for the next product.
            Call Me.CarregaListagemProdutosVendidos(True)
            Call Me.LimpaCamposLancamentoProduto(True)
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns False only for a non-numeric or non-positive code, and clears the fields in that
    ''' case. A scale barcode is recorded immediately. A code that is not found clears the display
    ''' but still returns True.
    ''' </summary>
    Public Function ConsultaProduto(ByVal codigoProdutoInformado As String) As Boolean
        Try
            If (IsNumeric(codigoProdutoInformado) = False) Then
                Call Me.LimpaCamposLancamentoProduto(False)
                Return False
            End If
            If (CDbl(codigoProdutoInformado) <= 0) Then
                Call Me.LimpaCamposLancamentoProduto(False)
                Return False
            End If

            ' When the scale-barcode parser accepts the code, the product code and quantity it
            ' extracted are written into the entry boxes and GravaProduto records them. True is
            ' returned whatever GravaProduto returns.
            If (funcoesLocais.TrataCodigoBarrasBalanca(codigoProdutoInformado)) Then
                txtCodigoProduto.Text = funcoesLocais.CodigoProdutoBarras
                txtQtd.Text = funcoesLocais.QtdProdutoBarras
                Call GravaProduto()
                Return True
            End If


            ' License data is loaded lazily the first time it is found empty, so the store id
            ' below can be read from its first client.
            If (licencaCadastro.Cliente.Count <= 0) Then
                licencaCadastro.ObterDadosLicenca()
            End If
            ' A failure to read the store id is swallowed, leaving IdLoja with whatever value it
            ' already had.
            Try
                cadastro.Produtos.IdLoja = licencaCadastro.Cliente(0).DadosFiscais.IdLoja
            Catch ex As Exception
                Debug.Print("")
            End Try

            ' The same typed text is set both as numeric product code and as reference code before
            ' the search.
            cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(codigoProdutoInformado)
            cadastro.Produtos.DadosGerais.CodigoDeReferencia = codigoProdutoInformado
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto() Then
                ' The description is shown in proper case and the price is formatted as Brazilian
                ' currency with two decimals.
                lblDescricaoProduto.Text = StrConv(cadastro.Produtos.DadosGerais.DescricaoProduto, VbStrConv.ProperCase)
                lblValorUnitario.Text = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda, True, 2)
                lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda
                Call Me.CarregaImagemProdutoBalcao(cadastro.Produtos.DadosGerais.ImagemCaminho)

                Call Me.CarregaObservacaoCadastrada()
            Else
                Call Me.LimpaCamposLancamentoProduto(False)
                ' Observations from a previously shown product are cleared so none can be picked
                ' for a code that was not found.
                cmbObservacoes.Properties.Items.Clear()
                Return True
            End If
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Runs the full form setup each time Shown fires while the form is visible.
    ''' </summary>
    Private Sub frm_mesa_cartao_balcao_teclado_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If (Me.Visible = True) Then
            Call Me.NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Every time the form becomes visible again, the module selection is reapplied, so switching
    ''' modules elsewhere takes effect on return. On first display this runs as well as the Shown
    ''' setup.
    ''' </summary>
    Private Sub frm_mesa_cartao_balcao_teclado_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If (Me.Visible = True) Then
            Call Me.TrocaDeModuloSelecao()
        End If
    End Sub

    ''' <summary>
    ''' Closing is always cancelled and shutdown goes through FinalizarSistema instead, the same
    ''' call Ctrl+Y makes, so the window never closes on its own.
    ''' </summary>
    Private Sub frm_mesa_cartao_balcao_teclado_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles Me.Closing
        e.Cancel = True
        Call FinalizarSistema(True)
    End Sub

    Private Sub frm_mesa_cartao_balcao_teclado_KeyDown(sender As Object, e As KeyEventArgs) _
        Handles Me.KeyDown
        Try
            ' Shortcuts are ignored entirely while the form is disabled.
            If (Me.Enabled = False) Then
                Exit Sub
            End If

            ' Function keys are checked without looking at modifiers, so Ctrl+F2 still opens the
            ' drawer.
            If (e.KeyCode = Keys.F2) Then
                Call AbrirGaveta()
            End If
            If (e.KeyCode = Keys.F3) Then
                Call NovaVenda()
            End If
            If (e.KeyCode = Keys.F4) Then
                Call DescontoProduto()
            End If
            If (e.KeyCode = Keys.F5) Then
                Call QuantidadePadrao()
            End If
            If (e.KeyCode = Keys.F6) Then
                Call Transferencia()
            End If
            If (e.KeyCode = Keys.F7) Then
                Call FechamntoConta()
            End If
            If (e.KeyCode = Keys.F9) Then
                Call RealizaRecebimento()
            End If
            If (e.KeyCode = Keys.F11) Then
                Call EditaProdutoEspecial()
            End If
            If (e.KeyCode = Keys.F12) Then
                Call ProcuraProduto()
            End If
            ' These tests compare Modifiers for equality with Control, so Ctrl+Shift+A does not
            ' open the calculator. Only the Ctrl+Shift block further down handles that
            ' combination.
            If (e.KeyCode = Keys.A AndAlso e.Modifiers = Keys.Control) Then
                Call Calculadora()
            End If
            If (e.KeyCode = Keys.B AndAlso e.Modifiers = Keys.Control) Then
                Call PreviaMovimento()
            End If
            If (e.KeyCode = Keys.C AndAlso e.Modifiers = Keys.Control) Then
                Call VisualizarCupons()
            End If
            If (e.KeyCode = Keys.D AndAlso e.Modifiers = Keys.Control) Then
                Call MenuFiscal()
            End If
            If (e.KeyCode = Keys.E AndAlso e.Modifiers = Keys.Control) Then
                Call ControleEsperaBalcao()
            End If
            If (e.KeyCode = Keys.F AndAlso e.Modifiers = Keys.Control) Then
                Call FechamentoCaixa()
            End If
            If (e.KeyCode = Keys.G AndAlso e.Modifiers = Keys.Control) Then
                Call Agrupar()
            End If
            If (e.KeyCode = Keys.H AndAlso e.Modifiers = Keys.Control) Then
                Call ContadorMoeda()
            End If
            If (e.KeyCode = Keys.I AndAlso e.Modifiers = Keys.Control) Then
                Call ControleDeSenha()
            End If
            If (e.KeyCode = Keys.J AndAlso e.Modifiers = Keys.Control) Then
                Call DesBloqueioLancamento()
            End If
            ' Ctrl+L creates the map form if it does not exist yet, but opens the map only when
            ' that form is already visible.
            If (e.KeyCode = Keys.L AndAlso e.Modifiers = Keys.Control) Then
                If (IsNothing(form_mesa_cartao_botao_mapa)) Then
                    form_mesa_cartao_botao_mapa = New frm_mesa_cartao_botao_mapa
                End If
                If (form_mesa_cartao_botao_mapa.Visible = True) Then
                    form_mesa_cartao_botao_mapa.AbreMapa()
                End If
            End If
            If (e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control) Then
                Call SelecaoModulos()
            End If
            If (e.KeyCode = Keys.N AndAlso e.Modifiers = Keys.Control) Then
                Call Tef()
            End If
            If (e.KeyCode = Keys.O AndAlso e.Modifiers = Keys.Control) Then
                Call ZerarSenhaBalcao()
            End If
            If (e.KeyCode = Keys.P AndAlso e.Modifiers = Keys.Control) Then
                Call ControlePendura()
            End If
            If (e.KeyCode = Keys.Q AndAlso e.Modifiers = Keys.Control) Then
                Call ZeraNumeroTerminal()
            End If
            If (e.KeyCode = Keys.R AndAlso e.Modifiers = Keys.Control) Then
                Call ControleRepique()
            End If
            If (e.KeyCode = Keys.S AndAlso e.Modifiers = Keys.Control) Then
                Call Desagrupar(False)
            End If
            If (e.KeyCode = Keys.T AndAlso e.Modifiers = Keys.Control) Then
                Call TrocoExtra()
            End If
            If (e.KeyCode = Keys.U AndAlso e.Modifiers = Keys.Control) Then
                Call ReimprimirFechamento()
            End If
            If (e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control) Then
                Call ResumoMovimentoSalao()
            End If
            If (e.KeyCode = Keys.X AndAlso e.Modifiers = Keys.Control) Then
                Call MaisMenu()
            End If
            If (e.KeyCode = Keys.Y AndAlso e.Modifiers = Keys.Control) Then
                Call FinalizarSistema(True)
            End If
            If (e.KeyCode = Keys.Z AndAlso e.Modifiers = Keys.Control) Then
                Call ResumoComissoesVendas()
            End If
            If (e.KeyCode = Keys.W AndAlso e.Modifiers = Keys.Control) Then
                Call PagamentoRetirada()
            End If
            ' Ctrl+Shift shortcuts check the Control and Shift flags, so an Alt also held would
            ' not block them.
            If (e.KeyCode = Keys.A And (e.Control = True AndAlso e.Shift = True)) Then
                Call AbreBloqueiCartao()
            End If
            If (e.KeyCode = Keys.E And (e.Control = True AndAlso e.Shift = True)) Then
                Call MapaConfiguracao()
            End If
            If (e.KeyCode = Keys.F And (e.Control = True AndAlso e.Shift = True)) Then
                Call ConsultaConsumoCliente()
            End If
            If (e.KeyCode = Keys.O And (e.Control = True AndAlso e.Shift = True)) Then
                Call PortariaGeraCartao()
            End If
            If (e.KeyCode = Keys.P And (e.Control = True AndAlso e.Shift = True)) Then
                Call CalculoParcial()
            End If
            If (e.KeyCode = Keys.V And (e.Control = True AndAlso e.Shift = True)) Then
                Call ValidacaoCartao()
            End If
            If (e.KeyCode = Keys.I And (e.Control = True AndAlso e.Shift = True)) Then
                Call AbreDetalhesDaVenda()
            End If
            If (e.KeyCode = Keys.N And (e.Control = True AndAlso e.Shift = True)) Then
                Call AbreTransferenciaPosicao(TorvaBex.SetorTransferenciaPosicaoEnum.SALAO)
            End If
            If (e.KeyCode = Keys.Q And (e.Control = True AndAlso e.Shift = True)) Then
                Call AbreTransferenciaPosicao(TorvaBex.SetorTransferenciaPosicaoEnum.EXPEDICAO)
            End If
            ' Escape starts a new sale, exactly like F3.
            If (e.KeyCode = Keys.Escape) Then
                Call NovaVenda()
            End If
            ' Numeric-keypad minus cancels the last product and keypad divide opens the pizza
            ' form; the main-keyboard minus and slash send different key codes and do nothing
            ' here.
            If (e.KeyCode = Keys.Subtract) Then
                Call CancelaUltimoProduto()
            End If
            If (e.KeyCode = Keys.Divide) Then
                Call AbreFormularioPizza(True, 0)
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick refreshes the displayed system time.
    ''' </summary>
    Private Sub tmrHoraAtual_Tick(sender As Object, e As EventArgs) Handles tmrHoraAtual.Tick
        Call HoraSistema()
    End Sub

    ''' <summary>
    ''' One-shot timer: it disables itself after the first tick, so the map button is set up once
    ''' per enabling.
    ''' </summary>
    Private Sub tmrBotaoMapa_Tick(sender As Object, e As EventArgs) Handles tmrBotaoMapa.Tick
        Call BotaoMapaSalao()
        tmrBotaoMapa.Enabled = False
    End Sub

    ''' <summary>
    ''' Not bound with Handles, so it only runs where it is attached by hand. The cast throws when
    ''' the event args are not KeyEventArgs, and that error is logged.
    ''' </summary>
    Private Sub eventoCheckListaProdutos(sender As Object, e As EventArgs)
        Try
            If (CType(e, KeyEventArgs).KeyData = Keys.Delete) Then
                Call ExcluiProduto(True)
            End If
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Grid keys: Tab returns focus to the product code box, Delete removes the selected item, and
    ''' keypad "*" edits the observation of an item already entered.
    ''' </summary>
    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        If (e.KeyCode = Keys.Tab) Then
            Me.txtCodigoProduto.Focus()
        End If
        If (e.KeyCode = Keys.Delete) Then
            Call ExcluiProduto(True)
        End If
        If (e.KeyCode = Keys.Multiply) Then 'Teclado numerico
            Call AlterarObservacaoProdutolancado()
        End If
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click

    End Sub
End Class
