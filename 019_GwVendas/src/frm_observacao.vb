''' <summary>
''' Collects a non-empty free-text note for a sale item and hands it back through
''' observacaoInformada. Each time the form becomes visible, it embeds the alphanumeric keyboard in
''' painelTeclado, points the shared keyboard settings at this form's note field, and clears the
''' text box. Confirming stores the text and hides the form, while closing hides it with the
''' previous value left unchanged.
''' </summary>
Public Class frm_observacao

    Public observacaoInformada As String = ""
    Dim teclaLocal As frm_teclado_alfanumerico = New frm_teclado_alfanumerico
    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub

    Sub NovoForm()
        Try
            CarregaFormTeclado()
            NovaObs()
            txtObs.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Sub CarregaFormTeclado()
        Try
            If IsNothing(teclaLocal) Then teclaLocal = New frm_teclado_alfanumerico
            ' These shared keyboard settings are reassigned on every show, so keys typed on the
            ' embedded keyboard go to this form's note field and not to whichever form set them
            ' last.
            funcoesLocais.Teclado.SetorFormulario = SetorFormularioTeclado.FORM_OBSERVACAO_VENDAS
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.OBSERVACAO_PRODUTO
            If IsNothing(teclaLocal) Then teclaLocal = New frm_teclado_alfanumerico
            painelTeclado.Controls.Clear()
            ' A Form must stop being top-level before it can be added to another control's
            ' Controls collection.
            teclaLocal.TopLevel = False
            painelTeclado.Controls.Add(teclaLocal)
            teclaLocal.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Sub NovaObs()
        Try
            txtObs.Text = ""
            txtObs.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub Fecha()
        ' The form is hidden, not closed, so the same instance and its keyboard are reused on the
        ' next show.
        Hide()

    End Sub
    Sub ConfirmarObs()
        Try
            ' Only an exactly empty box is rejected, so text of just spaces is accepted.
            If txtObs.Text = "" Then
                MsgBox("Nenhuma observação informada!", MsgBoxStyle.Critical, "Cydarel")
                txtObs.Focus()
                Exit Sub
            End If
            ' This value persists across shows and is not reset by NovaObs, so callers should read
            ' it only after a confirm.
            observacaoInformada = txtObs.Text
            Me.Fecha()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Private Sub frm_observacao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on Hide, so the reset runs only when the form appears.
        If Me.Visible = True Then NovoForm()
    End Sub
    Private Sub frm_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovaObs()
        If e.KeyCode = Keys.F5 Then ConfirmarObs()
        If e.KeyCode = Keys.Escape Then Fecha()
    End Sub
    Private Sub btnFecha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fecha()
    End Sub
    Private Sub btnNova_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        NovaObs()
    End Sub
    Private Sub btnConfirma_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ConfirmarObs()
    End Sub

    Private Sub txtObs_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then ConfirmarObs()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fecha()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        ConfirmarObs()
    End Sub

    ''' <summary>
    ''' Enter confirms the note, which means the text box cannot take line breaks typed with Enter.
    ''' </summary>
    Private Sub txtObs_KeyDown_1(sender As Object, e As KeyEventArgs) Handles txtObs.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConfirmarObs()
        End If
    End Sub
End Class
