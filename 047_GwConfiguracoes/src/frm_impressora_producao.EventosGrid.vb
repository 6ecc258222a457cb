' Routes grid and form events: every cell's style goes through PintaGridDesativado, F5 runs
' ValidaCamposGravacao, a grid double-click switches to the abaSetorImpressao tab, and cboColunas
' keystrokes pass through SomenteNumeros.
Imports DevExpress.XtraGrid.Views.Grid
Imports GwEnum
Imports MireVel.Estruturas
Imports MireVel
Imports GwEnum.LocalDeImpressao
Imports GwEnum.TipoImpressao

Partial Public Class frm_impressora_producao
    Inherits System.Windows.Forms.Form

    Private Sub grdView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdView.RowCellStyle

        PintaGridDesativado(e)

    End Sub
    Private Sub frm_impressora_producao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            ValidaCamposGravacao()
        End If

    End Sub

    Private Sub grdControl_DoubleClick(sender As Object, e As EventArgs) Handles grdControl.DoubleClick
        abaPrincipal.SelectedTabPage = abaSetorImpressao
    End Sub

    Private Sub cboColunas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboColunas.KeyPress
        ' The returned character overwrites the typed one, so SomenteNumeros decides what reaches
        ' the combo.
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

End Class
