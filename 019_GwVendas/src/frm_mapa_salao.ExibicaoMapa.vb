' Drives a tile map whose tiles are rows with columns such as [mesa], [ocupada], [fechada] and
' [bloqueio]. Clicking a tile, or moving focus to it, loads that row's sold products into the side
' grid; confirming writes the tile's number into the calling form chosen by setorDeChamada and
' then closes. Closing either hides the form and stops the background thread with its two timers,
' or, in the embedded keyboard case, switches the keyboard form back to its launch page. The
' filter check buttons act as one exclusive group that sets a criteria string on tvMapa, and
' ItemCustomize recolours each tile from its state columns. Shared fields such as
' numeroMesaSelecionada, fechouTela, aumentandoMapaTelaTeclado and telaTecladoVindaMenuSuspenso
' carry state between these calls.
Imports TorvaBex

Partial Public Class frm_mapa_salao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_mapa_salao_shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' WinForms raises Shown only the first time a form is displayed, so this load runs once
        ' per instance and not when a hidden form is shown again.
        If Me.Visible Then NovoFormLoad()
    End Sub

    Public Sub CarregaListagemProdutosVendidos()
        Try
            ' The grid is cleared first, so an empty map, a missing focused row or a failed load
            ' all leave it empty instead of showing the previous tile's products.
            grdControlProdutos.DataSource = Nothing
            If tvMapa.RowCount > 0 Then
                Dim dr As DataRow = tvMapa.GetFocusedDataRow
                If IsNothing(dr) Then Exit Sub
                ' A new Vendas is built for each load and released at the end, so the field only
                ' holds an object while this load runs.
                vendasMapaSalaoProdutos = New Vendas
                vendasMapaSalaoProdutos.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
                ' CInt of the column text throws on an empty or non-numeric value; the Catch below
                ' logs it, and the grid stays empty.
                vendasMapaSalaoProdutos.LancamentoDados.MesaCartao = CInt(dr("mesa").ToString)
                ' For the validation screen the lookup key is the [cartao] column, which
                ' overwrites the [mesa] value set just above.
                If setorDeChamada = SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO Then vendasMapaSalaoProdutos.LancamentoDados.MesaCartao = CInt(dr("cartao").ToString)
                grdControlProdutos.DataSource = vendasMapaSalaoProdutos.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.Lancamento, False, False, True, False, False, False, opcaoAgrupamentoProdutosVendidos.Nenhum, False, False, True, OpcaoSmsProdutoVendidos.Todos, "", False, OpcaoTabelaProdutosVendidosEnum.Vendas, "", True, False, 0L, True, True)
                grdViewProdutos.BestFitColumns()
                vendasMapaSalaoProdutos = Nothing
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


#Region "FUNÇÕES"


    Public Sub Fechar()
        ' The keyboard form is created up front because the final Else branch below switches a
        ' page on it.
        If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
        fechouTela = True

        ' In touch mode, or when the keyboard screen was opened from the pop-up menu, closing
        ' stops the background thread and hides this form.
        If vendasFuncoes.Abertura.ETelaTouch Then
            FechaTheared()
            Me.Hide()
        ElseIf Not vendasFuncoes.Abertura.ETelaTouch And telaTecladoVindaMenuSuspenso = True Then
            FechaTheared()
            Me.Hide()
        Else
            ' This flag is set by MaximizarMapa on the maximized instance, so closing that dialog
            ' only hides it and leaves the thread running.
            If aumentandoMapaTelaTeclado Then
                aumentandoMapaTelaTeclado = False
                Me.Hide()
            ElseIf Not aumentandoMapaTelaTeclado Then
                ' Otherwise the map is not hidden; the keyboard form is switched back to its
                ' nvpBaseLancamento page.
                form_mesa_cartao_balcao_teclado.nvpFrameBase.SelectedPage = form_mesa_cartao_balcao_teclado.nvpBaseLancamento
            End If
        End If

        ' Reset on every close, so the menu path applies only to the close that follows that
        ' opening.
        telaTecladoVindaMenuSuspenso = False
    End Sub

    Public Sub FechaTheared()
        Try
            ' Both timers are disabled before the abort so that no tick can start or watch the
            ' thread again while it is being stopped.
            tmrIniciaThreadSalao.Enabled = False
            tmrMonitoraThreadSalao.Enabled = False
            ' Any exception from this check or the abort is swallowed, so Fechar still goes on to
            ' hide the form.
            If thMapaSalao.ThreadState <> Threading.ThreadState.Stopped Then thMapaSalao.Abort()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Confirmar()
        Try

            ' dr stays Nothing when the map has no rows, and that blocks the hand-off below.
            Dim dr As DataRow
            If tvMapa.RowCount > 0 Then
                dr = tvMapa.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    numeroMesaSelecionada = CInt(dr("mesa").ToString)
                End If
            End If

            ' numeroMesaSelecionada is a field that is not reset here. It can still hold an
            ' earlier table when no tile is focused, so a focused row is required as well.
            If numeroMesaSelecionada > 0 AndAlso Not IsNothing(dr) Then
                Select Case setorDeChamada
                    Case SetorChamadaMapaSalao.TELA_LANCAMENTO
                        ' An occupied tile returns before Fechar, so the map stays open and
                        ' nothing is passed on. Example: [mesa] 12 with [ocupada] "0" on a
                        ' non-touch screen puts "12" in txtMesa and then closes.
                        If dr("ocupada").ToString = "1" Then Exit Sub
                        If IsNothing(form_mesa_cartao_balcao_teclado) Then form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
                        ' In touch mode this branch passes nothing to the keyboard form.
                        If Not vendasFuncoes.Abertura.ETelaTouch Then
                            form_mesa_cartao_balcao_teclado.txtMesa.Text = CStr(numeroMesaSelecionada)
                            form_mesa_cartao_balcao_teclado.CarregaDadosMesaSelecionaMapa()
                        End If
                    Case SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO
                        If IsNothing(form_portaria_validacao) Then form_portaria_validacao = New frm_portaria_validacao
                        form_portaria_validacao.gwTxtMesa.txt.Text = CStr(numeroMesaSelecionada)
                End Select
            End If
            ' Reached on every path except the occupied exit and an exception, so an empty map or
            ' unmatched sector still closes the screen.
            Fechar()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub MaximizarMapa()
        Try
            If Not vendasFuncoes.Abertura.ETelaTouch Then
                ' These changes apply to the form_mapa_salao instance. The flag makes a later
                ' Fechar on it only hide the dialog.
                form_mapa_salao.aumentandoMapaTelaTeclado = True
                ' ShowDialog throws on a form that is already visible, so the form is hidden
                ' first.
                If form_mapa_salao.Visible Then form_mapa_salao.Hide()
                ' The sector is copied so Confirmar, the tile colours and the Ocupados filter
                ' behave as in the calling map.
                form_mapa_salao.setorDeChamada = Me.setorDeChamada
                form_mapa_salao.ShowDialog()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CustomizarTile(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Try
            ' Each call first restores the default grey look and open image, and the checks below
            ' then override it. The later check wins: a tile with both [fechada] and [bloqueio] at
            ' "1" ends dark with the blocked image.
            e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(245, 245, 245)
            e.Item.AppearanceItem.Normal.ForeColor = Color.FromArgb(111, 111, 111)
            ' Every state image is placed on the element named "fechada", whatever the state.
            e.Item("fechada").ImageOptions.Image = My.Resources.mapa_mesa_aberta

            If setorDeChamada = SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO Then
                ' The occupied look is applied only on the validation screen.
                If e.Item("ocupada").Text = "1" Then
                    e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(235, 130, 26)
                    e.Item.AppearanceItem.Normal.ForeColor = Color.White
                    e.Item("fechada").ImageOptions.Image = My.Resources.mapa_mesa_ocupada

                Else
                End If
            End If

            If e.Item("fechada").Text = "1" Then
                e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(0, 166, 90)
                e.Item.AppearanceItem.Normal.ForeColor = Color.White
                e.Item("fechada").ImageOptions.Image = My.Resources.mapa_mesa_fechada
            Else
            End If

            If e.Item("bloqueio").Text = "1" Then
                e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(59, 64, 75)
                e.Item.AppearanceItem.Normal.ForeColor = Color.White
                e.Item("fechada").ImageOptions.Image = My.Resources.mapa_mesa_bloqueada
            Else
            End If

            If configuracao.Caixa.OcultarValoresMapa = True Then
                ' Blanks only the displayed text, so the total stays in the data row.
                e.Item("total_com_servico").Text = ""
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub RotinaBotoesFiltro(sender As Object, e As EventArgs)
        Try
            Dim lstBotoesFiltro As New List(Of DevExpress.XtraEditors.CheckButton)
            Dim stFiltro As String = ""
            Dim btnAcionado = TryCast(sender, DevExpress.XtraEditors.CheckButton)

            lstBotoesFiltro.Add(chkBtnMapaMesaAberta)
            lstBotoesFiltro.Add(chkBtnMapaMesaAgrupada)
            lstBotoesFiltro.Add(chkBtnMapaMesaBloqueadas)
            lstBotoesFiltro.Add(chkBtnMapaMesaFechada)
            lstBotoesFiltro.Add(chkBtnOcupados)

            For Each btn As DevExpress.XtraEditors.CheckButton In lstBotoesFiltro
                ' Unchecking the other buttons makes the group behave like radio buttons. The
                ' filter is chosen by which button raised the event, not by whether it is now
                ' checked.
                If btn IsNot btnAcionado Then btn.Checked = False
            Next

            Select Case btnAcionado.Name
                Case chkBtnMapaMesaAberta.Name
                    ' The strings use DevExpress criteria syntax over the tile row's columns.
                    stFiltro = "[fechada] = 0 AND [bloqueio] = 0"
                Case chkBtnMapaMesaAgrupada.Name
                    stFiltro = "[agrupado] != 0"
                Case chkBtnMapaMesaBloqueadas.Name
                    stFiltro = "[bloqueio] = 1"
                Case chkBtnMapaMesaFechada.Name
                    stFiltro = "[fechada] = 1 AND [bloqueio] = 0"
                Case chkBtnOcupados.Name
                    ' Outside the validation screen stFiltro stays "", so this button removes all
                    ' filtering.
                    If setorDeChamada = SetorChamadaMapaSalao.TELA_PORTARIA_VALIDACAO Then
                        stFiltro = "[ocupada] = 1"
                    End If
                Case Else
                    stFiltro = "[fechada] = 0 AND [bloqueio] = 0"
            End Select

            tvMapa.ActiveFilter.Clear()
            ' NonColumnFilter replaces the whole filter with this one criteria string.
            tvMapa.ActiveFilter.NonColumnFilter = stFiltro

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub OcultarGrid()
        Try
            If chkBtnOcultarGrid.Checked = False Then
                lciProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                chkBtnOcultarGrid.ImageOptions.Image = My.Resources.OcultarMapaCinzaPadrao40x40
            Else
                lciProdutos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                chkBtnOcultarGrid.ImageOptions.Image = My.Resources.MostarMapaCinzaPadrao40x40
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Limpa as configurações de filtro da tela do mapa de vendas
    ''' </summary>
    ''' <returns>Retorna True caso o filtro esteja ativo</returns>
    Private Function LimparFiltroGrid() As Boolean
        Try
            Dim encontrouBtnsFiltrosAtivos As Boolean = False
            Dim lstBotoesFiltro As New List(Of DevExpress.XtraEditors.CheckButton)

            ' chkBtnOcupados is not in this list, so its checked state never makes this function
            ' clear the filter.
            lstBotoesFiltro.Add(chkBtnMapaMesaAberta)
            lstBotoesFiltro.Add(chkBtnMapaMesaAgrupada)
            lstBotoesFiltro.Add(chkBtnMapaMesaBloqueadas)
            lstBotoesFiltro.Add(chkBtnMapaMesaFechada)

            For Each btn As DevExpress.XtraEditors.CheckButton In lstBotoesFiltro
                If btn.Checked Then encontrouBtnsFiltrosAtivos = True
            Next

            ' The filter is cleared only when one of the four buttons is checked.
            If encontrouBtnsFiltrosAtivos Then
                tvMapa.ActiveFilter.Clear()
            End If

            ' Its only caller here ignores this value. After a caught exception, the function
            ' returns the default False.
            Return encontrouBtnsFiltrosAtivos
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function
#End Region

    Private Sub frm_mapa_salao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs on both show and hide, so when Fechar hides the form, the True it set is reset here
        ' to False.
        fechouTela = False
    End Sub

    Private Sub frm_mapa_salao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' A disabled form ignores F5 and Escape, which would otherwise confirm or close it.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then Confirmar()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    ''' <summary>
    ''' The work on both ticks is in MapaSalaoIniciaThread and MapaSalaoMonitoraThread; FechaTheared
    ''' turns off both timers.
    ''' </summary>
    Private Sub tmrIniciaThreadSalao_Tick(sender As Object, e As EventArgs) Handles tmrIniciaThreadSalao.Tick
        MapaSalaoIniciaThread()
    End Sub

    Private Sub tmrMonitoraThreadSalao_Tick(sender As Object, e As EventArgs) Handles tmrMonitoraThreadSalao.Tick
        MapaSalaoMonitoraThread()
    End Sub

    Private Sub tvMapa_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvMapa.ItemCustomize
        CustomizarTile(sender, e)
    End Sub

    Private Sub cboMapaOrdenacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMapaOrdenacao.SelectedIndexChanged
        ' Each change of sort order reloads the tile listing.
        MapaSalaoCarregaListagem()
    End Sub

    Private Sub tvMapa_Click(sender As Object, e As EventArgs) Handles tvMapa.Click
        CarregaListagemProdutosVendidos()
    End Sub

    Private Sub tvMapa_KeyUp(sender As Object, e As KeyEventArgs) Handles tvMapa.KeyUp
        ' Arrow keys move the focused tile, so the products are reloaded for the new tile when the
        ' key is released.
        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Then CarregaListagemProdutosVendidos()
        If e.KeyCode = Keys.Enter Then Confirmar()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        Confirmar()
    End Sub

    Private Sub tvMapa_DoubleClick(sender As Object, e As EventArgs) Handles tvMapa.DoubleClick
        Confirmar()
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click
        MaximizarMapa()
    End Sub

    Private Sub tpMapa_GetActiveObjectInfo(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles tpMapa.GetActiveObjectInfo
        Dim hitInfo = tvMapa.CalcHitInfo(e.ControlMousePosition)
        ' Only a pointer over an element's text area of a tile item sets the tooltip.
        If hitInfo.HitTest = DevExpress.XtraEditors.TileControlHitTest.Item Then
            For Each element As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewElementInfo In hitInfo.ItemInfo.Elements
                If element.TextBounds.Contains(e.ControlMousePosition) Then
                    e.Info = New DevExpress.Utils.ToolTipControlInfo With {
                    .Text = "teste"
                    }
                End If
            Next
        End If
    End Sub

    Private Sub chkBtnMapaMesaAberta_Click(sender As Object, e As EventArgs) Handles chkBtnMapaMesaBloqueadas.Click, chkBtnMapaMesaAgrupada.Click, chkBtnMapaMesaFechada.Click, chkBtnMapaMesaAberta.Click
        RotinaBotoesFiltro(sender, e)
    End Sub

    ''' <summary>
    ''' One shared Font is reused by every header paint instead of creating one per draw event.
    ''' </summary>
    Private Shared ReadOnly fonteCabecalhoProdutos As New Font("Roboto", 14, FontStyle.Regular)

    Private Sub grdViewProdutos_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawColumnHeader
        ' The header, footer and footer cells all use the same grey.
        e.Appearance.BackColor = Color.FromArgb(132, 138, 143)
        e.Appearance.Font = fonteCabecalhoProdutos
    End Sub

    Private Sub chkBtnMapaMesaBloqueadas_MouseUp(sender As Object, e As MouseEventArgs) Handles chkBtnMapaMesaBloqueadas.MouseUp, chkBtnMapaMesaAgrupada.MouseUp, chkBtnMapaMesaFechada.MouseUp, chkBtnMapaMesaAberta.MouseUp
        ' Wired only to the four state buttons. It clears tvMapa's filter when any of them is
        ' checked.
        LimparFiltroGrid()
    End Sub

    Private Sub chkBtnOcultarGrid_CheckedChanged(sender As Object, e As EventArgs) Handles chkBtnOcultarGrid.CheckedChanged
        ' Runs on every toggle, so the grid's visibility and the button icon stay in step with
        ' Checked.
        OcultarGrid()
    End Sub

    Private Sub grdViewProdutos_CustomDrawFooter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawFooter
        e.Appearance.BackColor = Color.FromArgb(132, 138, 143)
        e.Appearance.BorderColor = Color.FromArgb(132, 138, 143)

    End Sub

    Private Sub grdViewProdutos_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles grdViewProdutos.CustomDrawFooterCell
        e.Appearance.BackColor = Color.FromArgb(132, 138, 143)
        e.Appearance.BorderColor = Color.FromArgb(132, 138, 143)
        e.Appearance.ForeColor = Color.White
    End Sub

    Private Sub chkBtnOcupados_Click(sender As Object, e As EventArgs) Handles chkBtnOcupados.Click
        ' Kept apart from the other four buttons so that LimparFiltroGrid's MouseUp does not run
        ' for it.
        RotinaBotoesFiltro(sender, e)
    End Sub

End Class
