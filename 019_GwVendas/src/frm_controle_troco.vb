' Records and deletes extra change amounts ("troco extra") typed in by the operator, and lists the
' existing entries in a grid. When the form is shown, NovoFormLoad sets up the keypad, the grid
' and the value field, then clears the entry. Saving, deleting, new entry and closing can be
' reached from buttons, from form shortcuts (F3, F5, Delete, Escape), from Enter in the value
' field and from the grid's context button. Each save or delete disables the form while
' vendasFuncoes runs, then reloads the grid and reports success.
Imports GwFinanceiro
Public Class frm_controle_troco

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Public Sub NovoFormLoad()
        Try

            ' The keypad layout item is visible only on touch terminals, but IncluiTeclado below
            ' still hosts the keypad form in both cases.
            If vendasFuncoes.Abertura.ETelaTouch Then

                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else

                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End If

            CarregaListagemTroco()
            IncluiTeclado()
            tituloForm.lblTituloBrancoSuperior.Text = "   Troco Extra"
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, espacoEsquerdoRodape)

            txtValorNew.txt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' Setting both the minimum and maximum size to one pixel under the wrapper's size, and
            ' placing the inner editor at the origin, makes it fill the wrapper so layout cannot
            ' resize it.
            txtValorNew.txt.MaximumSize = New Size(txtValorNew.Width - 1, txtValorNew.Height - 1)
            txtValorNew.txt.MinimumSize = New Size(txtValorNew.Width - 1, txtValorNew.Height - 1)
            txtValorNew.txt.Location = New Point(0, 0)
            NovoLancamento()
            txtValorNew.Select()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoLancamento()
        Try
            txtValorNew.txt.Text = ""
            txtValorNew.txt.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravaTroco()
        Try

            ' Text that cannot be parsed is rejected before CDbl would throw on it.
            If Not (IsNumeric(txtValorNew.txt.Text)) Then

                MsgBox("Necessário informar o valor do troco,operação cancelada!", vbCritical + vbOKOnly, "Cydarel")
                txtValorNew.Focus()
                Exit Sub

            End If

            ' Zero and negative amounts are refused, for example 0 or -5.
            If CDbl(txtValorNew.txt.Text) <= 0 Then

                MsgBox("Valor inválido,operação cancelada!", vbCritical + vbOKOnly, "Cydarel")
                txtValorNew.Focus()
                Exit Sub

            End If

            ' No is the default button, so pressing Enter at this prompt cancels the insert.
            If MsgBox("Você confirma a inserção do troco extra?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then

                txtValorNew.Focus()
                Exit Sub

            End If

            ' While the form is disabled, KeyDown shortcuts exit early and clicks are blocked; the
            ' Catch re-enables the form if the save throws.
            Me.Enabled = False

            vendasFuncoes.TrocoGravacao(CDbl(txtValorNew.txt.Text))
            Me.Enabled = True
            CarregaListagemTroco()
            txtValorNew.txt.Text = ""
            ' Printing runs after the grid reload and field clear; if it throws, the amount is
            ' already saved and the success message is skipped.
            vendasFuncoes.ImprimeTrocoExtra()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
            txtValorNew.Focus()

        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ExcluirTroco()
        Try

            ' Nothing happens when the grid is empty or no data row is focused.
            If tvTroco.RowCount <= 0 Then Exit Sub
            Dim drTroco As DataRow = tvTroco.GetFocusedDataRow
            If IsNothing(drTroco) Then Exit Sub
            ' The row's valor column is shown in Brazilian currency with two decimals, so the
            ' operator can confirm which entry is being removed.
            If MsgBox("Você deseja realmente excluir este troco extra?" & vbNewLine & utilitarios.FormataMoedaBrasil(CDec(drTroco.Item("valor").ToString), True, 2), vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then Exit Sub
            Me.Enabled = False
            ' The focused row's id column picks the entry to delete.
            vendasFuncoes.TrocoExclusao(CInt(drTroco.Item("id").ToString))
            Me.Enabled = True
            CarregaListagemTroco()
            NovoLancamento()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
        Catch ex As Exception
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            ' Points the shared Teclado at the troco-extra form and field values before the keypad
            ' is hosted.
            funcoesLocais.Teclado.SetorFormulario = SetorFormularioTeclado.FORM_TROCO_EXTRA
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.CONTROLE_TROCO_EXTRA
            pcTeclado.Controls.Clear()
            ' The keypad form is created once and reused. Setting TopLevel to False lets it sit as
            ' a child inside pcTeclado, which is cleared first so it holds only the keypad.
            If IsNothing(form_teclado_numerico) Then form_teclado_numerico = New frm_teclado_numerico
            form_teclado_numerico.TopLevel = False
            pcTeclado.Controls.Add(form_teclado_numerico)
            form_teclado_numerico.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub


    Public Sub CarregaListagemTroco()
        Try
            grdControlTroco.DataSource = vendasFuncoes.TrocoListagem()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    Public Sub Fechar()

        ' Hiding keeps this form instance alive instead of disposing it.
        Me.Hide()

    End Sub

    Private Sub frm_controle_troco_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_controle_troco_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while a save or delete has the form disabled.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then
            NovoLancamento()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaTroco()
        End If

        If e.KeyCode = Keys.Delete Then
            ExcluirTroco()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

    Private Sub btnExcluirTroco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ExcluirTroco()
    End Sub

    Private Sub txtTroco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorNew.KeyPress
        ' Each typed character goes through the monetary validator, which gets the current text
        ' and returns the character to keep.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, txtValorNew.txt.Text)
    End Sub

    Private Sub txtTroco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorNew.KeyDown
        ' Enter saves by the same path as F5 and the save buttons.
        If e.KeyCode = Keys.Enter Then GravaTroco()
    End Sub


    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GravaTroco()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    Private Sub grdControlTroco_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTroco.KeyDown

    End Sub

    Private Sub tvTroco_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvTroco.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnExcluir"
                    ' Focuses the clicked row first, because ExcluirTroco works on the focused
                    ' row. Errors here are logged with False rather than True.
                    tvTroco.FocusedRowHandle = e.DataItem.RowHandle
                    ExcluirTroco()
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoLancamento()
    End Sub

    Private Sub btnGravarNew_Click(sender As Object, e As EventArgs) Handles btnGravarNew.Click
        GravaTroco()
    End Sub

    Private Sub btnExcluirNovo_Click(sender As Object, e As EventArgs) Handles btnExcluirNovo.Click
        ExcluirTroco()
    End Sub


    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
End Class
