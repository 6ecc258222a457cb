' Shows delivery orders in a grid, filters and sorts them, counts them by deadline, and loads the
' products and payments of the focused order. A worker thread fills dtPedidos through
' vendasPedidos. tmrMonitoraThread polls that thread and, once it has stopped, rebuilds the view
' on the UI thread. CarregaListagemPedidos then re-arms tmrIniciaThread, so the load-and-display
' cycle repeats about every ten seconds. dtPedidos is the shared state: the worker replaces it,
' and the UI reads it only after the thread has stopped. Key and button handlers open the dispatch
' and payment dialogs, hand the focused order's identifiers back through form fields, or hide the
' form.
Imports DevExpress.XtraGrid.Views.Base
Imports TorvaBex

Partial Public Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Rebuilds the grid from the latest dtPedidos. It applies the status and text filters and the
    ''' chosen sort, counts pending orders by deadline, updates the summary labels and blink timers,
    ''' and re-arms the next background load.
    ''' </summary>
    Public Sub CarregaListagemPedidos()
        Try
            Dim nDataViewFiltro As New DataView(dtPedidos)
            Dim stringFiltro As String = ""
            Dim statusFiltro As String = ""
            Dim pedidosLimite As Integer = 0
            Dim pedidosPrevisao As Integer = 0
            Dim pedidosExpedidos As Integer = 0
            Dim pedidosAtrasados As Integer = 0
            Dim linhaSelecionada As Integer
            ' The focused row handle is saved before rebinding and restored at the end only when
            ' it is greater than zero.
            If tvPedidos.RowCount > 0 Then linhaSelecionada = tvPedidos.FocusedRowHandle


            ' The deadline counts below compare previsao_entrega with
            ' utilitarios.DataHoraServidor, which this call refreshes, rather than with the local
            ' clock.
            utilitarios.ObterDataHoraServidor(False)
            Dim dataHoraServer As Date = utilitarios.DataHoraServidor

            If nDataViewFiltro.Count > 0 Then
                Select Case cboStatus.Text
                    Case "Pendentes"
                        statusFiltro = "delivery_expedido_texto = 'NAO' and baixa=0"
                    Case "Expedidos"
                        statusFiltro = "delivery_expedido_texto = 'SIM' and baixa=0"
                    Case "Baixados"
                        statusFiltro = "baixa = '1'"
                    Case "Todos Exceto Baixados"
                        statusFiltro = "baixa = '0'"
                End Select
            End If
            ' Each alternative repeats statusFiltro inside its own parentheses, because the
            ' alternatives are joined by OR. With "Pendentes" and "12" the filter becomes
            ' "(delivery_expedido_texto = 'NAO' and baixa=0 and nome_completo_cliente like '%12%')
            ' or (... numero_controle_delivery=12) or ...".
            If Trim(txtCriterio.Text) <> "" Then
                ' Single quotes are doubled so that text inside the LIKE literals cannot end the
                ' string early.
                Dim criterioFiltro As String = Replace(txtCriterio.Text, "'", "''")
                If statusFiltro <> "" Then statusFiltro += " and "
                stringFiltro += "(" & statusFiltro & "nome_completo_cliente like '%" & criterioFiltro & "%')"
                ' Numeric columns are compared only when the text is numeric, because comparing a
                ' number column with text would make the RowFilter expression invalid.
                If IsNumeric(txtCriterio.Text) Then stringFiltro += " or (" & statusFiltro & "numero_controle_delivery=" & txtCriterio.Text & ")"
                If IsNumeric(txtCriterio.Text) Then stringFiltro += " or (" & statusFiltro & "numero_pedido=" & txtCriterio.Text & ")"
                stringFiltro += " or (" & statusFiltro & "telefone_completo like '%" & criterioFiltro & "%')"
                If IsNumeric(txtCriterio.Text) Then stringFiltro += " or (" & statusFiltro & "codigo_cliente=" & txtCriterio.Text & ")"
                stringFiltro += " or (" & statusFiltro & "endereco_completo like '%" & criterioFiltro & "%')"
                stringFiltro += " or (" & statusFiltro & "nome_atendente like '%" & criterioFiltro & "%')"
                stringFiltro += " or (" & statusFiltro & " delivery_nome_entregador like '%" & criterioFiltro & "%')"
                If IsNumeric(txtCriterio.Text) Then stringFiltro += " or (" & statusFiltro & "cpf_cnpj='" & txtCriterio.Text & "')"
            Else
                stringFiltro = statusFiltro
            End If

            ' An empty filter leaves RowFilter unset, so every row in dtPedidos is shown.
            If stringFiltro <> "" Then nDataViewFiltro.RowFilter = stringFiltro
            If nDataViewFiltro.Count > 0 Then
                Select Case cboOrdenacao.Text
                    Case "Pedido Próximo da Entrega"
                        nDataViewFiltro.Sort = "previsao_entrega asc"
                    Case "Pedido Com Maior Previsão"
                        nDataViewFiltro.Sort = "previsao_entrega desc"
                    Case "Pelo Nº Ctrl Crescente"
                        nDataViewFiltro.Sort = "numero_controle_delivery asc"
                    Case "Pelo Nº Ctrl Decrescente"
                        nDataViewFiltro.Sort = "numero_controle_delivery desc"
                End Select
            End If

            ' Binding the view is what feeds tvPedidos, so the counting loop below sees only the
            ' filtered, sorted rows.
            grdControlPedidos.DataSource = nDataViewFiltro

            If tvPedidos.RowCount > 0 Then

                ' Only rows with baixa = 0 are counted. Dispatched rows go to pedidosExpedidos.
                ' The rest are classified by forecast. With a 15-minute limit and a server time of
                ' 10:00, a forecast of 10:10 counts as limite, 10:30 as previsao and 09:50 as
                ' atrasado. A forecast of exactly 10:00 passes the >= test and is not counted as
                ' late.
                For n As Integer = 0 To tvPedidos.RowCount - 1
                    If CInt(tvPedidos.GetRowCellValue(n, "baixa").ToString) = 0 Then
                        If tvPedidos.GetRowCellValue(n, "delivery_expedido_texto").ToString = "SIM" Then
                            pedidosExpedidos += 1
                        Else
                            If CDate(tvPedidos.GetRowCellValue(n, "previsao_entrega").ToString) >= dataHoraServer Then
                                ' When the limit setting is zero or less, every order that is not
                                ' late counts as within forecast, and the limite counter stays at
                                ' zero.
                                If configuracao.Geral.DeliveryTempoLimiteAviso > 0 Then
                                    If CDate(tvPedidos.GetRowCellValue(n, "previsao_entrega").ToString) <= dataHoraServer.AddMinutes(configuracao.Geral.DeliveryTempoLimiteAviso) Then
                                        pedidosLimite += 1
                                    Else
                                        pedidosPrevisao += 1
                                    End If
                                Else
                                    pedidosPrevisao += 1
                                End If

                            End If
                            If CDate(tvPedidos.GetRowCellValue(n, "previsao_entrega").ToString) < dataHoraServer Then pedidosAtrasados += 1

                        End If
                    End If
                Next
            End If

            ' The total is the row count of the view, so it includes closed rows when the status
            ' filter lets them through, unlike the other counters.
            lblPedidos.Text = "Pedidos" & vbCrLf & nDataViewFiltro.Count
            lblPrevisao.Text = "Na Previsão" & vbCrLf & pedidosPrevisao
            lblLimite.Text = "Limite(" & configuracao.Geral.DeliveryTempoLimiteAviso & "m)" & vbCrLf & pedidosLimite
            lblTransito.Text = "Expedidos" & vbCrLf & pedidosExpedidos
            lblAtrasados.Text = "Atrasados" & vbCrLf & pedidosAtrasados
            ' The blink state is reset first: both timers are turned off and both icons restored.
            ' A timer is then re-enabled only when its count is positive, so the labels stop
            ' blinking once nothing is near the limit or late.
            lblLimite.Visible = True
            lblAtrasados.Visible = True
            tmrAvisoLimte.Enabled = False
            tmrAvisoAtrasadas.Enabled = False
            lblLimite.ImageOptions.Image = My.Resources.motoBranca32x32
            lblAtrasados.ImageOptions.Image = My.Resources.motoBranca32x32
            If pedidosLimite > 0 Then tmrAvisoLimte.Enabled = True
            If pedidosAtrasados > 0 Then tmrAvisoAtrasadas.Enabled = True
            If linhaSelecionada > 0 Then tvPedidos.FocusedRowHandle = linhaSelecionada
            ' Arming the start timer here, and again in the Catch, keeps the periodic reload going
            ' even when building the listing fails.
            tmrIniciaThread.Enabled = True
            CarregaProdutosVendidos()

        Catch ex As Exception
            tmrIniciaThread.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The detail grids are cleared first, so an empty listing or a missing focused row leaves them
    ''' blank instead of showing the previous order.
    ''' </summary>
    Public Sub CarregaProdutosVendidos()
        Try

            grdControlProdutos.DataSource = Nothing
            grdControlPagamentos.DataSource = Nothing

            If tvPedidos.RowCount <= 0 Then Exit Sub
            Dim dataRowDetalhes As DataRow = tvPedidos.GetFocusedDataRow()

            If IsNothing(dataRowDetalhes) Then Exit Sub

            ' The focused order's number and customer code are stored in
            ' vendasConsulta.LancamentoDados before the two loads, since neither call is passed
            ' them directly.
            vendasConsulta.LancamentoDados.NumeroPedido = dataRowDetalhes("numero_pedido").ToString
            vendasConsulta.LancamentoDados.CodigoCliente = dataRowDetalhes("codigo_cliente").ToString

            ' The first argument is True only when the row's baixa is "1", so closed and open
            ' orders are loaded with different settings.
            grdControlProdutos.DataSource = vendasConsulta.CarregaVendaRealizadaListagem(CBool(IIf(dataRowDetalhes("baixa").ToString = "1", True, False)), False, OrdenacaoProdutosVendidos.DadosVendaRec, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.Codigo, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
            grdViewProdutos.BestFitColumns()

            grdControlPagamentos.DataSource = vendasConsulta.CarregaPagamentosLancados(ModuloSistema.Delivery, OrdenacaoProdutosVendidos.DadosVendaRec, False, CBool(IIf(dataRowDetalhes("baixa").ToString = "1", True, False)), False, False, "", True, 0L, GwEnum.Enuns.AgrupamentoRecebimento.Nenhum, "")

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each tmrMonitoraThread tick. Only the Stopped state acts: it disables the monitor
    ''' and rebuilds the listing from the new dtPedidos. Every other state waits for the next tick.
    ''' </summary>
    Public Sub MonitoraThread()
        Try
            Select Case threadPedidos.ThreadState
                Case System.Threading.ThreadState.Aborted

                Case System.Threading.ThreadState.AbortRequested

                Case System.Threading.ThreadState.Background

                Case System.Threading.ThreadState.Running

                Case System.Threading.ThreadState.Stopped
                    tmrMonitoraThread.Enabled = False
                    CarregaListagemPedidos()
                Case System.Threading.ThreadState.StopRequested

                Case System.Threading.ThreadState.Suspended

                Case System.Threading.ThreadState.SuspendRequested

                Case System.Threading.ThreadState.Unstarted

                Case System.Threading.ThreadState.WaitSleepJoin

            End Select
        Catch ex As Exception
            ' On failure, polling stops and the start timer is re-armed, so a fresh load is tried
            ' instead of the form waiting forever.
            tmrIniciaThread.Enabled = True
            tmrMonitoraThread.Enabled = False
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The start timer is disabled before the thread starts so that no second load begins while
    ''' this one runs. The interval is set back to 10 seconds for the next cycle, which also undoes
    ''' the 100 ms shortcut set by ExpedicaoPedido.
    ''' </summary>
    Public Sub IniciaThereadPedidos()
        Try
            tmrIniciaThread.Enabled = False
            tmrIniciaThread.Interval = 10000
            threadPedidos = New System.Threading.Thread(AddressOf CarregaPedidos)
            threadPedidos.Start()
            tmrMonitoraThread.Enabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both timers are stopped before the abort, so no new load or reload starts afterwards. When
    ''' no thread has been created yet, reading ThreadState throws and the empty Catch absorbs it.
    ''' </summary>
    Public Sub FechaTheared()
        Try

            tmrIniciaThread.Enabled = False
            tmrMonitoraThread.Enabled = False
            If Not threadPedidos.ThreadState = System.Threading.ThreadState.Stopped Then threadPedidos.Abort()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and replaces dtPedidos as a whole. The UI reads the table only
    ''' after MonitoraThread sees the thread stopped. BaixaPedido also calls this directly on the UI
    ''' thread.
    ''' </summary>
    Public Sub CarregaPedidos()
        Try
            dtPedidos = vendasPedidos.DeliveryCarregaPedidos("", True, StatusDeliveryEnum.Todos)
        Catch ex As System.Threading.ThreadAbortException
            ' Closing the form aborts the load on purpose; nothing to report.
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaDadosPadroes()
        Try

            cboOrdenacao.Properties.Items.Clear()
            cboStatus.Properties.Items.Clear()
            cboStatus.Properties.Items.Add("Pendentes")
            cboStatus.Properties.Items.Add("Expedidos")
            cboStatus.Properties.Items.Add("Baixados")
            cboStatus.Properties.Items.Add("Todos")
            cboStatus.Properties.Items.Add("Todos Exceto Baixados")
            cboStatus.Text = "Todos Exceto Baixados"

            cboOrdenacao.Properties.Items.Add("Pedido Próximo da Entrega")
            cboOrdenacao.Properties.Items.Add("Pedido Com Maior Previsão")
            cboOrdenacao.Properties.Items.Add("Pelo Nº Ctrl Crescente")
            cboOrdenacao.Properties.Items.Add("Pelo Nº Ctrl Decrescente")
            cboOrdenacao.Text = "Pedido Próximo da Entrega"

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so its fields stay readable and the instance can be shown
    ''' again, and Shown runs NovoFormLoad again.
    ''' </summary>
    Public Sub Fechar()
        FechaTheared()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Each call flips the label image between the icon and nothing, so repeated calls make it
    ''' blink. CarregaListagemPedidos restores the icon before deciding whether tmrAvisoLimte runs.
    ''' </summary>
    Public Sub AlertaLimite()
        Try
            If IsNothing(lblLimite.ImageOptions.Image) Then
                lblLimite.ImageOptions.Image = My.Resources.motoBranca32x32
            Else
                lblLimite.ImageOptions.Image = Nothing
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as AlertaLimite, applied to the late-orders label and tied to tmrAvisoAtrasadas.
    ''' </summary>
    Public Sub AlertaAtrasadas()
        Try
            If IsNothing(lblAtrasados.ImageOptions.Image) Then
                lblAtrasados.ImageOptions.Image = My.Resources.motoBranca32x32
            Else
                lblAtrasados.ImageOptions.Image = Nothing
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the criterion fires txtCriterio_EditValueChanged, which reloads the listing without
    ''' a text filter.
    ''' </summary>
    Public Sub NovoPedido()
        Try

            txtCriterio.Text = ""
            txtCriterio.Focus()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the focused order's control number and customer code to the dispatch dialog through
    ''' its fields and shows it modally.
    ''' </summary>
    Public Sub ExpedicaoPedido()
        Try
            If tvPedidos.RowCount <= 0 Then Exit Sub
            Dim dataRowDetalhes As DataRow = tvPedidos.GetFocusedDataRow()

            If IsNothing(dataRowDetalhes) Then Exit Sub

            form_delivery_expedicao.numeroControleBaixa = dataRowDetalhes("numero_controle_delivery").ToString
            form_delivery_expedicao.codigoClienteBaixa = dataRowDetalhes("codigo_cliente").ToString

            form_delivery_expedicao.ShowDialog()

            utilitarios.FocaFormulario(Me)
            NovoPedido()
            ' ThreadState 0 is Running. When no load is running, the start timer is re-armed with
            ' 100 ms so the dispatched order appears almost at once instead of on the next
            ' 10-second cycle.
            If threadPedidos.ThreadState <> 0 Then
                tmrIniciaThread.Enabled = False
                tmrIniciaThread.Interval = 100
                tmrIniciaThread.Enabled = True
            End If



        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused order's identifiers into this form's fields and then hides the form. With
    ''' GridTodos the row comes from grdViewPedidos, although the row-count check still uses
    ''' tvPedidos.
    ''' </summary>
    Public Sub CarregarFormularioLancamento(Optional ByVal GridTodos As Boolean = False)
        Try

            If tvPedidos.RowCount <= 0 Then Exit Sub
            Dim dataRowDetalhes As DataRow = tvPedidos.GetFocusedDataRow()
            If GridTodos Then dataRowDetalhes = grdViewPedidos.GetFocusedDataRow()

            If IsNothing(dataRowDetalhes) Then Exit Sub

            numeroPedido = dataRowDetalhes("numero_pedido").ToString
            codigoCliente = dataRowDetalhes("codigo_cliente").ToString
            numeroControle = dataRowDetalhes("numero_controle_delivery").ToString
            ddd = dataRowDetalhes("ddd").ToString
            telefone = dataRowDetalhes("telefone").ToString

            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub BaixaPedido()
        Try
            ' Returns early when btnBaixa is disabled, so F9 follows the button's enabled state.
            If Not btnBaixa.Enabled Then Exit Sub

            If tvPedidos.RowCount <= 0 Then Exit Sub
            Dim dataRowDetalhes As DataRow = tvPedidos.GetFocusedDataRow()

            If IsNothing(dataRowDetalhes) Then Exit Sub

            vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.Delivery

            form_recebimento.numeroControleOuPedido = dataRowDetalhes("numero_controle_delivery").ToString

            form_recebimento.ShowDialog()

            ' This reloads synchronously on the UI thread, after any background load has
            ' finished. The grid keeps showing the previous table until the next
            ' CarregaListagemPedidos.
            If threadPedidos IsNot Nothing AndAlso threadPedidos.IsAlive Then threadPedidos.Join()
            CarregaPedidos()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' NovoFormLoad runs each time the form is shown while visible, including after an earlier
    ''' Fechar hid it.
    ''' </summary>
    Private Sub frm_delivery_pedido_realizados_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F3 clears the search, F5 hands the order back, F8 dispatches, F9 takes
    ''' payment, Esc hides the form and F12 calls AtualizarListaTodos. Nothing runs while the form
    ''' is disabled, for example behind a modal dialog.
    ''' </summary>
    Private Sub frm_delivery_pedido_realizados_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            NovoPedido()
        End If
        If e.KeyCode = Keys.F5 Then CarregarFormularioLancamento()
        If e.KeyCode = Keys.F8 Then ExpedicaoPedido()
        If e.KeyCode = Keys.F9 Then BaixaPedido()
        If e.KeyCode = Keys.Escape Then
            Fechar()

        End If
        If e.KeyCode = Keys.F12 Then AtualizarListaTodos()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    ''' <summary>
    ''' campoFocado records whether the criterion box has focus, and the panel background changes as
    ''' a visual focus cue.
    ''' </summary>
    Private Sub txtCriterio_GotFocus(sender As Object, e As EventArgs) Handles txtCriterio.GotFocus
        pcCriterio.BackgroundImage = My.Resources.fundoTextBaseFocus
        campoFocado = True
        If tvPedidos.RowCount > 0 Then

        End If
    End Sub

    Private Sub txtCriterio_LostFocus(sender As Object, e As EventArgs) Handles txtCriterio.LostFocus
        pcCriterio.BackgroundImage = My.Resources.fundoTextBase202
        campoFocado = False
    End Sub

    Private Sub cboStatus_GotFocus(sender As Object, e As EventArgs) Handles cboStatus.GotFocus
        pcStatus.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub cboStatus_LostFocus(sender As Object, e As EventArgs) Handles cboStatus.LostFocus
        pcStatus.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub cboOrdenacao_GotFocus(sender As Object, e As EventArgs) Handles cboOrdenacao.GotFocus
        pcOrdenacao.BackgroundImage = My.Resources.fundoTextBaseFocus

    End Sub

    Private Sub cboOrdenacao_LostFocus(sender As Object, e As EventArgs) Handles cboOrdenacao.LostFocus
        pcOrdenacao.BackgroundImage = My.Resources.fundoTextBase202

    End Sub

    Private Sub tmrIniciaThread_Tick(sender As Object, e As EventArgs) Handles tmrIniciaThread.Tick
        IniciaThereadPedidos()

    End Sub

    Private Sub tmrMonitoraThread_Tick(sender As Object, e As EventArgs) Handles tmrMonitoraThread.Tick
        MonitoraThread()
    End Sub

    Private Sub cboStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStatus.SelectedIndexChanged
        CarregaListagemPedidos()
    End Sub

    ''' <summary>
    ''' Only an emptied criterion reloads at once; typed text waits for Enter in
    ''' txtCriterio_KeyDown.
    ''' </summary>
    Private Sub txtCriterio_EditValueChanged(sender As Object, e As EventArgs) Handles txtCriterio.EditValueChanged
        If txtCriterio.Text = "" Then CarregaListagemPedidos()

    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        ' Enter with text applies the search. Enter on an empty box moves focus to the first order
        ' and loads its details. Down moves focus into the grid.
        If e.KeyCode = Keys.Enter Then
            If txtCriterio.Text <> "" Then
                CarregaListagemPedidos()
            Else
                If tvPedidos.RowCount > 0 Then
                    tvPedidos.FocusedRowHandle = 0
                    tvPedidos.Focus()
                    CarregaProdutosVendidos()
                End If

            End If
        End If
        If e.KeyCode = Keys.Down Then
            If tvPedidos.RowCount > 0 Then
                tvPedidos.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the sort rebuilds the whole listing, because the sort is applied only there.
    ''' </summary>
    Private Sub cboOrdenacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOrdenacao.SelectedIndexChanged
        CarregaListagemPedidos()
    End Sub
End Class
