''' <summary>
''' Lets the operator move one position of a table either to another table (option 0) or to another
''' position on the same table (any other option), with optOpcao choosing the mode. On load a
''' numeric keypad form is embedded in pnTeclado, and on Shown the fields are reset through
''' NovaTransferencia. Each text box, on focus, stores its own sector in
''' funcoesLocais.Teclado.SetorTeclado so keypad input goes to the right field. F5 anywhere, or
''' Enter in the destination box, runs TransferePosicao, which validates, asks for confirmation,
''' calls vendasFuncoes.MesaTransferenciaPosicao and then resets the form. Escape or the close
''' button only hides the form.
''' </summary>
Public Class frm_transferencia_posicao_mesa

    ''' <summary>
    ''' Called from the Load handler. Keypad setup errors are logged here with False as the second
    ''' argument, while the other handlers in this form pass True.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            AdicionaTeclado()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Index 1 puts the title, button caption and icon into "alter" mode and index 0 into
    ''' "transfer" mode. Any other index leaves them as they were. Runs on every
    ''' SelectedIndexChanged and from NovaTransferencia.
    ''' </summary>
    Public Sub AlteraTextoSelecao()
        Try
            Select Case optOpcao.SelectedIndex
                Case 1
                    Me.lblTitulo.lblTituloBrancoSuperior.Text = "  Alteração de Posição"
                    Me.btnTransferir.btn.Text = "Alterar" & vbNewLine & "(F5)"
                    Me.btnTransferir.btn.ImageOptions.Image = My.Resources.EditarProdutoPadrao32x32
                Case 0
                    Me.lblTitulo.lblTituloBrancoSuperior.Text = "  Transferência de Posição"
                    Me.btnTransferir.btn.Text = "Transferir" & vbNewLine & "(F5)"
                    btnTransferir.btn.ImageOptions.Image = My.Resources.TransferenciaPadrao32x32
            End Select
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' A Form must have TopLevel set to False before it can be added to another control's Controls
    ''' collection. Clearing pnTeclado first means a repeated call replaces the keypad instead of
    ''' stacking a second one.
    ''' </summary>
    Public Sub AdicionaTeclado()
        Try
            Dim teclado As New frm_teclado_numerico
            With teclado
                .TopLevel = False
                .BackColor = Me.pnTeclado.BackColor
                Me.pnTeclado.Controls.Clear()
                Me.pnTeclado.Controls.Add(teclado)
                .Show()
            End With
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hide keeps this instance and its field values alive instead of disposing the form.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' AlteraTextoSelecao is called directly because setting SelectedIndex to 0 when it is already
    ''' 0 raises no SelectedIndexChanged. The sector is set to the table field because Enter on the
    ''' option list moves focus to txtMesa next.
    ''' </summary>
    Public Sub NovaTransferencia()
        Try
            Me.optOpcao.SelectedIndex = 0
            AlteraTextoSelecao()
            txtMesa.Text = ""
            txtPosicao.Text = ""
            txtDestino.Text = ""
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_POSICAO_MESA
            optOpcao.Focus()
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fields are checked in screen order: table, position, destination. Each must be numeric and
    ''' greater than zero. The first failure shows a message, focuses that box and returns False.
    ''' For example, txtMesa = "0" passes IsNumeric but fails the &lt;= 0 test. A digit string too
    ''' large for CInt throws, which is logged by the Catch, and the function returns False.
    ''' </summary>
    Public Function ValidaCampos() As Boolean
        Try
            If Not IsNumeric(txtMesa.Text) Then
                MessageBox.Show("Necessário informar a mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMesa.Focus()
                Return False
            End If
            If CInt(txtMesa.Text) <= 0 Then
                MessageBox.Show("Necessário informar a mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMesa.Focus()
                Return False
            End If
            If Not IsNumeric(txtPosicao.Text) Then
                MessageBox.Show("Necessário informar a posição da mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicao.Focus()
                Return False
            End If
            If CInt(txtPosicao.Text) <= 0 Then
                MessageBox.Show("Necessário informar a posição da mesa!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPosicao.Focus()
                Return False
            End If
            If Not IsNumeric(txtDestino.Text) Then
                MessageBox.Show("Necessário informar o destino da transferencia!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDestino.Focus()
                Return False
            End If
            If CInt(txtDestino.Text) <= 0 Then
                MessageBox.Show("Necessário informar o destino da transferencia!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDestino.Focus()
                Return False
            End If
            ' Index 0 compares the table with the destination. Any other option compares the position with it.
            If (optOpcao.SelectedIndex = 0 AndAlso CInt(txtMesa.Text) = CInt(txtDestino.Text)) OrElse (optOpcao.SelectedIndex <> 0 AndAlso CInt(txtPosicao.Text) = CInt(txtDestino.Text)) Then
                MessageBox.Show("Mesa de origem e destino não podem ser iguais!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDestino.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False if validation fails or the operator answers No. On success it resets the form
    ''' and returns True.
    ''' </summary>
    Public Function TransferePosicao() As Boolean
        Try
            ' This starting value is always overwritten below, once the option has been read.
            Dim setor As TorvaBex.SetorTransferenciaPosicaoEnum = TorvaBex.SetorTransferenciaPosicaoEnum.PARA_OUTRA_MESA

            If Not ValidaCampos() Then
                Return False
            End If

            ' Button2 (No) is the default, so pressing Enter on the prompt cancels rather than
            ' confirms.
            If MessageBox.Show("Você confirmar a transferência?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Return False
            End If

            ' Follows the same index rule as the equality check in ValidaCampos: 0 means another
            ' table, anything else means the same table.
            If optOpcao.SelectedIndex = 0 Then
                setor = TorvaBex.SetorTransferenciaPosicaoEnum.PARA_OUTRA_MESA
            Else
                setor = TorvaBex.SetorTransferenciaPosicaoEnum.PARA_MESMA_MESA
            End If
            ' The arguments are passed as table, position, destination. The destination is read as
            ' a table number for option 0 and as a position number otherwise.
            vendasFuncoes.MesaTransferenciaPosicao(CInt(txtMesa.Text), CInt(txtPosicao.Text), CInt(txtDestino.Text), setor)
            MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call NovaTransferencia()
            Return True
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
            ' After a failure the fields are also cleared, so the operator has to re-enter the
            ' values.
            Call NovaTransferencia()
            Return False
        End Try
    End Function
#Region "Formularios"

    Private Sub frm_transferencia_posicao_mesa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call NovoFormLoad()
    End Sub

    Private Sub frm_transferencia_posicao_mesa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' A disabled form ignores the F5 and Escape shortcuts.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = System.Windows.Forms.Keys.F5 Then
            Call TransferePosicao()
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Call Fechar()
        End If
    End Sub

    Private Sub frm_transferencia_posicao_mesa_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Call NovaTransferencia()
    End Sub
#End Region

#Region "Botões"
    Private Sub btnFechar_Click(sender As System.Object, e As System.EventArgs) Handles btnFechar.Click
        Call Fechar()
    End Sub
#End Region

#Region "Caixas de Texto"

    Private Sub txtMesa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtMesa.KeyPress
        ' Each of the three boxes sends typed characters through utilitarios.SomenteNumeros and
        ' replaces the key with its result.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtMesa_GotFocus(sender As Object, e As System.EventArgs) Handles txtMesa.GotFocus
        ' Focus points the keypad at the table field and highlights its panel. LostFocus restores
        ' the base background.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_POSICAO_MESA
        pnMesa.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtMesa_LostFocus(sender As Object, e As System.EventArgs) Handles txtMesa.LostFocus
        pnMesa.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtPosicao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPosicao.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtPosicao_GotFocus(sender As Object, e As System.EventArgs) Handles txtPosicao.GotFocus
        ' Points the keypad at the position field.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_POSICAO_POSICAO
        pnPosicao.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtPosicao_LostFocus(sender As Object, e As System.EventArgs) Handles txtPosicao.LostFocus
        pnPosicao.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtDestino_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDestino.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtDestino_GotFocus(sender As Object, e As System.EventArgs) Handles txtDestino.GotFocus
        ' Points the keypad at the destination field.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.TRANSFERENCIA_POSICAO_DESTINO
        pnDestino.BackgroundImage = My.Resources.fundoTextBaseFocus
    End Sub

    Private Sub txtDestino_LostFocus(sender As Object, e As System.EventArgs) Handles txtDestino.LostFocus
        pnDestino.BackgroundImage = My.Resources.fundoTextBase202
    End Sub

    Private Sub txtDestino_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDestino.KeyDown
        ' Enter in the last field submits through the same path as F5.
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            Call TransferePosicao()
        End If
    End Sub

    Private Sub optOpcao_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles optOpcao.SelectedIndexChanged
        Call AlteraTextoSelecao()
    End Sub

    Private Sub optOpcao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles optOpcao.KeyDown
        ' Enter on the option list moves to the first field, giving a keyboard flow of option,
        ' then table, position and destination, with Enter to submit.
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            txtMesa.Focus()
        End If
    End Sub
#End Region

End Class
