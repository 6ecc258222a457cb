' Wires the delivery sales screen's keyboard shortcuts, footer buttons, grid events and field
' handlers to the order routines, and checks a phone number to pick or register the customer
' before an order starts. The phone flow runs ChecagemInicialFormulario, which settles on a
' customer code in cadastro.Cliente and then hands off to CarregaDadosGeraisDoPedido;
' CarregaDadosCliente turns that code into the labels and fee shown on screen. Shared state lives
' in module-level objects: cadastro.Cliente holds the current customer, and
' vendasFuncoes.LancamentoDados.Modulo records whether entry counts as Delivery or Balcao, which
' the phone check and two focus handlers rewrite. Item entry moves from txtCodigo to txtQtd and,
' depending on module and configuration, through cboObservacao before GravaProduto saves it.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Threading
Imports DevExpress.XtraGrid.Columns
Imports TorvaBex
Imports GwUtil
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports GwCadastro
Imports MireVel.Configuracao
Imports DevExpress.XtraGrid
Imports GwEstoque
Imports GwTef.TipoTefGw

Partial Public Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checa os dados no inicio do formulario como verificação de ddd ou telefone
    ''' </summary>
    ''' <returns></returns>
    Public Function ChecagemInicialFormulario() As Boolean
        ' Returns True only after a customer code is settled and CarregaDadosGeraisDoPedido
        ' succeeds; each rejection returns False after moving focus to the field to correct, and
        ' any exception is logged through GravaErroGeral and also gives False.
        Try
            Dim dtCliente As New DataTable
            ' A DDD that is empty or holds non-digits is replaced by the licence's fixed-line DDD,
            ' so the operator can type only the phone; IsNumeric("") is False, so a blank field
            ' takes that default.
            If Not IsNumeric(txtDdd.Text) Then
                txtDdd.Text = licenca.Cliente(0).DadosFiscais.DddFixo
            End If
            ' Length is checked after the fallback, so a licence DDD that is not two characters is
            ' rejected as well; "11" passes, while "1" or "123" stops with an error.
            If Len(txtDdd.Text) <> 2 Then
                MessageBox.Show("Ddd inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDdd.Focus()
                Return False
            End If
            ' An empty or non-numeric phone is treated as a counter sale: the module becomes
            ' Balcao and focus jumps to the product code, returning False without any message.
            If Not IsNumeric(txtTelefone.Text) Then
                vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Balcao
                txtCodigo.Focus()
                Return False
            End If
            ' The module is set to Delivery before the length check, so a rejected short phone still
            ' leaves the module as Delivery.
            vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery
            ' Eight characters is the minimum: "12345678" passes, "1234567" shows the error and
            ' keeps focus on the phone.
            If Len(txtTelefone.Text) < 8 Then
                MessageBox.Show("Telefone inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTelefone.Focus()
                Return False
            End If
            'Procura cliente por telefone,vê se existe e quantos existem.
            cadastro.Cliente.CodigoCliente = 0
            ' CodigoCliente was cleared just before, so a code left from an earlier customer
            ' cannot pass for a result of this search; DDD and phone are stored on the shared
            ' object as well as passed to the search.
            cadastro.Cliente.DddPesquisa = txtDdd.Text
            cadastro.Cliente.TelefonePesquisa = txtTelefone.Text
            dtCliente = cadastro.Cliente.PesquisaCliente(OpcaoPesquisaCliente.Telefone, txtTelefone.Text)
            'Caso não tenha cliente vindo do banco de dados
            If dtCliente.Rows.Count = 0 Then
                ' No match: the registration dialog opens modally, prefilled with DDD and phone; a
                ' non-zero CodigoCliente after it closes is taken as a saved customer, so closing
                ' it without one leaves 0 and aborts.
                cadastro.Cliente.CodigoCliente = 0
                form_cadastro_cliente.Enabled = True
                form_cadastro_cliente.txtDdd.Text = txtDdd.Text
                form_cadastro_cliente.txtTelefone.Text = txtTelefone.Text
                form_cadastro_cliente.ShowDialog()
                If cadastro.Cliente.CodigoCliente = 0 Then
                    Return False
                End If
            ElseIf dtCliente.Rows.Count > 1 Then
                ' Several customers share the phone: the operator picks one in the listing dialog,
                ' whose codigoCliente must be positive; 0 or a negative value counts as no choice.
                form_clientes_listagem.Enabled = True
                form_clientes_listagem.dtDadosListagem = dtCliente
                form_clientes_listagem.ShowDialog()
                If form_clientes_listagem.codigoCliente <= 0 Then
                    Return False
                Else
                    cadastro.Cliente.CodigoCliente = form_clientes_listagem.codigoCliente
                End If
            Else
                ' Exactly one match: its id column becomes the customer code without any dialog.
                cadastro.Cliente.CodigoCliente = dtCliente.Rows(0)("id")
            End If
            ' The order context is loaded only once a customer is fixed, and its result becomes
            ' this method's result.
            Return CarregaDadosGeraisDoPedido()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the customer area of the screen from cadastro.Cliente.CodigoCliente, which must
    ''' already be positive; returns False with a message when the code is missing or the record
    ''' cannot be loaded, and False after logging on any exception.
    ''' </summary>
    Public Function CarregaDadosCliente() As Boolean
        Try
            If cadastro.Cliente.CodigoCliente <= 0 Then
                MessageBox.Show("Código do cliente não foi informado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' The licence's store id is set before loading, so the lookup by code in
            ' CarregaVariavelCliente runs with this store's IdLoja.
            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            'Carrega variavels globais do sistema com dados do cliente
            If Not cadastro.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.Codigo) Then
                MessageBox.Show("Não foi possível carregar os dados do cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            txtAnotacao.Text = cadastro.Cliente.EnderecoAtivoReferencia
            lblNome.Text = StrConv(cadastro.Cliente.NomeCompleto, vbProperCase)
            ' Copying the code into LancamentoDados ties the order being entered to this customer.
            vendasFuncoes.LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente
            ' The customer's stored fee is shown only when the configuration is not
            ' EscolherTaxaExistente and the fee is above zero; otherwise txtTaxa keeps whatever
            ' text it already held.
            If configuracao.Geral.DeliveryOpcaoTaxaConfig <> MireVel.DeliveryOpcaoTaxaConfig.EscolherTaxaExistente Then
                If cadastro.Cliente.ValorTaxaEntrega > 0 Then
                    txtTaxa.Text = utilitarios.FormataMoedaBrasil(cadastro.Cliente.ValorTaxaEntrega, True, 2)
                End If
            End If
            ' vbProperCase capitalises each word: street "rua a", number "10", no complement,
            ' district "centro", city "sp" gives "Rua A 10, Centro, Sp"; a complement "apto 2"
            ' inserts ", Apto 2" after the number.
            lblEndereco.Text = StrConv(cadastro.Cliente.EnderecoAtivoEndereco & " " & cadastro.Cliente.EnderecoAtivoNumero &
                                       IIf(cadastro.Cliente.EnderecoAtivoComplemento <> "", ", " & cadastro.Cliente.EnderecoAtivoComplemento, "") & ", " & cadastro.Cliente.EnderecoAtivoBairro & ", " &
                                       cadastro.Cliente.EnderecoAtivoCidade, vbProperCase)
            lblCpf.Text = cadastro.Cliente.CpfCnpj
            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so NovoFormLoad runs once per
    ''' form instance, and only if the form is still visible then.
    ''' </summary>
    Private Sub frm_delivery_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    'Atalhos do Formulario
    Private Sub frm_delivery_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled every shortcut below is ignored.
        If Not Me.Enabled Then Return

        ' Each key is tested by its own If; F3 and Escape both start a new sale, and the footer
        ' buttons further down call these same routines.
        If e.KeyCode = Keys.F3 Then
            NovaVenda()
        End If

        If e.KeyCode = Keys.F5 Then
            FinalizaPedido()
        End If

        'Opcao do expedição
        If e.KeyCode = Keys.F8 Then
            Expedicao()
        End If

        'Botao Desconto
        If e.KeyCode = Keys.F4 Then Desconto()

        'Botao cancelar ultimo produto
        If e.KeyCode = Keys.Subtract Then CancelaUltimoProduto()

        'Opcao Pedidos
        If e.KeyCode = Keys.F7 Then PedidosRealizados()

        'Opcao Clientes
        If e.KeyCode = Keys.F6 Then AlterarDadosCliente()

        'Opção Pagamento
        If e.KeyCode = Keys.F9 Then RecebimentoPedido()

        'Procura Produtos
        If e.KeyCode = Keys.F12 Then ProcurarProduto()

        'Opção Pendura
        If e.KeyCode = Keys.P And e.Modifiers = Keys.Control Then ControleDePendura()

        If e.KeyCode = Keys.Escape Then NovaVenda()

        If e.KeyCode = Keys.F2 Then AbrirGaveta()

        If e.KeyCode = Keys.F11 Then RepetirPedido()

        ' e.Modifiers = Keys.Control matches plain Ctrl only, so Ctrl+Shift or Ctrl+Alt with these
        ' letters fires none of the combinations.
        If e.KeyCode = Keys.M And e.Modifiers = Keys.Control Then Selecaodemodulo()

        If e.KeyCode = Keys.N And e.Modifiers = Keys.Control Then NovoClienteMesmoTelefone()

        If e.KeyCode = (Keys.C) And e.Modifiers = Keys.Control Then VisualizarCupons()

        If e.KeyCode = (Keys.T) And e.Modifiers = Keys.Control Then TrocoExtra()

        If e.KeyCode = (Keys.O) And e.Modifiers = Keys.Control Then ZerarNumeroDeControle()

        If e.KeyCode = (Keys.F) And e.Modifiers = Keys.Control Then FecharCaixa()

        If e.KeyCode = (Keys.W) And e.Modifiers = Keys.Control Then PagamentoERetirada()

        If e.KeyCode = (Keys.R) And e.Modifiers = Keys.Control Then ControleDeRepique()

        If e.KeyCode = (Keys.U) And e.Modifiers = Keys.Control Then ReimprimirFechamento()

        If e.KeyCode = (Keys.A) And e.Modifiers = Keys.Control Then Calculadora()

        If e.KeyCode = (Keys.Z) And e.Modifiers = Keys.Control Then Comissoes()

        If e.KeyCode = (Keys.D) And e.Modifiers = Keys.Control Then PreviaMovimento()

        If e.KeyCode = (Keys.H) And e.Modifiers = Keys.Control Then HistoricoBina()

        If e.KeyCode = (Keys.B) And e.Modifiers = Keys.Control Then ProcurarCliente()

    End Sub

    Private Sub eventoCheckListaProdutos(sender As Object, e As EventArgs)
        Try
            ' The cast throws when e is not a KeyEventArgs, and that exception is caught and
            ' logged; Delete removes the item through ExcluiProduto(True), the same call the
            ' product grid uses.
            If CType(e, KeyEventArgs).KeyData = Keys.Delete Then
                ExcluiProduto(True)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub txtTelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDdd.KeyPress, txtTelefone.KeyPress
        ' Shared by the DDD and phone boxes: SomenteNumeros returns the character to keep, and
        ' assigning it back replaces the one typed.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtTelefone_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTelefone.KeyDown
        If e.KeyCode = Keys.Tab Then Return
        ' Enter runs the whole customer check; its Boolean result is not used here, since the
        ' method itself shows messages and moves focus.
        If e.KeyCode = Keys.Enter Then
            ChecagemInicialFormulario()
        End If
    End Sub

    Private Sub txtCodigo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyUp
        ' Runs on every key release, so the product search text is rechecked after each character
        ' typed in the code field.
        ValidaTextoProcuraProdutos()
    End Sub

    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        Try
            ' Until the code field holds a number only digits are accepted; after that the product
            ' data in cadastro.Produtos.DadosGerais decides whether a comma or point may be typed
            ' for a fractional quantity such as 0,5.
            If Not IsNumeric(txtCodigo.Text) Then
                e.KeyChar = utilitarios.SomenteNumeros(e)
                Return
                'SE O PRODUTO TEM QUANTIDADE FRACIONADA PERMITIMOS NUMEROS/VIRGULA/PONTO
            ElseIf cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
                e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtQtd.Text)
            Else
                e.KeyChar = utilitarios.SomenteNumeros(e)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter with a numeric code fetches the last order's note and moves on to quantity;
            ' Enter with an empty or non-numeric code finalises the whole order instead.
            If IsNumeric(txtCodigo.Text) Then
                ObterObsUltimoPedido()
                txtQtd.Focus()
            Else
                FinalizaPedido()
            End If
        End If
        If e.KeyCode = Keys.Tab Then
            ' Tab moves to the item grid only when it has rows; txtCodigo_PreviewKeyDown marks Tab
            ' as an input key so this branch is reached.
            If grdViewProdutos.RowCount > 0 Then
                grdViewProdutos.Focus()
            End If
        End If
        If e.KeyCode = Keys.Multiply Then
            ' On the numeric keypad, * records the note in the history and / opens the pizza
            ' builder, the same call btnPizza makes.
            GravaObservacaoHistorico()
        End If
        If e.KeyCode = Keys.Divide Then
            AbreFormularioPizza(True, 0)
        End If
    End Sub


    Private Sub txtQtd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter decides whether to stop at the note box first: Balcao follows FocarBalcao,
            ' Mesa follows FocarMesaCartao, and Delivery or any other module saves at once; e.g.
            ' Mesa with FocarMesaCartao False saves straight away.
            If vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Balcao Then
                If configuracao.Caixa.FocarBalcao = True Then
                    cboObservacao.Focus()
                Else
                    GravaProduto()
                End If
            ElseIf vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Mesa Then
                If configuracao.Caixa.FocarMesaCartao = True Then
                    cboObservacao.Focus()
                Else
                    GravaProduto()
                End If
            Else
                GravaProduto()
            End If
        End If
        If e.KeyCode = Keys.Multiply Then
            GravaObservacaoHistorico()
        End If
    End Sub

    Private Sub cboObservacao_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            GravaProduto()
        End If
    End Sub

    Private Sub txtQtd_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtd.EditValueChanged
        ' The subtotal is recomputed on every edit of the quantity, not only on Enter.
        CalculaSubTotalLancamentoProduto()
    End Sub

    Private Sub grdViewProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutos.KeyDown
        ' Space toggles the focused item's check, Delete removes it, Tab returns to the code field
        ' and * opens the note editor for that existing item.
        If e.KeyCode = Keys.Space Then
            HabilitaDesabilitaCheckProduto()
        End If
        If e.KeyCode = Keys.Delete Then
            ExcluiProduto(True)
        End If
        If e.KeyCode = Keys.Tab Then
            txtCodigo.Focus()
        End If
        If e.KeyCode = Keys.Multiply Then
            AbreObservacaoAlteracao()
        End If
    End Sub

    Private Sub grdViewProdutos_Click(sender As Object, e As EventArgs) Handles grdViewProdutos.Click
    End Sub

    Private Sub grdViewHistoricoPedido_Click(sender As Object, e As EventArgs) Handles grdViewHistoricoPedido.Click
        ' Clicking an order in the history loads its products into the detail grid.
        CarregaProdutosHistorico()
    End Sub

    Private Sub grdViewHistoricoPedido_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewHistoricoPedido.KeyUp
        ' Reloading on arrow key release makes the detail grid follow keyboard navigation as well
        ' as clicks.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutosHistorico()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FinalizaSistema()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        MinimizaSistema()
    End Sub
    Private Sub btnMenuElevado_Click(sender As Object, e As EventArgs) Handles btnMenuElevado.Click
        MenuElevado()
    End Sub

    Private Sub chkBtnOperacoes_Click(sender As Object, e As EventArgs) Handles chkBtnFuncoes.Click, chkBtnCaixa.Click, chkBtnOperacoes.Click
        ' TryCast yields Nothing instead of throwing if the sender is not a CheckButton, and that
        ' value is passed on as it is.
        Dim chk As CheckButton = TryCast(sender, CheckButton)
        AlteraImgemBotoesRodape(chk)
    End Sub

    Private Sub grdViewProdutos_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawColumnHeader
    End Sub

    Private Sub grdViewHistoricoProdutos_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdViewHistoricoProdutos.CustomDrawColumnHeader
    End Sub
    Private Sub grdViewHistoricoPedido_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdViewHistoricoPedido.CustomDrawColumnHeader
    End Sub

    Private Sub grdViewProdutos_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawCell
        ' Only the displayed text changes; the bound cell value is left as it is.
        If e.Column.FieldName = "valor_unitario" Then
            e.DisplayText = utilitarios.FormataMoedaBrasil(e.DisplayText, True, 2)
        End If
        ' Print status codes map to text: "1" Impresso, "0" Não Impresso, "2" Falhou; any other
        ' value keeps its default text.
        If e.Column.FieldName = "impressao" Then
            If e.CellValue = "1" Then
                e.DisplayText = "Impresso"
            End If
            If e.CellValue = "0" Then
                e.DisplayText = "Não Impresso"
            End If
            If e.CellValue = "2" Then
                e.DisplayText = "Falhou"
            End If
        End If
    End Sub

    Private Sub grdViewProdutos_RowStyle(sender As Object, e As RowStyleEventArgs) Handles grdViewProdutos.RowStyle
        ' Rows whose pedido_finalizado is 0 are drawn in red on light grey (249,249,249); other
        ' rows get black text on the default background. The view-wide HideSelectionRow colour is
        ' set per row, so it follows the row styled last.
        If grdViewProdutos.GetRowCellValue(e.RowHandle, "pedido_finalizado") = 0 Then
            grdViewProdutos.Appearance.HideSelectionRow.ForeColor = Color.Red
            e.Appearance.BackColor = Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
            e.Appearance.ForeColor = Color.Red
        Else
            grdViewProdutos.Appearance.HideSelectionRow.ForeColor = Color.Black
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

    Private Sub grdViewHistoricoProdutos_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdViewHistoricoProdutos.CustomDrawCell
    End Sub

    Private Sub tmrHoraSistema_Tick(sender As Object, e As EventArgs) Handles tmrHoraSistema.Tick
        ' Each tick refreshes the clock through HoraSistema.
        HoraSistema()
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        If e.KeyChar < "0"c And e.KeyChar < "9"c And Not e.KeyChar = ChrW(Keys.Back) Then
            If e.KeyChar < "A"c And e.KeyChar > "Z"c And Not e.KeyChar = ChrW(Keys.Back) Then
                If e.KeyChar < "a"c And e.KeyChar > "z"c And Not e.KeyChar = ChrW(Keys.Back) Then
                    e.Handled = True
                End If
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub cboObservacao_KeyDown_1(sender As Object, e As KeyEventArgs) Handles cboObservacao.KeyDown
        Dim resultadoObservacao As String
        ' Enter saves the item with the note currently in the combo.
        If e.KeyCode = Keys.Enter Then
            GravaProduto()
        End If
        ' * opens the note editor only when the code is numeric, seeding it with the product code
        ' and the current text; the returned text replaces the combo's.
        If e.KeyCode = Keys.Multiply And IsNumeric(txtCodigo.Text) Then
            resultadoObservacao = funcoesLocais.ObservacaoAbreTelaEdicao(CLng(txtCodigo.Text), 0,
                                                                         cboObservacao.Text)
            cboObservacao.Text = resultadoObservacao
        End If
        ' ColarTexto appends clipboard text with every line break as CRLF: "a\r\nb\nc" becomes
        ' "a\nb\nc" and then "a\r\nb\r\nc". SuppressKeyPress stops the combo from also handling
        ' the keystroke, so the text is not pasted twice.
        If e.KeyCode = Keys.V AndAlso e.Modifiers = Keys.Control Then
            ColarTexto()
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtTaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxa.KeyPress
        ' Only characters acceptable in a money value are kept, judged against what txtTaxa
        ' already holds.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtTaxa.Text)
    End Sub
    Private Sub txtTaxa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTaxa.KeyDown
        ' Enter saves the typed delivery fee.
        If e.KeyCode = Keys.Enter Then
            GravaTaxaEntrega()
        End If
    End Sub

    Private Sub txtCodigo_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles txtCodigo.PreviewKeyDown
        ' 9 is the value of Keys.Tab. Setting IsInputKey keeps Tab from moving focus along the tab
        ' order, so txtCodigo_KeyDown also sees it; the grid focus here mirrors that handler.
        If e.KeyCode = 9 Then
            e.IsInputKey = True
            If grdViewProdutos.RowCount > 0 Then
                grdViewProdutos.Focus()
            End If
        End If
    End Sub

    Private Sub grdViewProdutos_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewProdutos.RowCellStyle
    End Sub


    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        Try
            ' The module is re-derived from the phone each time the code field gets focus: a
            ' numeric phone means Delivery, anything else means Balcao. Errors here are swallowed
            ' without logging.
            If Not IsNumeric(txtTelefone.Text) Then
                vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Balcao
            Else
                vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery
            End If
        Catch ex As Exception

        End Try
    End Sub

    '#Criação dos eventos dos botoes do footer
    Private Sub btnNovaVenda_Click(sender As Object, e As EventArgs) Handles btnNovaVenda.Click
        ' btnNovaVenda matches F3 and Escape in frm_delivery_KeyDown; the other footer buttons
        ' below map to their shortcuts the same way.
        NovaVenda()
    End Sub

    Private Sub btnFinalizarPedido_Click(sender As Object, e As EventArgs) Handles btnFinalizarPedido.Click
        FinalizaPedido()
    End Sub

    Private Sub btnExpedicao_Click(sender As Object, e As EventArgs) Handles btnExpedicao.Click
        Expedicao()
    End Sub

    Private Sub btnDisconto_Click(sender As Object, e As EventArgs) Handles btnDisconto.Click
        Desconto()
    End Sub

    Private Sub btnCancelarUltimo_Click(sender As Object, e As EventArgs) Handles btnCancelarUltimo.Click
        CancelaUltimoProduto()
    End Sub

    Private Sub btnPedidos_Click(sender As Object, e As EventArgs) Handles btnPedidos.Click
        PedidosRealizados()
    End Sub

    Private Sub btnConsultarProdutos_Click(sender As Object, e As EventArgs) Handles btnConsultarProdutos.Click
        ProcurarProduto()
    End Sub

    Private Sub btnObservacoes_Click(sender As Object, e As EventArgs) Handles btnObservacoes.Click
        Dim resultadoObservacao As String
        Try
            ' With a numeric code in the field the note belongs to the product being entered;
            ' otherwise the note of an item already in the grid is edited.
            If IsNumeric(txtCodigo.Text) Then
                resultadoObservacao = funcoesLocais.ObservacaoAbreTelaEdicao(CLng(txtCodigo.Text), 0,
                                                                             cboObservacao.Text)
                cboObservacao.Text = resultadoObservacao
            Else
                AbreObservacaoAlteracao()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub btnReceber_Click(sender As Object, e As EventArgs) Handles btnReceber.Click
        RecebimentoPedido()
    End Sub

    Private Sub btnAdicionarCliente_Click(sender As Object, e As EventArgs) Handles btnAdicionarCliente.Click
        NovoClienteMesmoTelefone()
    End Sub

    Private Sub btnPendura_Click(sender As Object, e As EventArgs) Handles btnPendura.Click
        ControleDePendura()
    End Sub

    Private Sub btnPizza_Click(sender As Object, e As EventArgs) Handles btnPizza.Click
        ' Same call as the / key in the code field.
        AbreFormularioPizza(True, 0)
    End Sub

    Private Sub btnVisualizarCupons_Click(sender As Object, e As EventArgs) Handles btnVisualizarCupons.Click
        VisualizarCupons()
    End Sub

    Private Sub btnTrocoExtra_Click(sender As Object, e As EventArgs) Handles btnTrocoExtra.Click
        TrocoExtra()
    End Sub

    Private Sub BtnZerarNumeroControle_Click(sender As Object, e As EventArgs) Handles BtnZerarNumeroControle.Click
        ZerarNumeroDeControle()
    End Sub

    Private Sub btnFecharCaixa_Click(sender As Object, e As EventArgs) Handles btnFecharCaixa.Click
        FecharCaixa()
    End Sub

    Private Sub btnPagamentoRetirada_Click(sender As Object, e As EventArgs) Handles btnPagamentoRetirada.Click
        PagamentoERetirada()
    End Sub

    Private Sub btnControlarRepique_Click(sender As Object, e As EventArgs) Handles btnControlarRepique.Click
        ControleDeRepique()
    End Sub

    Private Sub BtnReimprimirFechamento_Click(sender As Object, e As EventArgs) Handles BtnReimprimirFechamento.Click
        ReimprimirFechamento()
    End Sub
    Private Sub btnCalculadora_Click(sender As Object, e As EventArgs) Handles btnCalculadora.Click
        Calculadora()
    End Sub
    Private Sub btnComissoes_Click(sender As Object, e As EventArgs) Handles btnComissoes.Click
        Comissoes()
    End Sub

    Private Sub btnAlterarQtd_Click(sender As Object, e As EventArgs) Handles btnAlterarQtd.Click
        ' AlterarQuantidade is reached only through this button; frm_delivery_KeyDown has no
        ' shortcut for it.
        AlterarQuantidade()
    End Sub

    Private Sub btnProcurarCliente_Click(sender As Object, e As EventArgs) Handles btnProcurarCliente.Click
        ProcurarCliente()
    End Sub

    Private Sub btnHistoricoBina_Click(sender As Object, e As EventArgs) Handles btnHistoricoBina.Click
        HistoricoBina()
    End Sub

    Private Sub btnRepetirPedido_Click(sender As Object, e As EventArgs) Handles btnRepetirPedido.Click
        RepetirPedido()
    End Sub

    Private Sub btnAbrirGaveta_Click(sender As Object, e As EventArgs) Handles btnAbrirGaveta.Click
        AbrirGaveta()
    End Sub

    Private Sub btnBloqueiaCliente_Click(sender As Object, e As EventArgs)
        ' The blocking dialog is created on first use and the same instance is shown on later
        ' clicks.
        If IsNothing(form_cliente_bloqueio) Then form_cliente_bloqueio = New frm_clientes_bloqueio
        form_cliente_bloqueio.ShowDialog()
    End Sub

    Private Sub btnSelecaoDeModulos_Click(sender As Object, e As EventArgs) Handles btnSelecaoDeModulos.Click
        Selecaodemodulo()
    End Sub

    Private Sub btnEditarCliente_Click(sender As Object, e As EventArgs) Handles btnEditarCliente.Click
        AlterarDadosCliente()
    End Sub

    Private Sub txtTelefone_GotFocus(sender As Object, e As EventArgs) Handles txtTelefone.GotFocus
        ' Focusing the phone always switches to Delivery, even before anything is typed.
        vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery
    End Sub

    Private Sub tmrChecagem_Tick(sender As Object, e As EventArgs) Handles tmrChecagem.Tick
        Try
            ' The timer is stopped while the spool check runs so the next tick cannot start a
            ' second check over it; it is restarted on success and on failure, and failures are
            ' not logged.
            tmrChecagem.Enabled = False

            funcoesLocais.SpoolChecagemImpressaoPendente(Me)

            tmrChecagem.Enabled = True
        Catch ex As Exception
            tmrChecagem.Enabled = True
        End Try
    End Sub

    Private Sub txtAnotacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAnotacao.KeyDown
        ' Enter leaves the annotation box; the loss of focus that follows fires
        ' txtAnotacao_LostFocus, so the note is saved.
        If e.KeyCode = Keys.Enter Then
            txtCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ativação automatica de anotacao
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txtAnotacao_LostFocus(sender As Object, e As EventArgs) Handles txtAnotacao.LostFocus
        ' Saving on LostFocus covers every way of leaving the field: Enter, Tab or a click
        ' elsewhere.
        AlteraHistoricoAnotacao()
    End Sub

    Private Sub btnResumoDeMovimento_Click(sender As Object, e As EventArgs) Handles btnResumoDeMovimento.Click
        PreviaMovimento()
    End Sub

    'Metodo criado para colar o item do clipboard no combo
    Private Sub ColarTexto()
        'verifica se tem algum item no clipboard
        If Clipboard.ContainsText() = True Then
            'adiciona o item do clipboard no combo
            cboObservacao.Text += Clipboard.GetText.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            'coloca a seleção do texto em sua ultima posição
            cboObservacao.SelectionStart = cboObservacao.Text.Length + 1
        End If
    End Sub

    Private Sub cboObservacao_MouseDown(sender As Object, e As MouseEventArgs) Handles cboObservacao.MouseDown
        'verifica se o botao direito do mouse foi precionado
        If e.Button = MouseButtons.Right Then
            ' Any earlier menu is disposed before a new one is built, so repeated right-clicks do
            ' not pile up menus.
            If cboObservacao.ContextMenuStrip IsNot Nothing Then cboObservacao.ContextMenuStrip.Dispose()
            'cria o menu
            cboObservacao.ContextMenuStrip = New ContextMenuStrip
            ' ColarTexto takes no parameters; VB's relaxed delegate conversion lets it serve as
            ' the item's click handler.
            Dim mnuColar As ToolStripMenuItem = New ToolStripMenuItem("Colar", Nothing, AddressOf ColarTexto)
            'adiciona o item no menu
            cboObservacao.ContextMenuStrip.Items.Add(mnuColar)
            'exibi o menu
            cboObservacao.ContextMenuStrip.Show(Cursor.Position)
        End If
    End Sub
End Class
