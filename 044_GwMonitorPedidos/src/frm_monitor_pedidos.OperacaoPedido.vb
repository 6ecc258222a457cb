' Runs the order monitor's per-order actions: loading the focused order, choosing the action
' button, executing that action against each delivery platform, and polling for new orders in the
' background. SelecionaPedido fills the detail grids and then calls OperacaoBotao. OperacaoBotao
' sets btnOperacao.Text, and EfetuarOperacao branches on that text. Afterwards EfetuarOperacao
' reloads the list, refocuses the same correlationId and calls SelecionaPedido and OperacaoBotao
' again. The helper fields pedidosLista, playerBtn, pedidosBotacao and monitorOperacaoBotacao are
' created lazily and shared across calls. TimerVerificaPedidosIFood starts the polling thread, and
' ChecaStatusThead, driven by a second timer, waits for that thread to end before polling resumes.
Imports Newtonsoft.json
Imports GwEnum
Imports GwDllMonitorPedido
Imports CytaRio
Imports GwCadastro
Imports System.Threading

Imports MireVel
Imports GwLicenca

Imports GwFiscal

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the focused order into the client, product and payment grids and refreshes the
    ''' buttons; LimpaGridsPedido runs before any early exit, so an empty list or unusable row
    ''' leaves the grids blank rather than showing the previous order.
    ''' </summary>
    Sub SelecionaPedido()
        Try
            ' Each title change is followed by DoEvents so the window repaints the progress text
            ' while this method keeps the UI thread busy.
            Text = "Desativando som.."
            Application.DoEvents()
            AtivarSom(False)
            Text = "Limpando grid.."
            Application.DoEvents()
            LimpaGridsPedido()

            If tvPedidos.RowCount <= 0 Then
                Exit Sub
            End If

            Text = "Selecionando item.."
            Application.DoEvents()


            Dim row As DataRow = tvPedidos.GetFocusedDataRow

            If IsNothing(row) Then
                Exit Sub
            End If

            ' Created once and then reused; EfetuarOperacao's Confirmar branch works with this
            ' same pedidosLista instance.
            If IsNothing(pedidosLista) Then
                pedidosLista = New FuncoesApp.Funcoes
            End If

            pedidosLista.VersaoSistema = versaoSistema

            ' The Pronto button is meant only for counter-pickup orders (retirada_balcao = 1);
            ' VB's And does not short-circuit, so both columns are read on every row.
            If row("empresa").ToString = "IFOOD" And row("retirada_balcao").ToString = "1" Then
                lciBtnPronto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciBtnPronto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            If row("empresa").ToString = "IFOOD_2" And row("retirada_balcao").ToString = "1" And row("status").ToString = "Em Preparo" Then
                lciBtnPronto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciBtnPronto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            Dim statusPedido As StatusPollingEnum

            ' The code column may hold a StatusPollingEnum name; TryParse returns False for any
            ' other text, and selection then carries on normally.
            If [Enum].TryParse(Of StatusPollingEnum)(row("code").ToString, statusPedido) Then

                ' A cancelled order opens the negotiation screen from its stored json_original,
                ' then reloads the list and returns without filling the detail grids.
                If statusPedido = StatusPollingEnum.CANCELLED Then
                    Dim json = row("json_original")
                    Dim rs As GwEnum.RetornoIFood.RespostaDetalhesPedido = JsonConvert.DeserializeObject(Of GwEnum.RetornoIFood.RespostaDetalhesPedido)(json)
                    AbrirNegociacao(rs)
                    CarregaListagemPedido()
                    Exit Sub
                End If

            End If

            ' Every later lookup is keyed on correlationId, so a row without one cannot be loaded
            ' and the user sees its platform order number instead.
            If row("correlationId").ToString = "" Then
                MsgBox("Não foi possível selecionar o id do pedido: " & row("numero_pedido_ifood").ToString, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            Text = "Carregando classe.."
            Application.DoEvents()

            funcoesLocais.BarraStatus(Me, 1, 2, "Selecionando...", False)

            ' CarregaJsonClasse must succeed before the grids are bound, because
            ' CarregaProdutoPedido takes no id and works from state already loaded into
            ' pedidosLista.
            If Not pedidosLista.CarregaJsonClasse(row("correlationId").ToString) Then
                funcoesLocais.BarraFechar()
                MsgBox("Não foi possível carregar o pedido : " & row("correlationId").ToString, MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' A row flagged with ocorrencia = 1 has its error flag cleared once the user opens it.
            If row("ocorrencia").ToString = "1" Then
                pedidosLista.EditaStatusPedidoErro(False, row("correlationId").ToString, "")
            End If

            ' Cleared both in the DataRow and through the view so the grid drops the new-order
            ' mark immediately.
            row("novo_pedido") = ""
            tvPedidos.SetFocusedRowCellValue("novo_pedido", "")

            grdControlCliente.DataSource = pedidosLista.CarregaDadosPedidoPeloId(row("correlationId").ToString)
            grdControlProdutos.DataSource = pedidosLista.CarregaProdutoPedido()
            ' The client and payment grids receive separate results from the same lookup by
            ' correlationId, each showing different columns of it.
            grdControlPagamento.DataSource = pedidosLista.CarregaDadosPedidoPeloId(row("correlationId").ToString)

            ' Buttons are re-shown first and then OperacaoBotao picks which ones apply to this
            ' order's status.
            OcultarBotacao(False)
            OperacaoBotao()

            funcoesLocais.BarraFechar()
            Text = "Cydarel Monitor De Pedidos " & utilitario.VersaoSistemaCompleto & IIf(configuracao.Geral.IfoodLojaTeste, " (** LOJA DE TESTE ATIVA **)", "")

        Catch ex As Exception
            ' The monitor reference is dropped on any failure so later code does not reuse an
            ' instance left in a partial state.
            funcoesLocais.BarraFechar()
            monitor = Nothing
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the action and cancel buttons and sets the action caption from the focused
    ''' row's status and platform; EfetuarOperacao matches on these exact caption strings, so they
    ''' must stay in sync with its Select Case.
    ''' </summary>
    Sub OperacaoBotao()
        Try
            If IsNothing(playerBtn) Then
                playerBtn = New FuncoesApp.Funcoes
            End If

            btnOperacao.Enabled = True

            If tvPedidos.RowCount <= 0 Then
                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            Dim row As DataRow = tvPedidos.GetFocusedDataRow

            If IsNothing(row) Then
                Exit Sub
            End If

            ' Both buttons start hidden, so any status not matched below leaves them hidden.
            lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Dim play As PlayerAppEnum
            ' playerBtn converts the empresa text into a PlayerAppEnum, which selects the
            ' platform-specific rules below.
            play = playerBtn.ObterEnumPlayer(row("empresa"))

            Select Case row("status").ToString

                ' A pending order shows Confirmar; because the cancel button is set visible again
                ' after the inner Select, it ends up visible for every platform.
                Case "Pendente"

                    lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Select Case play

                        Case PlayerAppEnum.IFOOD, PlayerAppEnum.IFOOD_2

                            lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    End Select

                    lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    btnOperacao.ImageOptions.Image = My.Resources.confirmacao40x40
                    btnOperacao.Text = "Confirmar"

                ' For the four listed platforms an order in preparation shows Despachar only when
                ' it is not counter pickup (retirada_balcao = 0), while cancel stays available;
                ' other platforms keep both hidden but still get the caption.
                Case "Em Preparo"
                    Select Case play

                        Case PlayerAppEnum.IFOOD, PlayerAppEnum.IFOOD_2, PlayerAppEnum.OPEN_DELIVERY, PlayerAppEnum.ANOTA_AI

                            If row("retirada_balcao").ToString = "0" Then
                                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            End If

                            lciBtnCancelarPedido.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    End Select

                    btnOperacao.ImageOptions.Image = My.Resources.moto
                    btnOperacao.Text = "Despachar"

                ' Dispatched or delivered orders show Concluir so they can be closed out.
                Case "Despachado", "Entregue"

                    lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    btnOperacao.ImageOptions.Image = My.Resources.confirmacao40x40
                    btnOperacao.Text = "Concluir"

                ' Concluído and Cancelado only set the caption; the button stays hidden because of
                ' the reset above.
                Case "Concluído"

                    btnOperacao.Text = "Concluir"

                Case "Cancelado"

                    btnOperacao.Text = "Concluir"

            End Select


        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Executes the action named by btnOperacao.Text for the focused order; passing
    ''' efetuarBaixaManual = True returns at once, and inside Confirmar the same variable is reused
    ''' to record whether the order was imported.
    ''' </summary>
    Sub EfetuarOperacao(Optional efetuarBaixaManual As Boolean = False)
        Try
            Dim idx As Integer = 0

            If tvPedidos.RowCount <= 0 Then
                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            If efetuarBaixaManual Then
                Exit Sub
            End If

            Dim row As DataRow = tvPedidos.GetFocusedDataRow

            If IsNothing(row) Then
                lciOperacaoBotacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Exit Sub
            End If

            If IsNothing(pedidosBotacao) Then
                pedidosBotacao = New FuncoesApp.Funcoes
            End If

            Dim play As PlayerAppEnum

            play = pedidosBotacao.ObterEnumPlayer(row("empresa"))

            ' The status bar opens before the branch, and each failing path closes it before
            ' showing its message.
            funcoesLocais.BarraStatus(Me, 1, 2, "Efetuando operação...", False)

            idx = tvPedidos.GetFocusedDataSourceRowIndex()

            ' monitorOperacaoBotacao is rebuilt here whenever an earlier path has set it to
            ' Nothing, and it always gets the current VersaoSistema.
            If IsNothing(monitorOperacaoBotacao) Then
                monitorOperacaoBotacao = New FuncoesPedidosIFOOD()
            End If

            monitorOperacaoBotacao.VersaoSistema = versaoSistema

            ' The button is disabled while the operation runs so a second click cannot start it
            ' twice; every exit path below re-enables it.
            btnOperacao.Enabled = False

            AtivarSom(False)

            Select Case btnOperacao.Text

                ' Balcão Pronto has no platform call here and goes straight to the list refresh
                ' after the Select.
                Case "Balcão Pronto"

                Case "Confirmar"

                    Try

                        funcoesLocais.BarraFechar()

                        ' The default button is No (Button2), so pressing Enter cancels the manual
                        ' confirmation.
                        If MessageBox.Show("Você confirma a baixa manual deste pedido?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            btnOperacao.Enabled = True
                            Exit Sub
                        End If

                        funcoesLocais.BarraStatus(Me, 1, 2, "Selecionando...", False)

                        ' First the order is imported into the system with automatic import and
                        ' both printouts enabled; efetuarBaixaManual becomes True only if
                        ' GravaPedido finishes without throwing, and an import error is shown but
                        ' does not stop the platform confirmation.
                        If pedidosLista.CarregaJsonClasse(row("correlationId").ToString) Then

                            Try

                                If pedidosLista.pedidos.Count > 0 Then
                                    pedidosLista.importacaoAutomatica = True
                                    pedidosLista.imprimirPedido = True
                                    pedidosLista.imprimirExpedicao = True
                                    funcoesLocais.BarraStatus(Me, 1, 2, "Tentando gravar o pedido...", False)
                                    pedidosLista.GravaPedido()
                                    efetuarBaixaManual = True
                                    funcoesLocais.BarraFechar()
                                    monitorOperacaoBotacao = Nothing
                                    btnOperacao.Enabled = True
                                End If

                            Catch ex As Exception
                                funcoesLocais.BarraFechar()
                                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                btnOperacao.Enabled = True
                            End Try

                        End If

                        funcoesLocais.BarraStatus(Me, 1, 3, "Confirmando aguarde...", False)

                        ' IFOOD_2 confirms through an asynchronous call waited with .Result on the
                        ' UI thread, so its failures arrive as an AggregateException handled
                        ' below; all other platforms go through ConfirmarPedidoAppProvedor.
                        If play <> PlayerAppEnum.IFOOD_2 Then

                            If pedidosBotacao.ConfirmarPedidoAppProvedor(play, row("correlationId").ToString, False, 0, True) Then
                                funcoesLocais.BarraStatus(Me, 1, 3, "Confirmação realizada com sucesso...", False)
                                monitorOperacaoBotacao = Nothing
                                btnOperacao.Enabled = True
                            Else
                                funcoesLocais.BarraFechar()
                                ' The failure text comes from monitorOperacaoBotacao.Ocorrencia
                                ' and is shown only while that instance still exists.
                                If Not IsNothing(monitorOperacaoBotacao) Then
                                    MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                End If
                                monitorOperacaoBotacao = Nothing
                                btnOperacao.Enabled = True
                                Exit Sub
                            End If

                        Else

                            Dim ok = pedidosBotacao.ConfirmarPedidoIfood2(row("correlationId").ToString).Result

                            If ok Then
                                funcoesLocais.BarraStatus(Me, 1, 3, "Confirmação realizada com sucesso...", False)
                                monitorOperacaoBotacao = Nothing
                                btnOperacao.Enabled = True
                            Else
                                funcoesLocais.BarraFechar()
                                If Not IsNothing(monitorOperacaoBotacao) Then
                                    MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                End If
                                monitorOperacaoBotacao = Nothing
                                btnOperacao.Enabled = True
                                Exit Sub
                            End If

                        End If

                        ' After a successful confirmation the order is printed, the list reloaded
                        ' and the selection and buttons rebuilt before returning.
                        funcoesLocais.BarraFechar()
                        ImprimirPedido()
                        CarregaListagemPedido()
                        SelecionaPedido()
                        OperacaoBotao()

                        ' The platform has accepted the order at this point, so a failed import
                        ' must be entered by hand, and the user is warned in capitals.
                        If Not efetuarBaixaManual Then
                            MsgBox("FOI CONFIRMADO O PEDIDO MAS NÃO FOI IMPORTADO NO SISTEMA!" & vbCrLf & "LANCE MANUALMENTE ESTE PEDIDO!", MsgBoxStyle.Critical, "Cydarel")
                        End If

                        btnOperacao.Enabled = True
                        Exit Sub

                    Catch ex As AggregateException
                        funcoesLocais.BarraFechar()
                        Dim msg As String = ""

                        If Not IsNothing(ex.InnerExceptions) Then
                            For Each e As Exception In ex.InnerExceptions
                                msg &= e.Message
                            Next
                            MsgBox(msg, MsgBoxStyle.Critical, "Cydarel")
                        End If

                        btnOperacao.Enabled = True
                        Exit Sub
                    Catch ex As Exception
                        funcoesLocais.BarraFechar()
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                        btnOperacao.Enabled = True
                        Exit Sub
                    End Try

                Case "Despachar"

                    Try

                        ' ExpedirPedido reports the dispatch for the platform in play; on success
                        ' the list is reloaded here and once more after the Select.
                        If Not pedidosBotacao.ExpedirPedido(play, row("correlationId").ToString) Then
                            funcoesLocais.BarraFechar()
                            MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                            btnOperacao.Enabled = True
                            Exit Sub
                        Else
                            CarregaListagemPedido()
                        End If

                    Catch ex As Exception
                        funcoesLocais.BarraFechar()
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                        btnOperacao.Enabled = True
                        Exit Sub
                    End Try

                    Exit Select

                Case "Concluir"

                    Try

                        Select Case play

                            ' Closing an IFOOD order takes three calls in a fixed order, Dispatch,
                            ' Delivery, then Acknowledgment, each made only if the previous one
                            ' returned True; the first failure shows Ocorrencia and exits.
                            Case PlayerAppEnum.IFOOD
                                If monitorOperacaoBotacao.Dispatch(row("correlationId").ToString) Then
                                    If monitorOperacaoBotacao.Delivery(row("correlationId").ToString) Then
                                        If Not monitorOperacaoBotacao.Acknowledgment(row("correlationId").ToString) Then
                                            funcoesLocais.BarraFechar()
                                            MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                            monitorOperacaoBotacao = Nothing
                                            btnOperacao.Enabled = True
                                            Exit Sub
                                        End If
                                    Else
                                        funcoesLocais.BarraFechar()
                                        MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                        monitorOperacaoBotacao = Nothing
                                        btnOperacao.Enabled = True
                                        Exit Sub
                                    End If
                                Else
                                    funcoesLocais.BarraFechar()
                                    MsgBox(monitorOperacaoBotacao.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                    monitorOperacaoBotacao = Nothing
                                    btnOperacao.Enabled = True
                                    Exit Sub

                                End If

                            Case PlayerAppEnum.IFOOD_2

                                ' The local status becomes DELIVERED only when discarding the
                                ' order's pending platform events succeeds; a False result leaves
                                ' it unchanged without any message.
                                If pedidos.DescartarEventosIfoodAPI(row("correlationId").ToString) Then
                                    pedidos.AlterarStatusPedido(StatusPollingEnum.DELIVERED, row("correlationId").ToString)
                                End If


                            Case PlayerAppEnum.ANOTA_AI

                                ' One client is built per configured ANOTA AI row using its
                                ' merchant_id; each row that accepts FINALIZADO marks the order
                                ' delivered locally, and with no configured rows nothing happens.
                                Dim drConfigAnotaAi As DataRow() = configuracao.Geral.DtAppTerceiros.Select("empresa='ANOTA AI'")

                                For Each dr As DataRow In drConfigAnotaAi
                                    Dim pedidosApp As New cls_funcoes_pedido_anota_ai(dr("merchant_id"))

                                    If pedidosApp.AlteraStatusPedido(AnotaAi.AnotaAiStatusPedido.FINALIZADO, row("correlationId").ToString, "") Then
                                        pedidos.AlterarStatusPedido(StatusPollingEnum.DELIVERED, row("correlationId").ToString)
                                    End If
                                Next

                            Case PlayerAppEnum.OPEN_DELIVERY

                                ' Same pattern for OPEN DELIVERY rows, keyed by id; the stored
                                ' json_original is deserialized into an Order for each row and
                                ' sent with the DELIVERED status.
                                Dim drConfigOpenDelivery As DataRow() = configuracao.Geral.DtAppTerceiros.Select("empresa='OPEN DELIVERY'")

                                For Each dr As DataRow In drConfigOpenDelivery
                                    Dim pedidosApp As cls_funcoes_open_delivery = pedidos.ObterInstanciaOpenDelivery(dr("id"))

                                    Dim rowJson = JsonConvert.DeserializeObject(Of OpenDelivery.Order.Order)(row("json_original"))

                                    If pedidosApp.AlterarStatus(rowJson, StatusPollingEnum.DELIVERED) Then
                                        pedidos.AlterarStatusPedido(StatusPollingEnum.DELIVERED, row("correlationId").ToString)
                                    End If
                                Next

                        End Select

                    Catch ex As Exception
                        funcoesLocais.BarraFechar()
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                        btnOperacao.Enabled = True
                        Exit Sub
                    End Try


            End Select

            ' Reloading can change row order and handles, so the loop below searches for the row
            ' with the same correlationId and focuses it again.
            funcoesLocais.BarraFechar()
            CarregaListagemPedido()

            ' Errors while refocusing or reselecting are swallowed so the button refresh and
            ' re-enable below still run.
            Try

                ' When no row matches, focus stays wherever the reload left it and SelecionaPedido
                ' shows that row.
                For i As Integer = 0 To tvPedidos.RowCount - 1
                    If row("correlationId").ToString = tvPedidos.GetRowCellValue(i, "correlationId").ToString Then
                        tvPedidos.FocusedRowHandle = i
                        Exit For
                    End If
                Next

                SelecionaPedido()

            Catch ex As Exception

            End Try

            OperacaoBotao()

            btnOperacao.Enabled = True

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            monitorOperacaoBotacao = Nothing
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the poll timer and sets its next interval to 30000 ms (30 seconds), then runs
    ''' VerificaPedidoGeral on a new thread; the poll timer stays off until ChecaStatusThead sees
    ''' that thread finish, so two checks never overlap.
    ''' </summary>
    Sub TimerVerificaPedidosIFood()
        Try
            lciErro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            tmrChecaPedido.Enabled = False
            tmrChecaPedido.Interval = 30000
            thVerificaPedidos = New Thread(AddressOf VerificaPedidoGeral)
            thVerificaPedidos.Start()
            tmrChecaStatusthead.Enabled = True
        Catch ex As Exception
            ' The status timer is enabled even on failure, so ChecaStatusThead still runs and
            ' turns polling back on.
            tmrChecaStatusthead.Enabled = True
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each status-timer tick: blinks the version label as an activity signal and, once the
    ''' polling thread has ended, re-enables polling, stops itself and reloads the list.
    ''' </summary>
    Sub ChecaStatusThead()
        Try
            lciVersao.TextVisible = Not lciVersao.TextVisible

            ' ThreadState is a flags enum and Select Case compares whole values, so a combined
            ' state such as Background plus Running matches none of these cases and the tick does
            ' nothing.
            Select Case thVerificaPedidos.ThreadState

                Case ThreadState.Aborted

                Case ThreadState.AbortRequested

                Case ThreadState.Background

                Case ThreadState.Running

                    Text = "Verificando pedido aguarde..." & IIf(configuracao.Geral.IfoodLojaTeste, " (** LOJA DE TESTE ATIVA **)", "")
                    Application.DoEvents()

                ' The normal end of a check: polling restarts on its 30-second interval and the
                ' title is restored.
                Case ThreadState.Stopped

                    lciVersao.TextVisible = False
                    tmrChecaPedido.Enabled = True
                    tmrChecaStatusthead.Enabled = False

                    CarregaListagemPedido()

                    Text = "Cydarel Monitor De Pedidos " & utilitario.VersaoSistemaCompleto & IIf(configuracao.Geral.IfoodLojaTeste, " (** LOJA DE TESTE ATIVA **)", "")

                Case ThreadState.StopRequested

                Case ThreadState.Suspended

                Case ThreadState.SuspendRequested

                Case ThreadState.Unstarted

                Case ThreadState.WaitSleepJoin

                    ' The IsAlive recheck covers a thread that ends between the two reads; the
                    ' list is reloaded and polling restarts, but the title is not restored on this
                    ' path.
                    If Not thVerificaPedidos.IsAlive Then
                        lciVersao.TextVisible = False
                        tmrChecaPedido.Enabled = True
                        tmrChecaStatusthead.Enabled = False

                        CarregaListagemPedido()
                    End If

            End Select

            Application.DoEvents()

        Catch ex As Exception
            ' Errors only go to debug output, and the timer keeps ticking and retries on the next
            ' tick.
            Debug.Print(ex.Message)
        End Try
    End Sub

End Class
