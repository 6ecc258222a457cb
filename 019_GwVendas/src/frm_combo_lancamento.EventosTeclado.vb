' Routes keystrokes on the combo entry form. Enter in the code box saves the product at once when
' the quantity box is disabled or the base quantity is 1; otherwise focus moves to the quantity
' box, where Enter saves. Multiply loads or opens observations, and Delete in the grid removes an
' item.
Imports GwContoles
Imports GwTef

Partial Public Class frm_combo_lancamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtQtd.Enabled = False Then
                GravaProdutoTeclado()
            Else
                ' Even with quantity entry enabled, a base quantity of 1 skips the quantity box.
                If qtdBaseProduto = 1 Then
                    GravaProdutoTeclado()
                Else
                    txtQtd.Focus()
                End If
            End If
        End If

        If e.KeyCode = Keys.Multiply Then
            CarregaObsSelecao()
        End If
    End Sub

    Private Sub txtQtd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaProdutoTeclado()
        End If
    End Sub

    Private Sub grdControlProdutos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiItemGrid(-1)
        End If
        If e.KeyCode = Keys.Multiply Then
            AbreFormularioObs()
        End If
    End Sub

    Private Sub txtQtd_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Replaces the typed character with whatever SomenteNumeros returns for this event.
        e.KeyChar = mdl_formularios.utilitarios.SomenteNumeros(e)
    End Sub

End Class
