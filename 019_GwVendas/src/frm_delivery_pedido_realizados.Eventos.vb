' Handles the delivery orders form's events: it colors each tile of the orders tile view by the
' order's delivery state, styles the orders grid, and hands button, key, click, double-click and
' timer events to the form's own methods. Tile coloring reads the "baixa",
' "delivery_expedido_texto" and "previsao_entrega" cells and compares the forecast with the server
' time and the configured warning minutes. The grid shows rows whose "baixa" is "1" in green and
' displays that column as SIM or NAO. Confirm, Enter and double-click on either grid all call
' CarregarFormularioLancamento(False).
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile
Imports GwFinanceiro

Partial Public Class frm_delivery_pedido_realizados
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Colors a tile only for orders whose "baixa" is 0. Shipped orders ("SIM") get transit colors
    ''' and the green bar. Otherwise overdue wins over near-limit, which wins over the plain
    ''' forecast style. With 30 warning minutes and a server time of 10:00, a 9:50 forecast turns
    ''' red, 10:20 yellow and 10:40 blue. Any exception, such as a null or unparsable cell, is
    ''' swallowed and leaves the tile's default look.
    ''' </summary>
    Private Sub tvPedidos_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tvPedidos.ItemCustomize
        Try
            Dim count_row_pedido As Integer = e.RowHandle
            ' Server time is read once per tile, so the overdue check and the warning check in
            ' this call compare against the same instant.
            Dim data_atual As Date = utilitarios.DataHoraServidor

            Dim rowFocused As Integer = 0
            ' Negative handles are not data rows, so there is nothing to color.
            If count_row_pedido < 0 Then
                Return
            End If

            rowFocused = tvPedidos.FocusedRowHandle

            ' When campoFocado is set, no row can match -1, so the focused tile is styled like the
            ' others instead of keeping its focus look.
            If campoFocado Then
                rowFocused = -1
            End If

            If CInt(tvPedidos.GetRowCellValue(count_row_pedido, "baixa").ToString) = 0 And rowFocused <> count_row_pedido Then
                If (tvPedidos.GetRowCellValue(count_row_pedido, "delivery_expedido_texto")).ToString = "SIM" Then
                    e.Item.AppearanceItem.Normal.BackColor = Me.lblTransito.BackColor

                    Dim cont_data As Integer

                    ' Each element gets the matching foreground color so the text stays readable
                    ' on the new background.
                    For cont_data = 0 To CType(e.Item, TileItem).Elements.Count - 1
                        CType(e.Item, TileItem).Elements(cont_data).Appearance.Normal.ForeColor = Me.lblTransito.ForeColor
                    Next

                    ' The status bar image always goes on the first element, so the tile template
                    ' needs at least one element.
                    CType(e.Item, TileItem).Elements(0).ImageOptions.Image = My.Resources.BarraVerde
                Else

                    ' An overdue forecast is left unpainted here on purpose; the check after this
                    ' block paints it red.
                    If CDate(tvPedidos.GetRowCellValue(count_row_pedido, "previsao_entrega").ToString) < data_atual Then
                    ElseIf configuracao.Geral.DeliveryTempoLimiteAviso > 0 Then
                        If CDate(tvPedidos.GetRowCellValue(count_row_pedido, "previsao_entrega").ToString) <= data_atual.AddMinutes(configuracao.Geral.DeliveryTempoLimiteAviso) Then
                            e.Item.AppearanceItem.Normal.BackColor = Me.lblLimite.BackColor

                            Dim cont_data As Integer

                            For cont_data = 0 To CType(e.Item, TileItem).Elements.Count - 1
                                CType(e.Item, TileItem).Elements(cont_data).Appearance.Normal.ForeColor = Me.lblLimite.ForeColor
                            Next

                            CType(e.Item, TileItem).Elements(0).ImageOptions.Image = My.Resources.BarraAmarelo
                        Else
                            e.Item.AppearanceItem.Normal.BackColor = Me.lblPrevisao.BackColor

                            Dim cont_data As Integer

                            For cont_data = 0 To CType(e.Item, TileItem).Elements.Count - 1
                                CType(e.Item, TileItem).Elements(cont_data).Appearance.Normal.ForeColor = Me.lblPrevisao.ForeColor
                            Next

                            CType(e.Item, TileItem).Elements(0).ImageOptions.Image = My.Resources.BarraAzul

                        End If
                    Else
                        ' With zero or negative warning minutes there is no yellow stage, and
                        ' every order that is not overdue gets the forecast colors.
                        e.Item.AppearanceItem.Normal.BackColor = Me.lblPrevisao.BackColor

                        Dim cont_data As Integer

                        For cont_data = 0 To CType(e.Item, TileItem).Elements.Count - 1
                            CType(e.Item, TileItem).Elements(cont_data).Appearance.Normal.ForeColor = Me.lblPrevisao.ForeColor
                        Next

                        CType(e.Item, TileItem).Elements(0).ImageOptions.Image = My.Resources.BarraAzul
                    End If

                    ' Runs after the branch above, so a past forecast always ends up with the late
                    ' colors and the red bar.
                    If CDate(tvPedidos.GetRowCellValue(count_row_pedido, "previsao_entrega").ToString) < data_atual Then
                        e.Item.AppearanceItem.Normal.BackColor = Me.lblAtrasados.BackColor
                        Dim cont_data As Integer

                        For cont_data = 0 To CType(e.Item, TileItem).Elements.Count - 1
                            CType(e.Item, TileItem).Elements(cont_data).Appearance.Normal.ForeColor = Me.lblAtrasados.ForeColor
                        Next
                        CType(e.Item, TileItem).Elements(0).ImageOptions.Image = My.Resources.BarraVermelha
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each tick raises the near-limit alert.
    ''' </summary>
    Private Sub tmrAvisoLimte_Tick(sender As Object, e As EventArgs) Handles tmrAvisoLimte.Tick
        AlertaLimite()
    End Sub

    ''' <summary>
    ''' Each tick raises the overdue alert.
    ''' </summary>
    Private Sub tmrAvisoAtrasadas_Tick(sender As Object, e As EventArgs) Handles tmrAvisoAtrasadas.Tick
        AlertaAtrasadas()
    End Sub

    Private Sub grdControlPedidos_Click(sender As Object, e As EventArgs) Handles grdControlPedidos.Click
        CarregaProdutosVendidos()
    End Sub

    ''' <summary>
    ''' Runs on key release, after Up or Down has moved the focus, so the products loaded belong to
    ''' the newly focused order.
    ''' </summary>
    Private Sub grdControlPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosVendidos()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoPedido()
    End Sub

    Private Sub btnExpedicao_Click(sender As Object, e As EventArgs) Handles btnExpedicao.Click
        ExpedicaoPedido()
    End Sub

    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        CarregarFormularioLancamento(False)
    End Sub
    ''' <summary>
    ''' Pressing Up on the first tile moves focus back to txtCriterio, so the user can return from
    ''' the list to that field.
    ''' </summary>
    Private Sub tvPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles tvPedidos.KeyDown
        If e.KeyCode = Keys.Up Then
            If tvPedidos.FocusedRowHandle = 0 Then
                txtCriterio.Focus()
            End If
        End If
    End Sub
    Private Sub grdControlPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregarFormularioLancamento(False)
        End If
    End Sub

    Private Sub grdControlPedidos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidos.DoubleClick
        CarregarFormularioLancamento(False)
    End Sub

    Private Sub btnBaixa_Click(sender As Object, e As EventArgs) Handles btnBaixa.Click
        BaixaPedido()
    End Sub

    Private Sub tvPedidos_GotFocus(sender As Object, e As EventArgs) Handles tvPedidos.GotFocus
        Try
            Dim focusedRowHandle As Integer = 0
            If Not (tvPedidos.RowCount > 0) Then Exit Sub
            focusedRowHandle = tvPedidos.FocusedRowHandle
            If focusedRowHandle > 0 Then
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub tvPedidos_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles tvPedidos.ItemPress
    End Sub

    Private Sub tvPedidos_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles tvPedidos.ItemClick
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' True steps the calendar forward and False steps it back; both buttons share
    ''' CarregaDataCalendario.
    ''' </summary>
    Private Sub btnProximo_Click(sender As Object, e As EventArgs) Handles btnProximo.Click
        CarregaDataCalendario(True)
    End Sub

    Private Sub btnAnterior_Click(sender As Object, e As EventArgs) Handles btnAnterior.Click
        CarregaDataCalendario(False)
    End Sub

    Private Sub dtCalendario_DoubleClick(sender As Object, e As EventArgs) Handles dtCalendario.DoubleClick
        CarregaDadosPedidosCalendario()
    End Sub


    ''' <summary>
    ''' Rows whose "baixa" is "1" get green with white text. Other rows keep the view's default
    ''' style. A handle with no DataRow is skipped.
    ''' </summary>
    Private Sub grdViewPedidos_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdViewPedidos.RowStyle
        Dim drv As DataRow = grdViewPedidos.GetDataRow(e.RowHandle)
        If (Not IsNothing(drv)) Then
            If (drv("baixa") = "1") Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub


    Private Sub grdViewPedidos_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewPedidos.RowCellStyle
    End Sub

    ''' <summary>
    ''' With no valid focused row, the focus highlight becomes white with black text. Otherwise it
    ''' uses the blue (0,153,203) with white text.
    ''' </summary>
    Private Sub grdViewPedidos_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdViewPedidos.FocusedRowChanged
        If e.FocusedRowHandle < 0 Then
            grdViewPedidos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            grdViewPedidos.Appearance.FocusedRow.ForeColor = Color.Black
        Else
            grdViewPedidos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(0, 153, 203)
            grdViewPedidos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        End If
    End Sub
    ''' <summary>
    ''' Only the displayed text of "baixa" changes to SIM or NAO; the underlying value stays "1" or
    ''' another value for sorting and the row style check.
    ''' </summary>
    Private Sub grdViewPedidos_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewPedidos.CustomDrawCell

        If e.RowHandle >= 0 Then
            If e.Column.FieldName = "baixa" Then
                e.DisplayText = IIf(e.CellValue = "1", "SIM", "NAO")
            End If
        End If
    End Sub


    Private Sub grdControlPedidosLyt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlPedidosLyt2.Click

    End Sub

    ''' <summary>
    ''' Double-clicking the second grid layout opens the same form as the main grid.
    ''' </summary>
    Private Sub grdControlPedidosLyt2_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidosLyt2.DoubleClick
        CarregarFormularioLancamento(False)
    End Sub

    Private Sub btnAtualizarListaTodos_Click(sender As Object, e As EventArgs) Handles btnAtualizarListaTodos.Click
        AtualizarListaTodos()
    End Sub
End Class
