' Event handlers for the order monitor form. Two tile views are formatted here: each tile's text
' and colors are rewritten from its field values as it is drawn. Clicks, arrow keys, timer ticks,
' alerts and side-menu links are forwarded to methods of the same class. The periodic order check
' runs on a BackgroundWorker: DoWork marshals a "checking" title to the UI thread with BeginInvoke
' and runs VerificaPedidoGeral. RunWorkerCompleted then reloads the order listing and puts back
' the normal title, which carries the version and, when configuracao.Geral.IfoodLojaTeste is set,
' the test-store marker.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TileControlPaintStyles
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraNavBar
Imports GwDllImpressor
Imports GwDllMonitorPedido.GwDllMonitorPedido
Imports GwEnum.RetornoIFood
Imports GwEnum.RetornoViaCep

Partial Public Class frm_monitor_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Private Sub tvPagamento_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) _
        Handles tvPagamento.ItemCustomize
        Try
            If tvPagamento.RowCount < 0 Then
                Return
            End If

            ' A tile without a troco_para element leaves the handler here, so the payment-status
            ' coloring and the counter badge below are skipped for it too.
            If IsNothing(e.Item("troco_para")) Then
                Exit Sub
            End If

            ' Both values must be numeric text, or the change text is left as it was. Example:
            ' troco_para 100 and total 85.50 gives "Levar Troco para R$ " plus 100 formatted as
            ' currency, while troco_para 80 gives an empty text.
            If IsNumeric(CType(e.Item("troco_para"), TileItemElement).ToString) And IsNumeric(
    CType(e.Item("total"), TileItemElement).ToString) Then

                If CDec(CType(e.Item("troco_para"), TileItemElement).ToString) > CDec(CType(e.Item("total"),
    TileItemElement).ToString) Then

                    CType(e.Item("troco_para"), TileItemElement).Text = "Levar Troco para R$ " & _
    utilitario.FormataMoedaBrasil(CDec(CType(e.Item("troco_para"), TileItemElement).ToString), True, 2)
                Else
                    CType(e.Item("troco_para"), TileItemElement).Text = ""
                End If
            End If

            ' Only the exact text "PAGAMENTO PENDENTE" turns red; any other text, empty included,
            ' is shown on green.
            If CType(e.Item("pagamento_online_texto"), TileItemElement).Text _
            = "PAGAMENTO PENDENTE" Then
                CType(e.Item("pagamento_online_texto"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                CType(e.Item("pagamento_online_texto"), TileItemElement).Appearance.Normal.BackColor =
    Color.DarkRed
            Else
                CType(e.Item("pagamento_online_texto"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                CType(e.Item("pagamento_online_texto"), TileItemElement).Appearance.Normal.BackColor =
    Color.DarkGreen

            End If


            ' A value of "1" becomes the badge "B" and "0" becomes blank; any other value is shown
            ' unchanged.
            If Not IsNothing(e.Item("retirada_balcao")) Then
                ' BALCÃO CARD
                If CType(e.Item("retirada_balcao"), TileItemElement).Text = "1" Then
                    CType(e.Item("retirada_balcao"), TileItemElement).Text = "B"
                ElseIf CType(e.Item("retirada_balcao"), TileItemElement).Text = "0" Then
                    CType(e.Item("retirada_balcao"), TileItemElement).Text = ""
                End If
            End If
        Catch ex As Exception
            ' Errors are logged and the tile keeps whatever changes were made before the failure.
            GravaErro(ex)
        End Try
    End Sub

    Private Sub tvPedidos_ItemCustomize(ByVal sender As Object, ByVal e As _
    TileViewItemCustomizeEventArgs) Handles tvPedidos.ItemCustomize

        Try
            Dim tViewDados = CType(sender, TileView)

            ' Each known status gets white text on its own background color; a status not listed
            ' here keeps the view's default appearance.
            Select Case CType(e.Item("status"), TileItemElement).Text
                Case "Pendente"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.DarkRed

                Case "Em Preparo"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.DarkOrange

                Case "Despachado"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.DarkBlue

                Case "Concluído"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.DarkGreen
                Case "Cancelado"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.Red
                Case "Em Disputa"
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                    CType(e.Item("status"), TileItemElement).Appearance.Normal.BackColor = Color.Tomato
            End Select

            ' "0", empty and "MANUAL" all map to MANUAL and everything else, "IMPORTADO" included,
            ' maps to IMPORTADO, so applying the mapping to text it already produced gives the
            ' same label.
            If CType(e.Item("importado"), TileItemElement).Text = "0" Or CType(e.Item("importado"),
    TileItemElement).Text = "" Or CType(e.Item("importado"), TileItemElement).Text = "MANUAL" Then
                CType(e.Item("importado"), TileItemElement).Text = "MANUAL"
            Else
                CType(e.Item("importado"), TileItemElement).Text = "IMPORTADO"
            End If

            ' Any non-empty occurrence text replaces the MANUAL or IMPORTADO label with a red
            ' "OCORRÊNCIA" label, so this step must stay after the mapping above.
            If Not IsNothing(e.Item("ocorrencia_texto")) Then
                If Not IsDBNull(CType(e.Item("ocorrencia_texto"), TileItemElement).Text) Then
                    If CType(e.Item("ocorrencia_texto"), TileItemElement).Text <> "" Then

                        CType(e.Item("importado"), TileItemElement).Text = "OCORRÊNCIA"
                        CType(e.Item("importado"), TileItemElement).Appearance.Normal.ForeColor = Color.White
                        CType(e.Item("importado"), TileItemElement).Appearance.Normal.BackColor = Color.Red

                    End If
                End If
            End If

            ' Counter orders with no table number read "BALCAO"; with a table number the tile
            ' shows that number instead, for example "12" for numero_mesa "12".
            If CType(e.Item("retirada_balcao"), TileItemElement).Text = "1" Then
                If CType(e.Item("numero_mesa"), TileItemElement).Text = "" Then
                    CType(e.Item("retirada_balcao"), TileItemElement).Text = "BALCAO"
                Else
                    CType(e.Item("retirada_balcao"), TileItemElement).Text = String.Format("{0}",
    CType(e.Item("numero_mesa"), TileItemElement).Text)
                End If
            ElseIf CType(e.Item("retirada_balcao"), TileItemElement).Text = "0" Then
                CType(e.Item("retirada_balcao"), TileItemElement).Text = ""
            End If

            ' "1" becomes "AGENDADO" and "0" becomes blank; other values stay as they are.
            If Not IsNothing(e.Item("agendado")) Then
                If CType(e.Item("agendado"), TileItemElement).Text = "1" Then
                    CType(e.Item("agendado"), TileItemElement).Text = "AGENDADO"
                ElseIf CType(e.Item("agendado"), TileItemElement).Text = "0" Then
                    CType(e.Item("agendado"), TileItemElement).Text = ""
                End If

            End If

            If Not IsNothing(e.Item("code")) Then
                ' The element's image shows only when the code is exactly
                ' CONSUMER_CANCELLATION_REQUESTED.
                e.Item("code").ImageVisible = (CType(e.Item("code"), TileItemElement).Text =
    "CONSUMER_CANCELLATION_REQUESTED")
            End If

            'PEDIDO NOVO IFOOD
            If Not IsNothing(e.Item("novo")) Then
                ' This sets the visibility of the whole tile; when the tile also has a
                ' codigo_coleta element, the check below runs later and its result wins.
                If CType(e.Item("novo"), TileItemElement).Text = "1" Then
                    e.Item.Visible = True
                Else
                    e.Item.Visible = False
                End If
            End If


            'ENTREGA IFOOD
            If Not IsNothing(e.Item("codigo_coleta")) Then
                ' A tile with an empty pickup code is hidden and one with a code is shown.
                If String.IsNullOrEmpty(CType(e.Item("codigo_coleta"), TileItemElement).ToString) Then
                    e.Item.Visible = False
                Else
                    e.Item.Visible = True
                End If
            End If
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the grid and moving with the Up or Down keys both reload the selected order through
    ''' SelecionaPedido.
    ''' </summary>
    Private Sub grdControlPedidos_Click(sender As Object, e As EventArgs) Handles grdControlPedidos.Click
        SelecionaPedido()
    End Sub

    Private Sub btnOperacao_Click(sender As Object, e As EventArgs) Handles btnOperacao.Click
        EfetuarOperacao(False)
    End Sub

    Private Sub grdViewProdutos_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) _
        Handles grdViewProdutos.RowCellStyle
        Try
            If grdViewProdutos.IsValidRowHandle(e.RowHandle) Then
                ' Rows whose "Ocorrência" column has text are painted dark red with white text.
                ' Any exception while styling is swallowed and the cell keeps its default style.
                If grdViewProdutos.GetRowCellValue(e.RowHandle, "Ocorrência").ToString <> "" Then

                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub grdControlPedidos_KeyUp(sender As Object, e As KeyEventArgs) _
        Handles grdControlPedidos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecionaPedido()
        End If
    End Sub

    ''' <summary>
    ''' Each tick hands the order check to the background worker through IniciarWorker.
    ''' </summary>
    Private Sub tmrChecaPedido_Tick(sender As Object, e As EventArgs) Handles tmrChecaPedido.Tick
        IniciarWorker()
    End Sub

    Private Sub tmrChecaStatusthead_Tick(sender As Object, e As EventArgs) Handles tmrChecaStatusthead.Tick
    End Sub

    Private Sub btnCancelarPedido_Click(sender As Object, e As EventArgs) Handles btnCancelarPedido.Click
        CancelarPedido()
    End Sub

    Private Sub acAlertaPedido_AlertClick(sender As Object, e As AlertClickEventArgs) _
        Handles acAlertaPedido.AlertClick
        Try
            Dim pedido = e.Info.Caption

            ' Alerts are told apart by their caption text, so the captions used when alerts are
            ' raised must match these strings exactly.
            Select Case pedido
                Case "Pedido IFood"
                    VerificaFormMinimizado()
                Case "Produtos em Pausa"
                    ' The blocked-products warning is reloaded only after the modal dialog closes,
                    ' so it reflects any changes made in it.
                    form_produto_bloqueio.ShowDialog()
                    CarregaProdutosBloqueadosAviso()

            End Select

        Catch ex As Exception
            GravaErro(ex)
        End Try

    End Sub

    Private Sub AbrirNegociacao(pedidoOriginal As RespostaDetalhesPedido)
        ' The negotiation form is owned by this form and receives the order GUID and merchant id
        ' from the order details.
        Dim frmNegociacaoItem = New frm_negociacao_ifood() With {
            .Owner = Me,
            .GuidPedido = pedidoOriginal.id,
            .MerchantId = pedidoOriginal.merchant.id
        }
        frmNegociacaoItem.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here explicitly.
        frmNegociacaoItem.Dispose()
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ImprimirPedido()
    End Sub

#Region " ELEMENTOS ACCORDIONCONTROL "

    Private Sub btnEmpresa_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles _
    btnEmpresa.LinkClicked
        AbreEmpresa()
    End Sub

    Private Sub btnBloqueiaDesbloqueiaProdutos_LinkClicked(sender As Object, e As NavBarLinkEventArgs) _
        Handles btnBloqueiaDesbloqueiaProdutos.LinkClicked
        AbreConsultaProdutos()
    End Sub

    Private Sub btnAtualizarProduto_LinkClicked(sender As Object, e As NavBarLinkEventArgs) _
    Handles btnAtualizarProduto.LinkClicked
        AtualizarProdutoAsync()
    End Sub

#End Region

    Private Sub tmrInternet_Tick(sender As Object, e As EventArgs) Handles tmrInternet.Tick
        VerificaStatusInternet()
    End Sub

    Private Sub tmrError_Tick(sender As Object, e As EventArgs) Handles tmrError.Tick
        ErroSistema()
    End Sub

    Private Sub txtProcura_EditValueChanged(sender As Object, e As EventArgs) Handles txtProcura.EditValueChanged
        CarregaListagemPedido()
    End Sub

    Private Sub notificacao_Click(sender As Object, e As EventArgs) Handles notificacao.Click
        OcultaMostraForm(True)
    End Sub

    Private Sub notificacao_BalloonTipClicked(sender As Object, e As EventArgs) _
        Handles notificacao.BalloonTipClicked
        OcultaMostraForm(True)
    End Sub

    Private Sub btnPronto_Click(sender As Object, e As EventArgs) Handles btnPronto.Click
        MercadoriaPronta()
    End Sub

    Public Sub PausarLojaIfood2(sender As Object, e As EventArgs)
        Try
            Dim ifoodItem = CType(sender, NavBarItem)
            ' The pause form is created on first use and then reused, so the fields it keeps
            ' persist between openings.
            If IsNothing(form_pausar_loja_ifood_merchant2) Then
                form_pausar_loja_ifood_merchant2 = New frm_pausar_loja_ifood_merchant2
            End If

            ' The sender must be a NavBarItem whose Tag holds the merchant id; any other sender
            ' fails the cast and the error is logged.
            form_pausar_loja_ifood_merchant2.MerchantId = CStr(ifoodItem.Tag)
            form_pausar_loja_ifood_merchant2.ShowDialog()
        Catch ex As Exception
            GravaErro(ex)
        End Try
    End Sub

    Private Sub frm_monitor_pedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub

#Region " WORKER GUIA PEDIDO "

    Private Sub bgWorkPedidos_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles bgWorkPedidos.DoWork
        ' DoWork runs on a worker thread, so the title change is posted to the UI thread with
        ' BeginInvoke. VerificaPedidoGeral then starts without waiting for that update.
        BeginInvoke(Sub()
                        Text = "Verificando pedido aguarde..." &
                            IIf(configuracao.Geral.IfoodLojaTeste, " (** LOJA DE TESTE ATIVA **)", "")
                        Application.DoEvents()
                    End Sub)

        VerificaPedidoGeral()

    End Sub

    Private Sub bgWorkPedidos_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles bgWorkPedidos.RunWorkerCompleted
        ' The worker has finished, so the listing is rebuilt from the checked orders and the title
        ' goes back to the version text, with the test-store marker when that option is on.
        CarregaListagemPedido()
        lciVersao.TextVisible = False
        Text = "Cydarel Monitor De Pedidos " & utilitario.VersaoSistemaCompleto &
            IIf(configuracao.Geral.IfoodLojaTeste, " (** LOJA DE TESTE ATIVA **)", "")
        Application.DoEvents()
    End Sub

#End Region

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The designer's components container is released only on explicit disposal; the base
            ' class is disposed in every case through Finally.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
