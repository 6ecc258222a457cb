' Wires the user-interface events of the customer registration form to routines elsewhere in the
' same partial class. Key filters on the additional-address and pendura-group fields decide which
' characters reach each box, and focus handlers set up tecladoAlfaNumerico for the focused
' control. Enter keys, buttons, grid clicks and combo changes call the save, delete, lookup and
' reload routines. The handlers keep no state of their own, so the order of work is set only by
' the event sequence. Option Compare Text makes every string comparison in this file
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports GWDllFidelidade
Imports GwLicenca
Imports MireVel
Imports CytaRio
Imports GWEnum
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports GwDllNFC
Imports Teclados
Imports System.Data.Common

Partial Public Class frm_clientes_cadastro_novo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EndereçosAdicionais - GotFocus"

    ''' <summary>
    ''' This filter applies to typed keys, while the GotFocus handler for the same box configures
    ''' tecladoAlfaNumerico, so both must be kept in step when the allowed characters change.
    ''' </summary>
    Private Sub txtCodigoMunicipioEnderecosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoMunicipioEnderecosAdicionais.KeyPress
        'Permite somente números e o backspace
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    Private Sub txtTaxaEnderecosAdicionais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTaxaEnderecosAdicionais.KeyPress
        'Permite somente números e o backspace
        utilitarios.PermiteApenasNumerosEBackSpace(e, False, False)
    End Sub

    ''' <summary>
    ''' Each GotFocus handler passes its own sender, cast to Control, so tecladoAlfaNumerico is set
    ''' up for whichever box just received focus; the three flags alone decide the allowed input.
    ''' </summary>
    Private Sub txtCepEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtCepEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), True, False, False) 'Apenas números e sem .?/ 
    End Sub

    Private Sub txtEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub txtNumeroEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), True, False, False) 'Apenas números e sem .?/ 
    End Sub

    Private Sub txtReferenciaEnderecosAdiconais_GotFocus(sender As Object, e As EventArgs) Handles txtReferenciaEnderecosAdiconais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub txtComplementosEnderecosAdiconais_GotFocus(sender As Object, e As EventArgs) Handles txtComplementosEnderecosAdiconais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub txtBairroEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtBairroEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub txtCidadeEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtCidadeEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub txtCodigoMunicipioEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtCodigoMunicipioEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), True, False, False) 'Apenas números e sem .?/ 
    End Sub

    Private Sub txtTaxaEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles txtTaxaEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), True, True, False) 'Apenas números, vírgula, ponto e sem .?/ 
    End Sub

#End Region

#Region "EndereçosAdicionais - KeyDown"

    ''' <summary>
    ''' Only Enter triggers the save; e.Handled is not set, so the key still reaches the checkbox
    ''' afterwards.
    ''' </summary>
    Private Sub chkEnderecoAtivoAdicional_KeyDown(sender As Object, e As KeyEventArgs) Handles chkEnderecoAtivoAdicional.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarEnderecoAdicional()
        End If
    End Sub

#End Region

#Region "GotFocus Combos"

    Private Sub cmbRegiaoEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles cmbRegiaoEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

    Private Sub cmbEstadoEnderecosAdicionais_GotFocus(sender As Object, e As EventArgs) Handles cmbEstadoEnderecosAdicionais.GotFocus
        tecladoAlfaNumerico.VarrerControles(DirectCast(sender, Control), False, False, False) 'Tudo bloqueado
    End Sub

#End Region

#Region "Grupo Pendura KeyPress"

    ''' <summary>
    ''' The text passed in is the content before this keystroke, since KeyPress fires before the
    ''' character is inserted; the returned character replaces the typed one.
    ''' </summary>
    Private Sub txtLimiteGrupoPendura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimiteGrupoPendura.KeyPress
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtLimiteGrupoPendura.Text)
    End Sub

    ''' <summary>
    ''' Enter here and the save button both call GrupoPenduraGravar, so either path saves in the
    ''' same way.
    ''' </summary>
    Private Sub txtLimiteGrupoPendura_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLimiteGrupoPendura.KeyDown

        If e.KeyCode = Keys.Enter Then
            GrupoPenduraGravar()
        End If

    End Sub

#End Region

#Region "Grupo Pendura Click"

    Private Sub btnGravarGrupoPendura_Click(sender As Object, e As EventArgs) Handles btnGravarGrupoPendura.Click
        GrupoPenduraGravar()
    End Sub
#End Region

#Region "Grupo Pendura Grid"

    ''' <summary>
    ''' Only a click on the column whose field name is "id" deletes; thanks to Option Compare Text,
    ''' a field named "ID" would match as well. The view's Click event below still fires for any
    ''' cell.
    ''' </summary>
    Private Sub grdViewGrupoPendura_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles grdViewGrupoPendura.RowCellClick
        If e.Column.FieldName = "id" Then
            PenguraGrupoExcluir()
        End If
    End Sub

    Private Sub grdViewGrupoPendura_Click(sender As Object, e As EventArgs) Handles grdViewGrupoPendura.Click
        PenduraCarregaDadosGrid()
    End Sub

    ''' <summary>
    ''' Handled on KeyUp rather than KeyDown, so the focused row has already moved when the data is
    ''' reloaded; other navigation keys such as PageUp do not reload.
    ''' </summary>
    Private Sub grdViewGrupoPendura_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupoPendura.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            PenduraCarregaDadosGrid()
        End If
    End Sub

#End Region

#Region "Grupo Pendura Digitação Empresas"

    Private Sub txtLimitePessoal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLimitePessoal.KeyPress
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtLimitePessoal.Text)
    End Sub

    ''' <summary>
    ''' The character returned by SomenteNumeros replaces the one typed.
    ''' </summary>
    Private Sub txtCodigoEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoEmpresa.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub btnProcuraEmpresa_Click(sender As Object, e As EventArgs) Handles btnProcuraEmpresa.Click
        AbreTelaPesquisaClienteGrupoPendura()
    End Sub

    ''' <summary>
    ''' Runs on every change, including pasted text; an empty or non-numeric value clears the
    ''' company fields instead of attempting a lookup. For example, "123" loads company 123, while
    ''' "" clears the fields.
    ''' </summary>
    Private Sub txtCodigoEmpresa_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoEmpresa.EditValueChanged
        If IsNumeric(txtCodigoEmpresa.Text) Then
            PreencheDadosEmpresaGrupoPendura(CLng(txtCodigoEmpresa.Text))
        Else
            LimpaCamposGrupoEmpresasLimite()
        End If
    End Sub

#End Region

#Region "Grupo Pendura Empresas Selected Index Changed"

    ''' <summary>
    ''' Each change of the selected group reloads its limit, so the shown limit follows the combo.
    ''' </summary>
    Private Sub cboGruposPenduras_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGruposPenduras.SelectedIndexChanged
        CarregaLimiteGrupoPenduraLimite()
    End Sub
#End Region

#Region "NFC Telefone"

    ''' <summary>
    ''' The button only starts the card reading; the work happens in ObtemCartaoNFC.
    ''' </summary>
    Private Sub btnNfc_Click(sender As Object, e As EventArgs) Handles btnNfc.Click
        ObtemCartaoNFC()
    End Sub

#End Region

#Region "Saldo Fidelidade"

    ''' <summary>
    ''' The balance query runs only on demand, through this button.
    ''' </summary>
    Private Sub btnSaldo_Click(sender As Object, e As EventArgs) Handles btnSaldo.Click
        ConsultaSaldoFidelidade()
    End Sub

#End Region

End Class
