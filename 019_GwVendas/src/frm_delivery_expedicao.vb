' Dispatch screen for delivery orders: the operator picks an order in the orders grid and a
' courier in the couriers grid, then Expedicao confirms, optionally emits the fiscal receipt, asks
' for the printouts, notifies the external ordering app and records the dispatch. Both grids are
' refilled from vendasFuncoes and cadastro through CarregaPedidos and CarregaEntregadores, with
' the search box filtering orders. Expedicao passes the chosen order to the other calls through
' the shared vendasFuncoes.LancamentoDados, not as arguments, so those fields must be filled
' first. Baixar opens the shared form_recebimento to take payment for the focused order.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports TorvaBex
Public Class frm_delivery_expedicao

#Region "Atributos"
    ''' <summary>
    ''' Created on demand by ExpedicaoAppExterno and cleared at the end of its normal path, so each
    ''' external dispatch starts with a fresh instance.
    ''' </summary>
    Dim monitorPedido As GwDllMonitorPedido.FuncoesApp.Funcoes
#End Region

#Region "Atributos Publicos"
    ''' <summary>
    ''' When above zero on load, NovoFormLoad uses it as the search text so the grid opens filtered
    ''' to that control number; Fechar resets it to zero.
    ''' </summary>
    Public numeroControleBaixa As Integer = 0
    ''' <summary>
    ''' Only reset here, by Fechar; nothing in this class reads it.
    ''' </summary>
    Public codigoClienteBaixa As Integer = 0
#End Region

    Public Sub New()

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()

        ' form_recebimento is shared outside this class: it is created only if absent, because
        ' Expedicao calls its EmissaoCupomFiscal and Baixar shows it as a dialog.
        If IsNothing(form_recebimento) Then
            form_recebimento = New frm_recebimento_venda
        End If

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        configuracao.MelhoraPerfomance(Me)
    End Sub
    ''' <summary>
    ''' Runs from the Shown handler. NovaExpedicao comes first because it sets the store id on
    ''' cadastro.Operadores, and CarregaEntregadores later loads from that object. With
    ''' numeroControleBaixa = 57, the orders grid loads once unfiltered and then again filtered by
    ''' "57".
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            btnBaixar.btn.Text = "Baixar" & Chr(13) + Chr(10) & "(F5)"
            btnBaixar.btn.ImageOptions.Image = My.Resources.RecebimentoPadrao

            ' The label slot stays hidden unless the register has a label printer; EmissaoEtiqueta
            ' checks the same flag, so the shortcut is blocked too.
            If configuracao.Caixa.Etiquetadora Then
                lciEtiqueta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            NovaExpedicao()
            CarregaPedidos()
            CarregaEntregadores()

            If numeroControleBaixa > 0 Then
                ' The Integer is turned into text implicitly. Because the text is not empty,
                ' EditValueChanged will not reload, so the explicit CarregaPedidos below is
                ' needed.
                txtProcura.Text = numeroControleBaixa
                CarregaPedidos()
            End If

            OcultaBtnTerminalLancamento()

            ' Focus goes to the first order when there is one, so arrow keys and Enter work at
            ' once; with no orders, it goes to the search box.
            If tvPedido.RowCount > 0 Then
                tvPedido.FocusedRowHandle = 0
                tvPedido.Focus()
            Else
                txtProcura.Select()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub OcultaBtnTerminalLancamento()
        Try

            ' Hiding the slot also disables F5, because Baixar exits while lciBaixar is hidden.
            If configuracao.Caixa.TerminalLancamento Then
                lciBaixar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Public Sub CarregaEntregadores()
        Try

            grdControlEntregador.DataSource = cadastro.Operadores.CarregaGridListaOperadores(GwCadastro.TipoContratoOperadorEnum.Entregador, GwCadastro.OrdenacaoOperadorEnum.Nome)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub CarregaPedidos()
        Try

            ' The search text is passed as it stands, so an empty box gives the full list with all
            ' delivery statuses.
            grdControlPedido.DataSource = vendasFuncoes.DeliveryCarregaPedidos(txtProcura.Text, True, StatusDeliveryEnum.Todos)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    Public Sub NovaExpedicao()
        Try

            ' Takes the store id from the first license client. Clearing the search box raises
            ' EditValueChanged, which reloads the orders when the form is visible.
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            txtProcura.Text = ""
            txtProcura.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' Hides the form and does not dispose it, so the same instance and its grids can be shown
    ''' again.
    ''' </summary>
    Public Sub Fechar()
        codigoClienteBaixa = 0
        numeroControleBaixa = 0
        Me.Hide()
    End Sub
    ''' <summary>
    ''' pulaEmissor True comes only from Ctrl+T with the contingency module licensed, and it skips
    ''' fiscal receipt emission. Either grid being empty, or no row focused in either, makes the
    ''' call do nothing.
    ''' </summary>
    Public Sub Expedicao(Optional pulaEmissor As Boolean = False)
        Try
            Dim contLinhaPedidos As Integer = 0
            If tvPedido.RowCount = 0 Then Exit Sub
            If tvEntregador.RowCount = 0 Then Exit Sub

            Dim drPedido As DataRow = tvPedido.GetFocusedDataRow

            If IsNothing(drPedido) Then Exit Sub

            Dim drEntregador As DataRow = tvEntregador.GetFocusedDataRow
            If IsNothing(drEntregador) Then Exit Sub

            ' Saves the row position so focus can return to the same index after the grid reloads.
            ' This restores the position, not the order, if the list has changed.
            contLinhaPedidos = tvPedido.FocusedRowHandle

            ' A plain "Yes" is the default for the first confirmation. Declining here exits before
            ' the form is disabled.
            If MessageBox.Show("Você confirma a expedição do Ctrl: " & drPedido("numero_controle_delivery").ToString & Chr(13) + Chr(10) & "com o Entregador: " & drEntregador("nome").ToString, "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then Exit Sub
            ' Disabling the form makes the form's KeyDown handler ignore keys, so a second
            ' dispatch cannot start during this one. Every later exit path sets Enabled back to
            ' True.
            Enabled = False
            funcoesLocais.BarraStatus(Me, 1, 2, "Verificando Expedindo...")
            ' DeliveryVerificaSeJaFoiExpedido, ImprimeExpedicao and DeliveryExpedicao take no
            ' order number, so these fields must be set first. A non-numeric cell makes CDbl or
            ' CInt throw into the outer Catch.
            vendasFuncoes.LancamentoDados.NumeroPedido = CDbl(drPedido("numero_pedido").ToString)
            vendasFuncoes.LancamentoDados.NumeroControleDelivery = CInt(drPedido("numero_controle_delivery").ToString)
            vendasFuncoes.LancamentoDados.CodigoCliente = CInt(drPedido("codigo_cliente").ToString)
            vendasFuncoes.LancamentoDados.NomeEntregador = drEntregador("nome").ToString & " " & drEntregador("sobrenome").ToString


            If vendasFuncoes.DeliveryVerificaSeJaFoiExpedido(False) Then
                ' The status bar is closed before the dialog. Here the default is "No", so a stray
                ' Enter does not dispatch an order a second time.
                funcoesLocais.BarraFechar()

                If MessageBox.Show("Este pedido já foi expedido, você confirma a expedição novamente?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    Enabled = True
                    Exit Sub
                End If

            End If

            funcoesLocais.BarraStatus(Me, 1, 2, "Expedindo...")

            If pulaEmissor Then

            Else

                ' An empty branch means success and the flow continues. A failed receipt stops the
                ' dispatch before any printing or recording.
                If form_recebimento.EmissaoCupomFiscal Then

                Else
                    funcoesLocais.BarraFechar()
                    Enabled = True
                    utilitarios.FocaFormulario(Me)
                    MessageBox.Show("Não foi possível emitir o cupom fiscal!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            End If


            ' This inner Try only shows a message box. A failure in printing or in the external
            ' app still lets DeliveryExpedicao below record the dispatch.
            Try
                'SOLICITA A IMPRESSAO AO ESPOOLER 
                Dim solicitacao As New MireVel.cls_dados_consulta_impressora

                With solicitacao
                    .IdLoja = CStr(licenca.Cliente(0).DadosFiscais.IdLoja)
                    .LocalImpressao = "CAIXA"
                    ' Uses whatever module LancamentoDados already holds, since Expedicao does not
                    ' set it. FrenteSelfService and PedidoEletronico both map to SELF_SERVICE, and
                    ' any other module leaves ModuloVenda unset.
                    Select Case vendasFuncoes.LancamentoDados.Modulo
                        Case ModuloSistema.FrenteSelfService
                            .ModuloVenda = CytaRio.ModuloVendaEnum.SELF_SERVICE
                        Case ModuloSistema.PedidoEletronico
                            .ModuloVenda = CytaRio.ModuloVendaEnum.SELF_SERVICE
                        Case ModuloSistema.ComandaEletronica
                            .ModuloVenda = CytaRio.ModuloVendaEnum.COMANDA_ELETRONICA
                        Case ModuloSistema.Delivery
                            .ModuloVenda = CytaRio.ModuloVendaEnum.DELIVERY
                        Case ModuloSistema.Lanchonete
                            .ModuloVenda = CytaRio.ModuloVendaEnum.LANCHONETE
                    End Select

                    ' The spooler control number is the order number, not the delivery control
                    ' number shown in the confirmation.
                    .NumeroControle = CStr(vendasFuncoes.LancamentoDados.NumeroPedido)
                    .OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.ExpedicaoDelivery
                    .SetorOperacaoImpressao = MireVel.SetorOperacaoImpressaoEnum.DESPACHO
                    .SetorSolicitacao = MireVel.SetorSolicitacaoImpressaoEnum.DELIVERY
                End With

                ' ESC/POS emitters get ExpedicaoDelivery and monitor emitters get the Fast
                ' variant. Any other emitter model sends no spooler request.
                Select Case configuracao.Caixa.EmissorAtivo
                    Case MireVel.ModeloEmissor.ModoEscPos
                        solicitacao.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.ExpedicaoDelivery
                        impressor.GravaSolicitacaoImpressor(solicitacao, True)

                    Case MireVel.ModeloEmissor.ModoMonitor
                        solicitacao.OperacaoSolicitada = MireVel.OperacaoSolicitadaImpressaoEnum.ExpedicaoDeliveryFast
                        impressor.GravaSolicitacaoImpressor(solicitacao, True)

                End Select

                If configuracao.Geral.DeliveryNaoimprimirExpedicaoNaExpedicao = False Then
                    vendasFuncoes.ImprimeExpedicao()
                End If

                ' Prints a cancellation voucher as well when the order has a cancelled fiscal
                ' receipt. The Double order number is narrowed with CInt for this check.
                If vendasFuncoes.fiscal.VerificaSeTemCupomFiscalCancelado(CInt(vendasFuncoes.LancamentoDados.NumeroPedido)) Then vendasFuncoes.ImprimeComprovanteCancelamentoCupomFiscal()

                ' ExpedicaoAppExterno logs its own errors, so its failures do not reach the Catch
                ' below.
                ExpedicaoAppExterno(drPedido)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                funcoesLocais.FocaFormulario(Me)

            End Try

            ' The dispatch is recorded against the courier's codigo, after the printouts.
            vendasFuncoes.DeliveryExpedicao(CInt(drEntregador("codigo").ToString), True)

            funcoesLocais.BarraFechar()
            Enabled = True

            utilitarios.FocaFormulario(Me)
            ' Clearing the search box also triggers a reload through EditValueChanged; the
            ' explicit reloads make sure both grids are fresh.
            txtProcura.Text = ""
            CarregaPedidos()
            CarregaEntregadores()

            tvPedido.FocusedRowHandle = contLinhaPedidos
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tvPedido.Focus()

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
            utilitarios.FocaFormulario(Me)
        End Try
    End Sub
    ''' <summary>
    ''' Acts on the focused order's numero_pedido and needs only that grid, not a courier. Errors
    ''' are logged through utilitarios and not funcoesLocais.
    ''' </summary>
    Public Sub EmissaoEtiqueta()
        Try
            If Not configuracao.Caixa.Etiquetadora Then Exit Sub
            Dim drLinha As DataRow = tvPedido.GetFocusedDataRow

            If IsNothing(drLinha) Then Exit Sub

            If MessageBox.Show("Você confirmar a emissão da etiqueta?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then Exit Sub
            impressor.EtiquetaExpedicao(CLng(drLinha("numero_pedido").ToString))
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Vendas, True)
        End Try
    End Sub
    ''' <summary>
    ''' Exits without doing anything when marketplace dispatch is turned off in settings, when the
    ''' row is null, or when integracao_guid is empty. Only orders that carry an integration guid
    ''' are sent to an external app.
    ''' </summary>
    Public Sub ExpedicaoAppExterno(drLinha As DataRow)
        Try

            If configuracao.Geral.DeliveryNaoDespacharNoMktplace = True Then Exit Sub

            If IsNothing(drLinha) Then Exit Sub

            If drLinha("integracao_guid").ToString = "" Then Exit Sub

            If IsNothing(monitorPedido) Then monitorPedido = New GwDllMonitorPedido.FuncoesApp.Funcoes

            ' The app is chosen from setor_lancamento. Any value other than the two below sends
            ' nothing but still closes the status bar.
            Select Case drLinha("setor_lancamento").ToString
                Case "DELIVERY DIRETO"

                    funcoesLocais.BarraStatus(Me, 1, 2, "Expedindo no app IFOOD aguarde...")

                    ' Only this case tells the user about a failure, adding
                    ' monitorPedido.Ocorrencia to the message.
                    If Not monitorPedido.ExpedirPedido(GwEnum.PlayerAppEnum.DELIVERY_DIRETO, drLinha("integracao_guid").ToString) Then
                        MessageBox.Show("Não foi possível expedir o pedido!" & Chr(13) + Chr(10) & monitorPedido.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                ' iFood orders get two calls, IFOOD (the first dispatch call) then IFOOD_2 (the merchant API). Each has its own Try, so a
                ' failure in the first still lets the second run. Neither result is shown to the
                ' user.
                Case "IFOOD"

                    Try
                        funcoesLocais.BarraStatus(Me, 1, 2, "Expedindo no app IFOOD aguarde...")

                        If Not monitorPedido.ExpedirPedido(GwEnum.PlayerAppEnum.IFOOD, drLinha("integracao_guid").ToString) Then
                        End If
                    Catch ex As Exception

                    End Try


                    Try
                        funcoesLocais.BarraStatus(Me, 1, 2, "Expedindo no app IFOOD aguarde...")

                        If Not monitorPedido.ExpedirPedido(GwEnum.PlayerAppEnum.IFOOD_2, drLinha("integracao_guid").ToString) Then
                        End If
                    Catch ex As Exception

                    End Try

            End Select
            funcoesLocais.BarraFechar()
            monitorPedido = Nothing
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#Region "Eventos"
    ''' <summary>
    ''' The Visible check keeps NovoFormLoad from running when the form is not on screen.
    ''' </summary>
    Private Sub frm_delivery_expedicao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Visible Then Exit Sub
        NovoFormLoad()
    End Sub
    Private Sub frm_delivery_expedicao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While Expedicao runs the form is disabled, so these shortcuts are ignored.
        If Not Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovaExpedicao()
        If e.KeyCode = Keys.F9 Then Expedicao(False)
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F5 Then Baixar()
        ' Ctrl+T dispatches without emitting the fiscal receipt, and only when the license
        ' includes the contingency module.
        If e.KeyCode = Keys.T AndAlso e.Modifiers = Keys.Control Then
            If licenca.Cliente(0).Modulos.SatContingencia Then
                Expedicao(True)
            End If
        End If

    End Sub
    Private Sub txtProcura_GotFocus(sender As Object, e As EventArgs) Handles txtProcura.GotFocus
        pcProcura.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub
    Private Sub txtProcura_LostFocus(sender As Object, e As EventArgs) Handles txtProcura.LostFocus
        pcProcura.BackgroundImage = My.Resources.fundoTextBase202
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    ''' <summary>
    ''' Enter moves to the courier grid to pick who takes the order. Up on the first row (handle 0)
    ''' returns to the search box.
    ''' </summary>
    Private Sub grdControlPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPedido.KeyDown
        If e.KeyCode = Keys.Enter Then
            If tvEntregador.RowCount = 0 Then Exit Sub
            tvEntregador.Focus()
        End If

        If e.KeyCode = Keys.Up Then
            If tvPedido.RowCount = 0 Then Exit Sub
            If tvPedido.FocusedRowHandle <> 0 Then Exit Sub
            txtProcura.Focus()
        End If

    End Sub
    Private Sub tvEntregador_KeyDown(sender As Object, e As KeyEventArgs) Handles tvEntregador.KeyDown
        ' With an order already focused, Enter or a double-click on a courier starts the dispatch
        ' for that pair.
        If e.KeyCode = Keys.Enter Then Expedicao(False)
    End Sub
    Private Sub tvEntregador_DoubleClick(sender As Object, e As EventArgs) Handles tvEntregador.DoubleClick
        Expedicao(False)
    End Sub
    Private Sub txtProcura_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProcura.KeyDown
        ' Typed text filters only on Enter. The Down arrow moves into the orders grid when it has
        ' rows.
        If e.KeyCode = Keys.Enter Then CarregaPedidos()
        If e.KeyCode = Keys.Down Then
            If tvPedido.RowCount = 0 Then Exit Sub
            tvPedido.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Reloads only when the box becomes empty, which restores the full list. Typing waits for
    ''' Enter.
    ''' </summary>
    Private Sub txtProcura_EditValueChanged(sender As Object, e As EventArgs) Handles txtProcura.EditValueChanged
        If txtProcura.Text <> "" Then Exit Sub
        If Not Visible Then Exit Sub
        CarregaPedidos()
    End Sub
    Private Sub btnExpedicao_Click(sender As Object, e As EventArgs) Handles btnExpedicao.Click
        Expedicao(False)
    End Sub
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovaExpedicao()
    End Sub
    ''' <summary>
    ''' The focused order row is yellow while the grid has focus and black when it loses it.
    ''' </summary>
    Private Sub tvPedido_GotFocus(sender As Object, e As EventArgs) Handles tvPedido.GotFocus
        tvPedido.Appearance.ItemFocused.BackColor = System.Drawing.Color.Yellow
        tvPedido.Appearance.ItemFocused.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub tvPedido_LostFocus(sender As Object, e As EventArgs) Handles tvPedido.LostFocus
        tvPedido.Appearance.ItemFocused.BackColor = System.Drawing.Color.Black
        tvPedido.Appearance.ItemFocused.ForeColor = System.Drawing.Color.White
    End Sub
    Private Sub tvEntregador_GotFocus(sender As Object, e As EventArgs) Handles tvEntregador.GotFocus
        tvEntregador.Appearance.ItemFocused.BackColor = txtProcura.Properties.AppearanceFocused.BackColor
    End Sub
    Private Sub tvEntregador_LostFocus(sender As Object, e As EventArgs) Handles tvEntregador.LostFocus
        tvEntregador.Appearance.ItemFocused.BackColor = Color.White
    End Sub
    Private Sub btnBaixar_Click(sender As Object, e As EventArgs) Handles btnBaixar.Click
        Baixar()
    End Sub
    ''' <summary>
    ''' Blocked whenever the Baixar slot is hidden, which covers terminal registers. The module is
    ''' set to Delivery before the modal receiving form opens with the order's control number, and
    ''' both grids reload after the dialog closes.
    ''' </summary>
    Public Sub Baixar()
        Try
            If lciBaixar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then Exit Sub
            If Not tvPedido.RowCount > 0 Then Exit Sub

            Dim drLinha As DataRow = tvPedido.GetFocusedDataRow
            If IsNothing(drLinha) Then Exit Sub

            vendasFuncoes.LancamentoDados.Modulo = CytaRio.ModuloSistema.Delivery
            form_recebimento.numeroControleOuPedido = CInt(drLinha("numero_controle_delivery").ToString)
            form_recebimento.ShowDialog()

            CarregaPedidos()
            CarregaEntregadores()
            funcoesLocais.FocaFormulario(Me)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

    Private Sub btnEtiqueta_Click(sender As Object, e As EventArgs) Handles btnEtiqueta.Click
        EmissaoEtiqueta()
    End Sub
End Class
