' Saves an e-commerce category for a chosen group and subgroup, together with a weekly
' availability schedule that has an on/off flag and a start and end time for each day. Gravar
' validates the form and copies every field into the shared cadastro.Produtos.GrupoSubgrupo
' object. It saves for the current store, then again for each store returned by MultilojaSelecao,
' and writes a log entry. The mode stored in acaoFomulario by AcoesBotoesFormulario decides
' whether Gravar asks for confirmation. SelecaoSubgrupo switches to ALTERAR after loading a stored
' schedule, and Novo restores defaults and switches back to INSERIR. Option Compare Text makes the
' string comparisons below ignore case.
Option Compare Text

Imports DevExpress.XtraEditors

Partial Public Class frm_cadastro_grupo_subgrupo_ecommerce
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos"

    Public Sub Gravar()
        Try

            Dim msgAcao As String = ""

            ' Group and subgroup are the only required fields checked here. Each failed check
            ' focuses the offending control and returns before anything is written.
            If cmbGrupo.Text = "" Then

                MsgBox("Por favor selecione um grupo!", MsgBoxStyle.Exclamation, "Gw")
                cmbGrupo.Focus()
                Exit Sub

            End If

            If lkpSubgrupo.Text = "" Then

                MsgBox("Por favor selecione um subgrupo!", MsgBoxStyle.Exclamation, "Gw")
                lkpSubgrupo.Focus()
                Exit Sub

            End If

            ' The category is normalized before VerificaCampos runs, so the validation, the saved
            ' value and the log text all see the same cleaned text. The result is written back
            ' into the combo.
            If cmbCategoria.Text <> "" Then
                cmbCategoria.Text = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0, False, False, False, False, False).Trim
            End If

            If VerificaCampos() = True Then

                ' IdLoja starts as the current store. The multi-store loop below overwrites it, so
                ' it is reset here on every call to Gravar.
                cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
                cadastro.Produtos.GrupoSubgrupo.NomeCompleto = NomeOperadorLogado
                cadastro.Produtos.GrupoSubgrupo.CodigoOperador = CodigoOperadorLogado

                'pega dados oeprador logado
                cadastro.Operadores.NomeCompleto = NomeOperadorLogado
                cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
                cadastro.Operadores.IdLoja = idLojaCadastro
                ' Loads the operator by code before MultilojaSelecao is called, because that call
                ' is passed cadastro.Operadores.Perfil.
                cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

                cadastro.Produtos.GrupoSubgrupo.Grupo = cmbGrupo.Text
                cadastro.Produtos.GrupoSubgrupo.Subgrupo = lkpSubgrupo.Text
                cadastro.Produtos.GrupoSubgrupo.CategoriaApp = cmbCategoria.Text

                cadastro.Produtos.GrupoSubgrupo.Domingo = chkAtivarDomingo.Checked
                cadastro.Produtos.GrupoSubgrupo.Segunda = chkAtivarSegunda.Checked
                cadastro.Produtos.GrupoSubgrupo.Terca = chkAtivarTerca.Checked
                cadastro.Produtos.GrupoSubgrupo.Quarta = chkAtivarQuarta.Checked
                cadastro.Produtos.GrupoSubgrupo.Quinta = chkAtivarQuinta.Checked
                cadastro.Produtos.GrupoSubgrupo.Sexta = chkAtivarSexta.Checked
                cadastro.Produtos.GrupoSubgrupo.Sabado = chkAtivarSabado.Checked

                ' Times are copied even for days whose checkbox is off, so a disabled day still
                ' carries its editor values.
                cadastro.Produtos.GrupoSubgrupo.HoraInicioDomingo = tseInicioDomingo.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalDomingo = tseFinalDomingo.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioSegunda = tseInicioSegunda.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalSegunda = tseFinalSegunda.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioTerca = tseInicioTerca.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalTerca = tseFinalTerca.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioQuarta = tseInicioQuarta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalQuarta = tseFinalQuarta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioQuinta = tseInicioQuinta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalQuinta = tseFinalQuinta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioSexta = tseIniciosexta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalSexta = tseFinalSexta.Text
                cadastro.Produtos.GrupoSubgrupo.HoraInicioSabado = tseInicioSabado.Text
                cadastro.Produtos.GrupoSubgrupo.HoraFinalSabado = tseFinalSabado.Text

                ' Editing asks for confirmation, with No as the default button, and answering No
                ' leaves without reloading or resetting. Inserting saves without asking.
                If acaoFomulario = OperacoesFormularioEnum.ALTERAR Then
                    If _
                        MsgBox("Deseja alterar esse registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo +
                               MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                        ' The form is disabled while saving so nothing can be edited mid-write.
                        ' The catch block re-enables it if a save throws.
                        Me.Enabled = False
                        cadastro.Produtos.GrupoSubgrupo.GravarCategoriaApp()
                        Me.Enabled = True

                        Dim lojas = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, idLojaCadastro, False,
                                                              CodigoOperadorLogado)

                        ' Nothing means there are no other stores, so only the current store's
                        ' record is saved.
                        If Not IsNothing(lojas) Then

                            Me.Enabled = False

                            For Each dr As gw_perfil_empresas In lojas

                                ' Each listed store gets the same category and schedule. After the
                                ' loop, IdLoja holds the last store in the list.
                                cadastro.Produtos.GrupoSubgrupo.IdLoja = dr.idloja
                                cadastro.Produtos.GrupoSubgrupo.GravarCategoriaApp()

                            Next

                            Me.Enabled = True

                        End If

                        ' IdGrupoSubgrupoReferenteLog is read after the loop, so it holds whatever
                        ' value remains after the last save.
                        GravarLog("O operador " & NomeOperadorLogado & " alterou a categoria ecommerce " & cmbCategoria.Text, OperacoesFormularioEnum.ALTERAR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog)

                        ' The word chosen here becomes the start of the success message, for
                        ' example "Alteração realizada com sucesso!".
                        msgAcao = "Alteração"

                    Else
                        MsgBox("Nenhuma alteração realizada.", MsgBoxStyle.Information, "Gw")
                        Exit Sub
                    End If

                Else

                    Me.Enabled = False

                    cadastro.Produtos.GrupoSubgrupo.GravarCategoriaApp()

                    Me.Enabled = True

                    ' The insert path repeats the edit path's multi-store save. It differs only in
                    ' having no confirmation and in its log action.
                    Dim lojas = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, idLojaCadastro, False, CodigoOperadorLogado)

                    If Not IsNothing(lojas) Then

                        Me.Enabled = False

                        For Each empresa As gw_perfil_empresas In lojas

                            cadastro.Produtos.GrupoSubgrupo.IdLoja = empresa.idloja
                            cadastro.Produtos.GrupoSubgrupo.GravarCategoriaApp()

                        Next

                        Me.Enabled = True

                    End If

                    GravarLog("O operador " & NomeOperadorLogado & " gravou a categoria ecommerce " & cmbCategoria.Text, OperacoesFormularioEnum.INSERIR, cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog)
                    msgAcao = "Gravação"
                End If

                ' The category combo and grid are reloaded so the saved category shows at once.
                ' Novo then clears the form and returns it to insert mode.
                CarregaComboCategoriaEcommerce()
                CarregaGridEcommerceCategoria()
                Novo()

                MsgBox(msgAcao & " realizada com sucesso!", MsgBoxStyle.Information, "Gw")

            End If

        Catch ex As Exception
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            ' The stored mode is what Gravar checks to choose between the insert and edit paths.
            acaoFomulario = opcao
            ' Only INSERIR and ALTERAR change the buttons. Any other value is still stored in
            ' acaoFomulario but leaves the captions as they were.
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                Case OperacoesFormularioEnum.ALTERAR
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passing LimparCombos = False keeps the group, subgroup and category selection and resets
    ''' only the schedule. SelecaoSubgrupo and VerificaCategoriaCombo use it that way.
    ''' </summary>
    Public Sub Novo(Optional LimparCombos As Boolean = True)

        Try

            If LimparCombos Then

                cmbCategoria.Text = ""
                cmbGrupo.Text = ""
                ' Clearing the subgroup's data source empties its list until a group is chosen
                ' again.
                lkpSubgrupo.Properties.DataSource = Nothing
                cmbGrupo.Focus()

            End If

            ' Defaults to every day active for the whole day, 00:00 to 23:59.
            chkAtivarDomingo.Checked = True
            chkAtivarSegunda.Checked = True
            chkAtivarTerca.Checked = True
            chkAtivarQuarta.Checked = True
            chkAtivarQuinta.Checked = True
            chkAtivarSexta.Checked = True
            chkAtivarSabado.Checked = True

            tseInicioDomingo.EditValue = "00:00"
            tseFinalDomingo.EditValue = "23:59"
            tseInicioSegunda.EditValue = "00:00"
            tseFinalSegunda.EditValue = "23:59"
            tseInicioTerca.EditValue = "00:00"
            tseFinalTerca.EditValue = "23:59"
            tseInicioQuarta.EditValue = "00:00"
            tseFinalQuarta.EditValue = "23:59"
            tseInicioQuinta.EditValue = "00:00"
            tseFinalQuinta.EditValue = "23:59"
            tseIniciosexta.EditValue = "00:00"
            tseFinalSexta.EditValue = "23:59"
            tseInicioSabado.EditValue = "00:00"
            tseFinalSabado.EditValue = "23:59"


            ' Runs after the checkboxes are set so that every day's time editors start enabled.
            AtivarCamposHorario()
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Public Sub SelecaoSubgrupo()

        Try

            Dim dt As New DataTable

            ' With no subgroup selected there is nothing to look up, and the form is left
            ' unchanged.
            If lkpSubgrupo.Text = "" Then
                Exit Sub
            End If

            ' A subgroup without a category ecommerce value has nothing to load. The form goes to
            ' insert mode with a default schedule and keeps the current selection.
            If lkpSubgrupo.GetColumnValue("categoria_ecommerce") = "" Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                Novo(False)
                Exit Sub
            End If


            ' Store, category and subgroup are the parameters that SelecaoSubGrupo queries by.
            cadastro.Produtos.GrupoSubgrupo.IdLoja = idLojaCadastro
            cadastro.Produtos.GrupoSubgrupo.CategoriaApp = cmbCategoria.Text
            cadastro.Produtos.GrupoSubgrupo.Subgrupo = lkpSubgrupo.Text
            dt = CType(cadastro.Produtos.GrupoSubgrupo.SelecaoSubGrupo(), DataTable)


            ' Fields are filled only when exactly one row comes back. Zero or several rows leave
            ' the schedule and the mode as they were.
            If dt.Rows.Count = 1 Then
                ' Each day's flag column and its two time columns map onto that day's checkbox and
                ' time editors, for example dom, hora_inicio_dom and hora_final_dom for Sunday.
                chkAtivarDomingo.Checked = dt.Rows(0).Item("dom")
                tseInicioDomingo.EditValue = dt.Rows(0).Item("hora_inicio_dom")
                tseFinalDomingo.EditValue = dt.Rows(0).Item("hora_final_dom")

                chkAtivarSegunda.Checked = dt.Rows(0).Item("seg")
                tseInicioSegunda.EditValue = dt.Rows(0).Item("hora_inicio_seg")
                tseFinalSegunda.EditValue = dt.Rows(0).Item("hora_final_seg")

                chkAtivarTerca.Checked = dt.Rows(0).Item("ter")
                tseInicioTerca.EditValue = dt.Rows(0).Item("hora_inicio_ter")
                tseFinalTerca.EditValue = dt.Rows(0).Item("hora_final_ter")

                chkAtivarQuarta.Checked = dt.Rows(0).Item("qua")
                tseInicioQuarta.EditValue = dt.Rows(0).Item("hora_inicio_qua")
                tseFinalQuarta.EditValue = dt.Rows(0).Item("hora_final_qua")

                chkAtivarQuinta.Checked = dt.Rows(0).Item("qui")
                tseInicioQuinta.EditValue = dt.Rows(0).Item("hora_inicio_qui")
                tseFinalQuinta.EditValue = dt.Rows(0).Item("hora_final_qui")

                chkAtivarSexta.Checked = dt.Rows(0).Item("sex")
                tseIniciosexta.EditValue = dt.Rows(0).Item("hora_inicio_sex")
                tseFinalSexta.EditValue = dt.Rows(0).Item("hora_final_sex")

                chkAtivarSabado.Checked = dt.Rows(0).Item("sab")
                tseInicioSabado.EditValue = dt.Rows(0).Item("hora_inicio_sab")
                tseFinalSabado.EditValue = dt.Rows(0).Item("hora_final_sab")

                ' A loaded record puts the form in edit mode, so the next Gravar asks before
                ' overwriting.
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Public Sub AtivarCamposHorario()
        Try

            ' Each day's start and end editors are enabled only while that day's checkbox is
            ' checked.
            tseInicioDomingo.Enabled = chkAtivarDomingo.Checked
            tseFinalDomingo.Enabled = chkAtivarDomingo.Checked

            tseInicioSegunda.Enabled = chkAtivarSegunda.Checked
            tseFinalSegunda.Enabled = chkAtivarSegunda.Checked

            tseInicioTerca.Enabled = chkAtivarTerca.Checked
            tseFinalTerca.Enabled = chkAtivarTerca.Checked

            tseInicioQuarta.Enabled = chkAtivarQuarta.Checked
            tseFinalQuarta.Enabled = chkAtivarQuarta.Checked

            tseInicioQuinta.Enabled = chkAtivarQuinta.Checked
            tseFinalQuinta.Enabled = chkAtivarQuinta.Checked

            tseIniciosexta.Enabled = chkAtivarSexta.Checked
            tseFinalSexta.Enabled = chkAtivarSexta.Checked

            tseInicioSabado.Enabled = chkAtivarSabado.Checked
            tseFinalSabado.Enabled = chkAtivarSabado.Checked

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Public Sub VerificaCategoriaCombo()
        Try
            ' Compares the typed category with each combo item, ignoring case because of Option
            ' Compare Text. A match loads that subgroup's schedule and stops the loop. Every item
            ' checked before the match triggers Novo(False). If nothing matches, Novo(False) runs
            ' once per item, and an empty list changes nothing.
            Dim j As Integer = cmbCategoria.Properties.Items.Count - 1
            For i = 0 To j
                If cmbCategoria.Text = cmbCategoria.Properties.Items(i).ToString Then
                    SelecaoSubgrupo()
                    Exit For
                Else
                    Novo(False)
                End If
            Next

            cmbCategoria.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both optional arguments default to 0 when a caller leaves them out.
    ''' </summary>
    Public Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            ' The log's store comes from the first licence client's fiscal data, not from
            ' idLojaCadastro.
            cadastro.Log.Idloja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_SUBGRUPO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            ' A failed log write is recorded as an error and not rethrown, so the save that was
            ' already made stays in place.
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

End Class
