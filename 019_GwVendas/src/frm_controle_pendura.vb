' Implements the pendura screen for one customer. Picking a customer through the search dialog
' sets the shared `cadastro.Cliente.CodigoCliente`. Every other action reads that code. The screen
' then shows the name, limit and balance with colour coding, fills a tile grid with the pendura
' history, and fills a second grid with the products of the focused history entry. Credit, debit,
' settlement, statement and prepaid-card actions open modal dialogs and then reload the history.
' Product loading overwrites the shared `vendasFuncoes` sale context and restores parts of it.
' `CarregaHistoricoPendura` must run before `CarregaListagemProdutos`, because the products come
' from the focused history row.
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports GwContoles
Imports GwFormControles

Public Class frm_controle_pendura
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The dialog forms live in shared variables and are created only when none exists yet, so
        ' later calls from this and other screens reuse the same instances.
        If IsNothing(form_recebimento) Then
            form_recebimento = New frm_recebimento_venda
        End If
        If IsNothing(form_pesquisa_cliente) Then
            form_pesquisa_cliente = New frm_pesquisa_cliente
        End If

        'Add any initialization after the InitializeComponent() call.
        configuracao.MelhoraPerfomance(Me)
    End Sub

    ''' <summary>
    ''' carrega o formulario de pendura
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            ' The leading spaces are part of the title text as it is displayed.
            tituloForm.lblTituloBrancoSuperior.Text = "   Pendura"
            ' The form is hidden rather than closed by Fechar, so each showing starts from a
            ' cleared state and no earlier customer's data is left behind.
            LimpaFormulario()
            AlteraCoresCampo()
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' limpa o formulario de pendura
    ''' </summary>
    Public Sub LimpaFormulario()
        Try
            ' A code of 0 is how "no customer selected" is represented. IncluiCreditoCliente,
            ' AbreExtratoCliente, AbreGerenciadorCartoesPrepago and AbreFormularioAcertoDebito all
            ' check this before doing anything.
            cadastro.Cliente.CodigoCliente = 0
            lblNome.Text = ""
            lblLimite.Text = "0,00"
            lblSaldo.Text = "0,00"
            ' The labels were just reset, so this recolours them from their new text.
            AlteraCoresCampo()
            grdControlPendura.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' altera as cores dos campos de limite e saldo
    ''' </summary>
    Public Sub AlteraCoresCampo()
        Try
            ' The label holds formatted text, so IsNumeric guards the comparison on the next line,
            ' which converts the text to a number implicitly. Zero counts as non-negative and is
            ' shown green, a negative value is shown red, and text that does not parse gets
            ' neutral black on white.
            If IsNumeric(lblLimite.Text) Then
                If lblLimite.Text >= 0 Then
                    lblLimite.ForeColor = Color.White
                    lblLimite.BackColor = Color.DarkGreen
                Else
                    lblLimite.ForeColor = Color.White
                    lblLimite.BackColor = Color.DarkRed
                End If
            Else
                lblLimite.ForeColor = Color.Black
                lblLimite.BackColor = Color.White
            End If

            ' The balance label follows the same rule as the limit: non-negative is green,
            ' negative is red, non-numeric is black on white.
            If IsNumeric(lblSaldo.Text) Then
                If lblSaldo.Text >= 0 Then
                    lblSaldo.ForeColor = Color.White
                    lblSaldo.BackColor = Color.DarkGreen
                Else
                    lblSaldo.ForeColor = Color.White
                    lblSaldo.BackColor = Color.DarkRed
                End If
            Else
                lblSaldo.ForeColor = Color.Black
                lblSaldo.BackColor = Color.White
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' fecha o formulario de pendura
    ''' </summary>
    Public Sub Fechar()
        ' Sale variables are cleared and the form is hidden, not disposed, so the instance and its
        ' grids survive until the next Shown event runs NovoFormLoad.
        funcoesLocais.LimpaVariaveisVenda(True)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' abre o formulario de procura de cliente
    ''' </summary>
    Public Sub AbreProcuraCliente()
        Try
            ' Clearing first means that if the search dialog is closed without a choice, the code
            ' stays 0 and the screen stays empty.
            LimpaFormulario()
            cadastro.Cliente.CodigoCliente = 0
            ' The store id is taken from the first licence entry. The search dialog returns its
            ' choice by setting cadastro.Cliente.CodigoCliente.
            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            form_pesquisa_cliente.ShowDialog()

            ' A code still at 0 here means no customer was picked, so the labels are left cleared.
            If cadastro.Cliente.CodigoCliente > 0 Then
                If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.Codigo) Then
                    ' The name gets the company's name when the customer is linked to one. For
                    ' "JURIDICA" customers it also gets the linked-customer count in parentheses.
                    ' That count comes from an async call blocked on with
                    ' GetAwaiter().GetResult(), so the UI thread waits for it.
                    Me.lblNome.Text = cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & IIf(cadastro.Cliente.CodigoEmpresaPendura <> 0, " Empresa: " & cadastro.Cliente.RazaoSocialEmpresaPendura, "") & IIf(cadastro.Cliente.TipoCliente = "JURIDICA", " (" & vendasFuncoes.Pendura.PenduraQtdClientesVinculadosEmpresa(cadastro.Cliente.CodigoCliente).GetAwaiter().GetResult() & ")", "")
                    ' A customer linked to a company shows the group limit. An unlinked one
                    ' (CodigoEmpresaPendura = 0) shows their own limit.
                    Me.lblLimite.Text = utilitarios.FormataMoedaBrasil(IIf(cadastro.Cliente.CodigoEmpresaPendura <> 0, cadastro.Cliente.LimiteGrupoPendura, cadastro.Cliente.LimitePendura), True, 2)
                    If cadastro.Cliente.TipoPessoaEnum = GwCadastro.TipoPessoaEnum.Juridica Then
                        lblSaldo.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Cliente.Saldo), True, 2)
                    Else
                        lblSaldo.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Cliente.Saldo), True, 2)
                    End If
                    AlteraCoresCampo()
                Else
                    MsgBox("Não foi possível localizar o cliente com o código: " & cadastro.Cliente.CodigoCliente, vbCritical, "Cydarel")
                End If
            End If

            ' These run even when no customer was picked. With code 0 the history load only clears
            ' the grids, and the product load exits because the history grid has no rows.
            CarregaHistoricoPendura()
            CarregaListagemProdutos()
            utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' carrega historico de pendura
    ''' </summary>
    Public Sub CarregaHistoricoPendura()
        Try

            ' Clearing first means an exception or a missing customer leaves empty grids rather
            ' than another customer's data.
            grdControlPendura.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing

            cadastro.Cliente.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            If cadastro.Cliente.CodigoCliente > 0 Then
                ' Reloading the customer here refreshes limit and balance after the credit, debit
                ' and settlement dialogs. If the reload fails, the labels keep their previous text
                ' but the history below is still loaded for the code.
                If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.Codigo) Then
                    Me.lblNome.Text = cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome & IIf(cadastro.Cliente.CodigoEmpresaPendura <> 0, " Empresa: " & cadastro.Cliente.RazaoSocialEmpresaPendura, "") & IIf(cadastro.Cliente.TipoCliente = "JURIDICA", " (" & vendasFuncoes.Pendura.PenduraQtdClientesVinculadosEmpresa(cadastro.Cliente.CodigoCliente).GetAwaiter().GetResult() & ")", "")
                    Me.lblLimite.Text = utilitarios.FormataMoedaBrasil(IIf(cadastro.Cliente.CodigoEmpresaPendura <> 0, cadastro.Cliente.LimiteGrupoPendura, cadastro.Cliente.LimitePendura), True, 2)
                    If cadastro.Cliente.TipoPessoaEnum = GwCadastro.TipoPessoaEnum.Juridica Then
                        lblSaldo.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Cliente.Saldo), True, 2)
                    Else
                        lblSaldo.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Cliente.Saldo), True, 2)
                    End If
                    AlteraCoresCampo()
                End If
                ' The pendura helper takes the customer code as state, and CarregaListagemPendura
                ' reads it from there.
                vendasFuncoes.Pendura.CodigoCliente = cadastro.Cliente.CodigoCliente
                grdControlPendura.DataSource = vendasFuncoes.Pendura.CarregaListagemPendura()
                ' Focusing the last row picks the entry that CarregaListagemProdutos will show
                ' when callers run it next.
                If tvPendura.RowCount > 0 Then
                    tvPendura.FocusedRowHandle = tvPendura.RowCount - 1
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' carrega produtos da venda
    ''' </summary>
    Public Sub CarregaListagemProdutos()
        ' Saved so the shared module can be put back once the products grid is bound, and the
        ' module, order number and customer code put back if loading fails.
        Dim modulo = vendasFuncoes.LancamentoDados.Modulo
        ' The order number is kept as text here and as a number in LancamentoDados, so both forms
        ' are saved separately.
        Dim numeroPedidoMovimento = vendasFuncoes.Movimento.NumeroPedido
        Dim numeroPedidoLancamento = vendasFuncoes.LancamentoDados.NumeroPedido
        Dim codigoClienteLancamento = vendasFuncoes.LancamentoDados.CodigoCliente
        Try

            Dim rwListagemPendura As DataRow
            Dim tbProdutos As New DataTable

            grdControlProdutos.DataSource = Nothing

            ' Exiting here, before any shared value is changed, needs no restore; only the
            ' products grid has been cleared.
            If tvPendura.RowCount <= 0 Then
                Exit Sub
            End If

            rwListagemPendura = tvPendura.GetFocusedDataRow

            If IsNothing(rwListagemPendura) Then
                Exit Sub
            End If

            ' On success only Modulo is put back at the end. Movimento.NumeroPedido and
            ' LancamentoDados.NumeroPedido and CodigoCliente keep the focused entry's values
            ' afterwards.
            vendasFuncoes.Movimento.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            vendasFuncoes.Movimento.NumeroPedido = rwListagemPendura.Item("numero_pedido").ToString
            ' A non-numeric numero_pedido or cod_cliente throws here and goes to the outer Catch,
            ' which restores all four saved values.
            vendasFuncoes.LancamentoDados.NumeroPedido = CDbl(rwListagemPendura.Item("numero_pedido").ToString)
            vendasFuncoes.LancamentoDados.CodigoCliente = Integer.Parse(rwListagemPendura.Item("cod_cliente").ToString)

            ' The table or card number is only looked up when the current module is Mesa or
            ' Cartao. The lookup is tried with False and then True, and if both return 0 or less
            ' the module becomes Delivery. In any other module, MesaCartao keeps whatever value it
            ' already had.
            If vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa Or vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao Then
                vendasFuncoes.LancamentoDados.MesaCartao = vendasFuncoes.MesaObterNumeroMesaPeloNumeroPedido(rwListagemPendura.Item("numero_pedido").ToString, False)
                If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                    vendasFuncoes.LancamentoDados.MesaCartao = vendasFuncoes.MesaObterNumeroMesaPeloNumeroPedido(rwListagemPendura.Item("numero_pedido").ToString, True)
                End If
                If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
                End If
            End If

            ' The row's own "modulo" column then overrides the module when it holds one of these
            ' four values. Any other text leaves the module as decided above.
            Select Case rwListagemPendura.Item("modulo").ToString
                Case "BALCAO" : vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
                Case "MESA" : vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Mesa
                Case "CARTAO" : vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Cartao
                Case "DELIVERY" : vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            End Select

            Try
                ' With no table or card number the module is forced to Balcao whatever was chosen
                ' above. For example, a row with modulo "MESA" and MesaCartao 0 is queried as
                ' Balcao.
                If vendasFuncoes.LancamentoDados.MesaCartao <= 0 Then
                    vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
                End If
                ' Products are first read from the GW_VENDAS table, filtered by the order number.
                ' The empty Catch means a failure here leaves tbProdutos as the empty table
                ' created above, which triggers the fallback that follows.
                tbProdutos = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, TorvaBex.OrdenacaoProdutosVendidos.Lancamento, False, False, True, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.SemAgrupamento, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.Todos, "", False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "AND numero_pedido='" & vendasFuncoes.Movimento.NumeroPedido & "'", False, False, 0, True, True)
            Catch ex As Exception

            End Try
            ' When the first table returns no rows (or failed), the same query runs against
            ' GW_VENDAS_ACUMULADO. An exception there is not swallowed and reaches the outer
            ' Catch.
            If tbProdutos.Rows.Count <= 0 Then
                tbProdutos = vendasFuncoes.CarregaVendaRealizadaListagem(True, False, TorvaBex.OrdenacaoProdutosVendidos.Lancamento, False, False, True, False, True, False, TorvaBex.opcaoAgrupamentoProdutosVendidos.SemAgrupamento, False, False, True, TorvaBex.OpcaoSmsProdutoVendidos.Todos, "", False, TorvaBex.OpcaoTabelaProdutosVendidosEnum.GW_VENDAS_ACUMULADO, "AND numero_pedido='" & vendasFuncoes.Movimento.NumeroPedido & "'", False, False, 0, True, True)
            End If

            grdControlProdutos.DataSource = tbProdutos
            ' Only the module is restored after a successful bind. The order number and customer
            ' code keep the focused entry's values.
            vendasFuncoes.LancamentoDados.Modulo = modulo
        Catch ex As Exception
            ' On failure, all four saved shared values are put back before the error is logged.
            vendasFuncoes.LancamentoDados.Modulo = modulo
            vendasFuncoes.Movimento.NumeroPedido = numeroPedidoMovimento
            vendasFuncoes.LancamentoDados.NumeroPedido = numeroPedidoLancamento
            vendasFuncoes.LancamentoDados.CodigoCliente = codigoClienteLancamento
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' realiza lancamento de credito no cliente
    ''' </summary>
    Public Sub IncluiCreditoCliente()
        ' Declared outside the Try so the Catch can restore the module.
        Dim modulo As CytaRio.ModuloSistema
        Try
            modulo = vendasFuncoes.LancamentoDados.Modulo
            ' A customer must be selected. The message box stops the action instead of opening the
            ' receiving dialog with code 0.
            If cadastro.Cliente.CodigoCliente <= 0 Then
                MessageBox.Show("Necessário selecionar o cliente!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The code is kept locally and written back after the dialog, so the reload that
            ' follows uses this customer even if the dialog changes the shared record.
            Dim codigoCliente As Integer = cadastro.Cliente.CodigoCliente
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            If IsNothing(form_recebimento) Then
                form_recebimento = New frm_recebimento_venda
            End If

            ' The order number is zeroed and the module set to Balcao before GeraNumeroPedido, so
            ' the credit entry gets a fresh order number generated under the Balcao module.
            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Balcao
            vendasFuncoes.GeraNumeroPedido()

            ' These two fields put the shared receiving form into pendura-credit mode for this
            ' customer. They are reset right after the modal closes so the next use of that
            ' instance is a normal receipt.
            form_recebimento.baixaCreditoPendura = True
            form_recebimento.codigoClienteCreditoPendura = cadastro.Cliente.CodigoCliente
            form_recebimento.ShowDialog()
            form_recebimento.baixaCreditoPendura = False
            form_recebimento.codigoClienteCreditoPendura = 0

            cadastro.Cliente.CodigoCliente = codigoCliente

            ' History and products are reloaded to show the new credit, and only then are the
            ' order number and module reset to their earlier state.
            CarregaHistoricoPendura()
            CarregaListagemProdutos()
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            vendasFuncoes.LancamentoDados.Modulo = modulo
        Catch ex As Exception
            ' On failure the module is restored, the order number zeroed and the credit-mode flag
            ' turned off before logging.
            vendasFuncoes.LancamentoDados.Modulo = modulo
            vendasFuncoes.LancamentoDados.NumeroPedido = 0
            form_recebimento.baixaCreditoPendura = False
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' carrega formulario para inclusão de um acerto ou debito
    ''' </summary>
    Public Sub AbreFormularioAcertoDebito(opercao As OperacaoPedura)
        Try
            ' Without a selected customer the call does nothing and shows no message.
            If cadastro.Cliente.CodigoCliente > 0 Then

                If IsNothing(form_pendura_acerto_debito) Then
                    form_pendura_acerto_debito = New frm_pendura_debito_acerto
                End If

                ' The operation (DEBITO or ACERTO) is passed through a field before the modal
                ' opens. Only the history is reloaded afterwards, not the products grid.
                form_pendura_acerto_debito.operacao = opercao
                form_pendura_acerto_debito.ShowDialog()

                CarregaHistoricoPendura()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Abre o formulario de cadastro de cliente
    ''' </summary>
    Public Sub AbreFormularioCadastroCliente()

        Try
            ' Customer registration goes through the touch sale form's CadastroGeral with the
            ' customer profile, creating that form only if it does not exist yet.
            If IsNothing(form_mesa_cartao_balcao_touch) Then
                form_mesa_cartao_balcao_touch = New frm_mesa_cartao_balcao_touch
            End If

            form_mesa_cartao_balcao_touch.CadastroGeral(GwOffice.EnumGw.DescricaoPerfilEnum.ClienteNewControls)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' imprime pendura
    ''' </summary>
    Public Sub ImprimirPendura()
        Try
            Dim rwListagemPendura As DataRow

            ' Printing uses the focused history entry's order number, and it does nothing when the
            ' grid is empty or nothing is focused.
            If tvPendura.RowCount <= 0 Then
                Exit Sub
            End If

            rwListagemPendura = tvPendura.GetFocusedDataRow

            If IsNothing(rwListagemPendura) Then
                Exit Sub
            End If

            vendasFuncoes.ImprimirPendura(rwListagemPendura.Item("numero_pedido").ToString, False, 42)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' abre extrato do cliente
    ''' </summary>
    Public Sub AbreExtratoCliente()
        Try
            ' The statement dialog gets no customer argument; it is shown only when a customer is
            ' selected in the shared record.
            If cadastro.Cliente.CodigoCliente <= 0 Then
                Exit Sub
            End If
            If IsNothing(form_pendura_extrato) Then
                form_pendura_extrato = New frm_pendura_extrato
            End If
            form_pendura_extrato.ShowDialog()
            funcoesLocais.FocaFormulario(Me)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Abre Gerenciador de cartões pre pago
    ''' </summary>
    Public Sub AbreGerenciadorCartoesPrepago()

        Try

            If cadastro.Cliente.CodigoCliente <= 0 Then
                Exit Sub
            End If

            ' The customer models are fetched by the shared code, and the first entry is handed to
            ' the card dialog.
            Dim objCliente As List(Of GwOffice.Models.gw_clientes) = cadastro.Cliente.ObterClientesModel(GwCadastro.OpcaoPesquisaCliente.Codigo)

            ' A new dialog is built each time, after disposing the previous one, so it is bound to
            ' the current customer and opening operator. Because the field is WithEvents, the
            ' keyboard handler at the end of this class reattaches to each new instance.
            If Not IsNothing(form_prepago_cartoes) Then
                form_prepago_cartoes.Dispose()
            End If
            form_prepago_cartoes = New GwDllNFC.frm_vinculacao(objCliente(0), vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)
            form_prepago_cartoes.Owner = Me
            form_prepago_cartoes.ShowDialog()

            ' On touch screens the keyboard that the description handler may have opened is hidden
            ' once the card dialog closes.
            If vendasFuncoes.Abertura.ETelaTouch = True Then
                If Not IsNothing(form_teclado_alfa_804_222) Then
                    form_teclado_alfa_804_222.Hide()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try

    End Sub

    ''' <summary>
    ''' carrega o formulario ao ser exibido
    ''' </summary>
    Private Sub frm_controle_pendura_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Loading runs only when the form is actually visible at the Shown event.
        If Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_controle_pendura_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled.
        If Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            LimpaFormulario()
        End If
        If e.KeyCode = Keys.F5 Then
            AbreProcuraCliente()
        End If
        If e.KeyCode = Keys.F6 Then
            IncluiCreditoCliente()
        End If
        If e.KeyCode = Keys.F7 Then
            AbreFormularioAcertoDebito(OperacaoPedura.DEBITO)
        End If
        If e.KeyCode = Keys.F8 Then
            AbreFormularioAcertoDebito(OperacaoPedura.ACERTO)
        End If
        If e.KeyCode = Keys.F9 Then
            AbreExtratoCliente()
        End If
        If e.KeyCode = Keys.F10 Then
            AbreGerenciadorCartoesPrepago()
        End If
        If e.KeyCode = Keys.I AndAlso e.Modifiers = Keys.Control Then
            ImprimirPendura()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.N AndAlso (Control.ModifierKeys = Keys.Control) Then
            AbreFormularioCadastroCliente()
        End If

    End Sub

    Private Sub btnFechar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    Private Sub btnLimpar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        LimpaFormulario()
    End Sub

    Private Sub btnProcurar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreProcuraCliente()
    End Sub

    Private Sub btnCredito_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        IncluiCreditoCliente()
    End Sub

    ''' <summary>
    ''' Clicking the history grid reloads the products for whichever entry is focused after the
    ''' click.
    ''' </summary>
    Private Sub grdControlPendura_Click(sender As System.Object, e As System.EventArgs) Handles grdControlPendura.Click
        CarregaListagemProdutos()
    End Sub

    Private Sub grdControlPendura_KeyUp(sender As System.Object, e As KeyEventArgs) Handles grdControlPendura.KeyUp
        ' KeyUp is used so the arrow key has already moved the focused row before the products are
        ' reloaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaListagemProdutos()
        End If
    End Sub

    Private Sub btnDebito_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreFormularioAcertoDebito(OperacaoPedura.DEBITO)
    End Sub

    Private Sub btnAcerto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AbreFormularioAcertoDebito(OperacaoPedura.ACERTO)
    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ImprimirPendura()
    End Sub

    Private Sub tvPendura_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvPendura.ItemCustomize
        Try
            ' Deleted entries ("excluido" = "1") are dark red whatever their type. Other entries
            ' are coloured by tipo_operacao: CREDITO green, ACERTO orange, DEBITO salmon.
            If tvPendura.GetRowCellValue(e.RowHandle, "excluido").ToString = "1" Then
                e.Item.AppearanceItem.Normal.BackColor = Color.DarkRed
                e.Item.AppearanceItem.Normal.ForeColor = Color.White
            Else
                If tvPendura.GetRowCellValue(e.RowHandle, "tipo_operacao").ToString = "CREDITO" Then
                    e.Item.AppearanceItem.Normal.BackColor = Color.DarkGreen
                    e.Item.AppearanceItem.Normal.ForeColor = Color.White
                    ' For credit, settlement and debit tiles, elements 8 and 9 are blanked. Any
                    ' other operation type keeps the default colours and has elements 7 to 9
                    ' blanked.
                    e.Item.Elements(8).Text = ""
                    e.Item.Elements(9).Text = ""

                ElseIf tvPendura.GetRowCellValue(e.RowHandle, "tipo_operacao").ToString = "ACERTO" Then
                    e.Item.AppearanceItem.Normal.BackColor = System.Drawing.Color.DarkOrange
                    e.Item.AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
                    e.Item.Elements(8).Text = ""
                    e.Item.Elements(9).Text = ""

                ElseIf tvPendura.GetRowCellValue(e.RowHandle, "tipo_operacao").ToString = "DEBITO" Then
                    e.Item.AppearanceItem.Normal.BackColor = System.Drawing.Color.DarkSalmon
                    e.Item.AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
                    e.Item.Elements(8).Text = ""
                    e.Item.Elements(9).Text = ""

                Else
                    e.Item.Elements(7).Text = ""
                    e.Item.Elements(8).Text = ""
                    e.Item.Elements(9).Text = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        LimpaFormulario()
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        AbreProcuraCliente()
    End Sub

    Private Sub btnCreditoNew_Click(sender As Object, e As EventArgs) Handles btnCreditoNew.Click
        IncluiCreditoCliente()
    End Sub

    Private Sub btnDebitoNew_Click(sender As Object, e As EventArgs) Handles btnDebitoNew.Click
        AbreFormularioAcertoDebito(OperacaoPedura.DEBITO)
    End Sub

    Private Sub btnAcertoSaldoNew_Click(sender As Object, e As EventArgs) Handles btnAcertoSaldoNew.Click
        AbreFormularioAcertoDebito(OperacaoPedura.ACERTO)
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnImprimirNew_Click_1(sender As Object, e As EventArgs) Handles btnImprimirNew.Click
        ImprimirPendura()
    End Sub

    Private Sub btnNovoCliente_Click(sender As Object, e As EventArgs) Handles btnNovoCliente.Click
        AbreFormularioCadastroCliente()
    End Sub

    Private Sub btnExtrato_Click(sender As Object, e As EventArgs) Handles btnExtrato.Click
        AbreExtratoCliente()
    End Sub

    Private Sub btnPrePago_Click(sender As Object, e As EventArgs) Handles btnPrePago.Click
        AbreGerenciadorCartoesPrepago()
    End Sub


    ''' <summary>
    ''' Holds the current prepaid-card dialog, which AbreGerenciadorCartoesPrepago replaces on each
    ''' opening. WithEvents lets the description click handler attach to it.
    ''' </summary>
    Private WithEvents form_prepago_cartoes As GwDllNFC.frm_vinculacao

    ''' <summary>
    ''' Abre o teclado alfanumerico
    ''' </summary>
    ''' <param name="sender"></param>
    Private Sub txtDescricao_cartaoPrePago(sender As GwFormControles.GwTextComLinha30) Handles form_prepago_cartoes.gwTxtDescricao_ClickE
        ' The on-screen keyboard is only opened on touch screens, and it is created once and
        ' reused.
        If vendasFuncoes.Abertura.ETelaTouch = True Then
            If IsNothing(form_teclado_alfa_804_222) Then
                form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            End If

            Dim frmPai As Form = sender.txt.FindForm
            ' The keyboard goes to the text box's position on the screen, which takes its
            ' containers and the form's title bar into account.
            funcoesLocais.Teclado.AbrirTecladoAlfaNumericoAvulso(sender.txt, sender.txt.PointToScreen(Point.Empty), False)

        End If
    End Sub

End Class
