''' <summary>
''' Form for keeping a list of number ranges (start and final values), each saved along with the
''' operator of the current opening. The constructor defines the grid columns once. The Shown event
''' then embeds a numeric keypad, which is visible only on touch-screen openings, loads the list
''' from vendasFuncoes.RestricaoListagem and clears the entry fields. Gravar checks the two fields,
''' asks for confirmation and hands the range to vendasFuncoes.RestricaoGrava. ExcluirRestricao
''' removes the focused row through vendasFuncoes.RestricaoExcluir, and both reload the grid and
''' reset the fields afterwards. Whichever field has focus is written to the shared
''' funcoesLocais.Teclado.SetorTeclado setting.
''' </summary>
Public Class frm_restringir_mesa_servico

    ''' <summary>
    ''' Created only once, by IncluirTeclado; once it is non-Nothing, later calls return early, so
    ''' pcTeclado never gets a second keypad.
    ''' </summary>
    Private formTeclado As frm_teclado_numerico

    Sub New()

        InitializeComponent()

        ' Runs after InitializeComponent because it needs grdViewMesas and grdControlMesas to
        ' exist; this builds only the columns, and CarregaListagem binds the data later.
        CriaGrid()

    End Sub

    Sub CriaGrid()

        Try

            With grdViewMesas

                ' Columns are matched by field name, so id, inicio, final, nome_operador and
                ' datahora must be columns of the source returned by RestricaoListagem;
                ' ExcluirRestricao also reads id from the focused row.
                utilitarios.CriaColunaGridGeral(grdViewMesas, grdControlMesas, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewMesas, grdControlMesas, False, "inicio", "Inicio", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewMesas, grdControlMesas, False, "final", "Final", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewMesas, grdControlMesas, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                utilitarios.CriaColunaGridGeral(grdViewMesas, grdControlMesas, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                .BestFitColumns()

            End With

        Catch ex As Exception

            ' Errors are logged and not rethrown, so a failure here still lets the constructor
            ' finish, possibly with an incomplete grid.
            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub Fechar()

        ' Hides instead of closing, so the instance keeps its grid, its embedded keypad and the
        ' formTeclado reference.
        Me.Hide()

    End Sub

    Sub NovoFormLoad()

        Try

            lblTitulo.lblTituloBrancoSuperior.Text = " Restrição de Serviço"

            'Inclui formulário de teclado
            IncluirTeclado()

            If vendasFuncoes.Abertura.ETelaTouch Then

                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Else

                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End If

            ' The list is loaded before the fields are cleared, so focus ends up on txtInicio with
            ' fresh data showing.
            CarregaListagem()

            NovaRestricao()

        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub CarregaListagem()

        Try

            With grdViewMesas


                ' The whole data source is replaced on every call, and the column widths are
                ' refitted afterwards to the new content.
                grdControlMesas.DataSource = vendasFuncoes.RestricaoListagem()

                .BestFitColumns()

            End With

        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub NovaRestricao()

        Try

            txtInicio.Text = ""
            txtFinal.Text = ""
            ' Focusing txtInicio raises its GotFocus handler, which points SetorTeclado at
            ' RESTRICAO_INICIO.
            txtInicio.Focus()

        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub IncluirTeclado()

        Try

            If Not IsNothing(formTeclado) Then

                Exit Sub

            End If

            formTeclado = New frm_teclado_numerico

            ' Starts the setting on the start field, which is where NovaRestricao puts focus.
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RESTRICAO_INICIO
            ' A Form can only be added to another control's Controls collection once TopLevel is
            ' False; WinForms rejects a top-level form as a child.
            formTeclado.TopLevel = False
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(formTeclado)
            formTeclado.Show()

        Catch ex As Exception

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub Gravar()

        Try

            ' Checks run in order: start must be numeric and greater than 0, then final likewise,
            ' then start must not exceed final. For example, 10 and 5 is rejected, while 5 and 5
            ' passes.
            If Not IsNumeric(txtInicio.Text) Then

                Windows.Forms.MessageBox.Show("Valor inicial inválido!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                txtInicio.Focus()
                Exit Sub


            Else

                If CDec(txtInicio.Text) <= 0 Then


                    Windows.Forms.MessageBox.Show("Valor inicial inválido!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    txtInicio.Focus()
                    Exit Sub

                End If

            End If

            If Not IsNumeric(txtFinal.Text) Then

                Windows.Forms.MessageBox.Show("Valor final inválido!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                txtFinal.Focus()
                Exit Sub


            Else

                If CDec(txtFinal.Text) <= 0 Then


                    Windows.Forms.MessageBox.Show("Valor final inválido!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    txtFinal.Focus()
                    Exit Sub

                End If

            End If

            ' Compared as Decimal, so "9" against "10" is compared by value and not as text.
            If CDec(txtInicio.Text) > CDec(txtFinal.Text) Then

                Windows.Forms.MessageBox.Show("Valor inicial superior ao final!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                txtInicio.Focus()
                Exit Sub

            End If

            ' Yes is the default button here, whereas the delete prompt defaults to No.
            If Windows.Forms.MessageBox.Show("Você confirma a gravação desta sequência?" & vbNewLine & "Inicio: " & txtInicio.Text & " à " & txtFinal.Text, "Cydarel", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button1) = DialogResult.No Then

                Exit Sub

            End If

            ' A disabled form also makes the KeyDown handler ignore F5, so a second save cannot
            ' start while this one is running; the Catch block re-enables the form.
            Me.Enabled = False

            ' The values are converted with CLng here, while they were checked with CDec above.
            vendasFuncoes.RestricaoGrava(CLng(txtInicio.Text), CLng(txtFinal.Text), vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)

            CarregaListagem()

            Me.Enabled = True

            Windows.Forms.MessageBox.Show("Operação concluída com sucesso!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

            NovaRestricao()

        Catch ex As Exception

            Me.Enabled = True

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Sub ExcluirRestricao()

        Try

            ' Nothing to delete when the grid has no rows.
            If grdViewMesas.RowCount <= 0 Then

                Exit Sub

            End If

            Dim pLinha As DataRow

            ' Returns Nothing when no data row is focused, which the next check handles.
            pLinha = grdViewMesas.GetFocusedDataRow

            If IsNothing(pLinha) Then

                Exit Sub

            End If

            If Windows.Forms.MessageBox.Show("Você confirma a exclusão desta sequência?", "Cydarel", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.No Then

                Exit Sub

            End If

            Me.Enabled = False

            ' The id is taken from the focused row's column and converted through its string form.
            vendasFuncoes.RestricaoExcluir(CLng(pLinha("id").ToString), vendasFuncoes.Abertura.CodigoOperadorAbertura, vendasFuncoes.Abertura.NomeOperadorAbertura)

            Me.Enabled = True

            CarregaListagem()

            Windows.Forms.MessageBox.Show("Operação concluída com sucesso!", "Cydarel", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

            NovaRestricao()

        Catch ex As Exception

            Me.Enabled = True

            funcoesLocais.GravaErroGeral(ex, True)

        End Try

    End Sub

    Private Sub frm_restringir_mesa_servico_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        NovoFormLoad()

    End Sub

    ''' <summary>
    ''' Ignored while the form is disabled during a save or delete. F3 clears the fields, F5 saves
    ''' and Escape hides the form.
    ''' </summary>
    Private Sub frm_restringir_mesa_servico_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Not Me.Enabled Then

            Exit Sub

        End If

        If e.KeyCode = Keys.F3 Then

            NovaRestricao()

        End If

        If e.KeyCode = Keys.F5 Then

            Gravar()

        End If

        If e.KeyCode = Keys.Escape Then

            Fechar()

        End If

    End Sub

    Private Sub txtInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInicio.KeyPress

        ' The typed character is replaced with whatever utilitarios.SomenteNumeros returns for
        ' this key event.
        e.KeyChar = utilitarios.SomenteNumeros(e)

    End Sub

    Private Sub txtFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFinal.KeyPress

        e.KeyChar = utilitarios.SomenteNumeros(e)

    End Sub

    Private Sub txtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFinal.KeyDown

        ' Enter in the final field saves directly, the same as F5.
        If e.KeyCode = Keys.Enter Then

            Gravar()

        End If

    End Sub

    Private Sub txtInicio_GotFocus(sender As Object, e As EventArgs) Handles txtInicio.GotFocus

        ' Records in the shared setting that the start field is now the active entry field.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RESTRICAO_INICIO

    End Sub

    Private Sub txtFinal_GotFocus(sender As Object, e As EventArgs) Handles txtFinal.GotFocus

        ' Same as above, but for the final field.
        funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.RESTRICAO_FINAL

    End Sub

    Private Sub btnGravarForm_Click(sender As Object, e As EventArgs) Handles btnGravarForm.Click

        Gravar()

    End Sub

    Private Sub bntNovo_Click(sender As Object, e As EventArgs) Handles bntNovo.Click

        NovaRestricao()

    End Sub

    ''' <summary>
    ''' Both btnGravar and btnGravarForm run the same Gravar routine.
    ''' </summary>
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click

        Gravar()

    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click

        ExcluirRestricao()

    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click

        Fechar()

    End Sub

End Class
