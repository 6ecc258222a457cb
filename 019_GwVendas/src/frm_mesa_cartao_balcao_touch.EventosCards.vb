' Handles the product card view's mouse, click, layout and drawing events, plus a timer that
' checks for pending print jobs. A click on a card field is resolved to its column and passed to
' ManipulaEventosBotoesCard, and card layout is handed to EsconderBotoesCard. Drawing title-cases
' field text and puts the quantity before some product descriptions. Rows whose pedido_finalizado
' value is "0" are shown in red.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.Events
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports GwOffice.basicas
Imports GwOffice.Utilitarios
Imports GwOffice.Models
Imports GwOffice.ConexaoAPI
Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdControlProdutosCv_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles grdControlProdutosCv.MouseMove
        Dim grd = TryCast(sender, GridControl)

        Dim info As LayoutViewHitInfo = ltViewProdutos.CalcHitInfo(e.Location)


        ' The hand cursor appears only over card canvas buttons; anywhere else it goes back to the
        ' default cursor.
        If info.HitTest = LayoutViewHitTest.CardCanvasButton Then
            grd.Cursor = Cursors.Hand
        Else
            grd.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub ltViewProdutos_CardClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Layout.Events.CardClickEventArgs) Handles ltViewProdutos.CardClick

        Dim info As LayoutViewHitInfo = ltViewProdutos.CalcHitInfo(e.Location)
        Dim Coluna As LayoutViewColumn = TryCast(info.Column, LayoutViewColumn)

        ' A click that lands on no field gives no column and is ignored.
        If Not IsNothing(Coluna) Then
            ManipulaEventosBotoesCard(Coluna, e)
        End If


    End Sub

    Private Sub ltViewProdutos_CustomCardLayout(sender As Object, e As LayoutViewCustomCardLayoutEventArgs) Handles ltViewProdutos.CustomCardLayout
        EsconderBotoesCard(sender, e)
    End Sub

    Private Sub ltViewProdutos_CustomDrawCardFieldValue(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles ltViewProdutos.CustomDrawCardFieldValue
        e.DisplayText = StrConv(e.DisplayText, VbStrConv.ProperCase)
        Dim tipoProd As String = ltViewProdutos.GetRowCellValue(e.RowHandle, columnTipoProduto).ToString
        If e.Column.FieldName = columnDescricaoProduto.FieldName Then
            Dim arrDescricao As String() = Split(e.DisplayText, " ")
            Dim quantidade As String = ltViewProdutos.GetRowCellValue(e.RowHandle, columnQuantidadeTexto).ToString
            'Monta decricao na screen
            If tipoProd = "PIZZA" And arrDescricao(0) <> quantidade Then
                e.DisplayText = quantidade & " " & e.DisplayText
            End If
            ' In VB, And binds tighter than Or, so this reads as (HAMBURGUER and first word
            ' differs) or (COMBO and first word differs).
            If tipoProd = "HAMBURGUER" And arrDescricao(0) <> quantidade Or
                tipoProd = "COMBO" And arrDescricao(0) <> quantidade Then
                e.DisplayText = quantidade & " " & e.DisplayText
            End If
        End If
    End Sub

    Private Sub tmrSpoolImpressor_Tick(sender As Object, e As EventArgs) Handles tmrSpoolImpressor.Tick
        Try
            ' The timer is switched off during the check so ticks cannot overlap. It is switched
            ' back on after success or any exception, so polling continues.
            tmrSpoolImpressor.Enabled = False
            mdl_formularios.funcoesLocais.SpoolChecagemImpressaoPendente(Me)
            tmrSpoolImpressor.Enabled = True
        Catch ex As Exception
            tmrSpoolImpressor.Enabled = True
        End Try
    End Sub
    Private Sub ltViewProdutos_CustomFieldValueStyle(sender As Object, e As LayoutViewFieldValueStyleEventArgs) Handles ltViewProdutos.CustomFieldValueStyle
        Try

            ' If reading or comparing the value throws, the exception is swallowed and the cell
            ' keeps its default style.
            If ltViewProdutos.GetRowCellValue(e.RowHandle, "pedido_finalizado") = "0" Then
                e.Appearance.BackColor = Color.FromArgb(249, 249, 249)
                e.Appearance.ForeColor = Color.Red


            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
