' Checks the weekly opening hours typed into the form and sends its events to the class's loading,
' saving, clearing and closing methods. VerificaCampos goes through the days from Sunday to
' Saturday. For each day whose activation box is ticked, it requires both times and a start that
' is not later than the end, and it stops at the first problem with a message and focus on the
' offending editor. The event handlers hold little logic of their own: grid clicks and arrow keys
' reload the fields from the focused row, the subgroup lookup pushes its category into
' cmbCategoria, and shortcut keys and toolbar buttons map to Gravar, Novo and Fechar. Option
' Compare Text governs every string comparison here, including the late-bound start/end comparison
' when both EditValues hold strings.
Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports CytaRio

Partial Public Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>Faz a validação se o horário do dia da semana está correto</summary>
    ''' <returns Boolean>Retorna um verdadeiro caso a validação for aprovada, se não passar em alguma validação retornar false</returns>
    Public Function VerificaCampos() As Boolean
        ' Any exception is logged through utilitarios.GravaErroGeral. The Catch has no Return, so
        ' the function then yields the Boolean default False, and the caller treats a failure as a
        ' failed validation.
        Try
            ' Unticked days are skipped entirely, so their editors may hold anything. Within a
            ' ticked day the checks run in a fixed order (empty start, then empty end, then
            ' order), so the comparison below only ever sees two filled editors.
            If chkAtivarDomingo.Checked = True Then
                If tseInicioDomingo.Text = "" Then
                    MessageBox.Show("Horário de inicio do Domingo invávildo!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioDomingo.Focus()
                    Return False
                ElseIf tseFinalDomingo.Text = "" Then
                    MessageBox.Show("Horário final do Domingo invávildo!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalDomingo.Focus()
                    Return False
                ElseIf tseInicioDomingo.EditValue > tseFinalDomingo.EditValue Then
                    MessageBox.Show("Horário de inicio do Domingo maior que o horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioDomingo.Focus()
                    Return False
                End If
            End If

            ' Monday repeats Sunday's three checks, and the remaining days below follow the same
            ' pattern with their own checkbox and pair of editors.
            If chkAtivarSegunda.Checked = True Then
                If tseInicioSegunda.Text = "" Then
                    MessageBox.Show("Horário de inicio da Segunda inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioSegunda.Focus()
                    Return False
                ElseIf tseFinalSegunda.Text = "" Then
                    MessageBox.Show("Horário final da Segunda inválido!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalSegunda.Focus()
                    Return False
                ElseIf tseInicioSegunda.EditValue > tseFinalSegunda.EditValue Then
                    MessageBox.Show("Horário de inicio da segunda maior que o horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioSegunda.Focus()
                    Return False
                End If
            End If

            If chkAtivarTerca.Checked = True Then
                If tseInicioTerca.Text = "" Then
                    MessageBox.Show("Horário de inicios da Terça inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioTerca.Focus()
                    Return False
                ElseIf tseFinalTerca.Text = "" Then
                    MessageBox.Show("Horário final da Terça inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalTerca.Focus()
                    Return False
                ElseIf tseInicioTerca.EditValue > tseFinalTerca.EditValue Then
                    MessageBox.Show("Horário de de inicio da terça maior que o horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioTerca.Focus()
                    Return False
                End If
            End If

            If chkAtivarQuarta.Checked = True Then
                If tseInicioQuarta.Text = "" Then
                    MessageBox.Show("Horário de inicio da Quarta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioQuarta.Focus()
                    Return False
                ElseIf tseFinalQuarta.Text = "" Then
                    MessageBox.Show("Horário final da Quarta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalQuarta.Focus()
                    Return False
                ElseIf tseInicioQuarta.EditValue > tseFinalQuarta.EditValue Then
                    MessageBox.Show("Horário de inicio da Quarta maior que horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioQuarta.Focus()
                    Return False
                End If
            End If

            If chkAtivarQuinta.Checked = True Then
                If tseInicioQuinta.Text = "" Then
                    MessageBox.Show("Horário de inicio da Quinta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioQuinta.Focus()
                    Return False
                ElseIf tseFinalQuinta.Text = "" Then
                    MessageBox.Show("Horário final da Quinta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalQuinta.Focus()
                    Return False
                ElseIf tseInicioQuinta.EditValue > tseFinalQuinta.EditValue Then
                    MessageBox.Show("Horário de inicio da quinta maior que o horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioQuinta.Focus()
                    Return False
                End If
            End If

            If chkAtivarSexta.Checked = True Then
                If tseIniciosexta.Text = "" Then
                    MessageBox.Show("Horário de inicio da sexta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseIniciosexta.Focus()
                    Return False
                ElseIf tseFinalSexta.Text = "" Then
                    MessageBox.Show("Horário final da sexta inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalSexta.Focus()
                    Return False
                ElseIf tseIniciosexta.EditValue > tseFinalSexta.EditValue Then
                    MessageBox.Show("Horário de inicio da sexta maior que horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseIniciosexta.Focus()
                    Return False
                End If
            End If

            If chkAtivarSabado.Checked = True Then
                If tseInicioSabado.Text = "" Then
                    MessageBox.Show("Horário de inicio do Sábado inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioSabado.Focus()
                    Return False
                ElseIf tseFinalSabado.Text = "" Then
                    MessageBox.Show("Horário final do Sábado inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseFinalSabado.Focus()
                    Return False
                ElseIf tseInicioSabado.EditValue > tseFinalSabado.EditValue Then
                    MessageBox.Show("Horário de inicio do Sábado maior que o horário final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    tseInicioSabado.Focus()
                    Return False
                End If
            End If

            ' Reached only when every ticked day passed all three checks, which includes the case
            ' where no day is ticked at all.
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.Nenhum, True)
        End Try
    End Function

    ''' <summary>
    ''' CarregarCardapioDigital runs first. NovoFormLoad runs only if the form is still visible
    ''' afterwards, so if that loading step hides the form, the follow-up setup is skipped.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_ecommerce_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CarregarCardapioDigital()
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_grupo_subgrupo_ecommerce_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled here, so the title-bar close button, Escape and
        ' btnVoltar all end up in Fechar, and only Fechar decides whether the form actually goes
        ' away.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the editors; keyboard movement through the grid reaches the same
    ''' method through the KeyUp handler further down.
    ''' </summary>
    Private Sub grdViewCategoriaEcommerce_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewCategoriaEcommerce.RowClick
        ObterDadosDaGrid()
    End Sub

    Private Sub cmbGrupo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbGrupo.SelectedValueChanged
        CarregaComboGrupo(True)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo(True)
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    ''' <summary>
    ''' A form-level KeyDown receives keys pressed inside child controls only when KeyPreview is on;
    ''' the keys here mirror the toolbar, with F5 for Gravar, F3 for Novo(True) and Escape for
    ''' Fechar.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_ecommerce_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' A disabled form ignores every shortcut, so none of them can start a save, a clear or a
        ' close while Enabled is False.
        If Not Enabled Then Return
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F3 Then Novo(True)
    End Sub

    ''' <summary>
    ''' All seven day checkboxes call the same AtivarCamposHorario with no argument, so that method
    ''' gets no indication of which day changed.
    ''' </summary>
    Private Sub chkAtivarDomingo_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarDomingo.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarSegunda_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarSegunda.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarTerca_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarTerca.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarQuarta_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarQuarta.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarQuinta_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarQuinta.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarSexta_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarSexta.CheckedChanged
        AtivarCamposHorario()
    End Sub

    Private Sub chkAtivarSabado_CheckedChanged(sender As Object, e As EventArgs) Handles chkAtivarSabado.CheckedChanged
        AtivarCamposHorario()
    End Sub

    ''' <summary>
    ''' KeyUp is used rather than KeyDown so that the grid has already moved its focused row before
    ''' ObterDadosDaGrid reads it. Other keys leave the editors untouched.
    ''' </summary>
    Private Sub grdViewCategoriaEcommerce_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewCategoriaEcommerce.KeyUp
        If Not Enabled Then Return
        If e.KeyCode = Keys.Up Then ObterDadosDaGrid()
        If e.KeyCode = Keys.Down Then ObterDadosDaGrid()
    End Sub

    Private Sub lkpSubgrupo_EditValueChanged(sender As Object, e As EventArgs) Handles lkpSubgrupo.EditValueChanged
        ' Convert.ToString turns a missing or DBNull category into an empty string. Setting Text
        ' can in turn raise cmbCategoria_TextChanged, so SelecaoSubgrupo may run twice for one
        ' lookup change, once from that handler and once on the next line.
        cmbCategoria.Text = Convert.ToString(lkpSubgrupo.GetColumnValue("categoria_ecommerce"))
        SelecaoSubgrupo()
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        ' A negative SelectedIndex means the typed or pushed text matches no list item, for
        ' example an empty category coming from the lookup. In that case the fields are reset
        ' through Novo(False) and focus returns to the category box instead of applying a subgroup
        ' selection.
        If cmbCategoria.SelectedIndex < 0 Then
            Novo(False)
            cmbCategoria.Focus()
        Else
            SelecaoSubgrupo()
        End If
    End Sub

    Private Sub cmbCategoria_Enter(sender As Object, e As EventArgs) Handles cmbCategoria.Enter
    End Sub

    Private Sub tseFinalSabado_KeyDown(sender As Object, e As KeyEventArgs) Handles tseFinalSabado.KeyDown
        ' Enter on Saturday's end time, the last hour editor, saves directly through Gravar, the
        ' same path as F5 and the save button.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub
End Class
