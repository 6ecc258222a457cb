' Saves, deletes, restores and orders payment-receipt methods, and links system receipt methods to
' gateway integration methods. Gravar and Excluir pick the action from the selected tab. The main
' tab works on the single record in the edit fields, and the integration tab works on the rows
' selected in the grids. Every operation first loads store, operator and record values into the
' shared cadastro.FormasRecebimento object, then calls its save, delete or load method, and
' afterwards rebinds the affected grids. Errors go to utilitarios.GravaErroGeral instead of
' propagating, and Option Compare Text makes string "=" comparisons case-insensitive.
Option Compare Text

Imports GwEnum
Imports DevExpress.XtraBars

Partial Public Class frm_cadastro_formas_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Links each selected system receipt method to each selected gateway method, one call per
    ''' pair: 2 system rows and 3 gateway rows give 6 calls to
    ''' GravaFormasRecebimentoGatewayIntegracao and 6 log entries. If no system row is selected, the
    ''' record in the edit fields is linked to each gateway row instead, and no log entries are
    ''' written.
    ''' </summary>
    Sub GravarFormaRecebimentoIntegracao()
        Try

            Dim drPdv As DataRow
            Dim drGateway As DataRow
            Dim intListaPdv() As Integer = {}
            Dim intListaGateway() As Integer = {}

            ' An empty system grid switches to the main tab and focuses the description field,
            ' because a system receipt method must exist before it can be linked.
            If grdViewFormasRecebimentoIntegacao.RowCount <= 0 Then
                MsgBox("Nenhuma forma de recebimento do sistema foi encontrada! Cadastre uma frma de recebimento.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                tabPnlCadastroFormasRecebimento.SelectedPage = tabFormasDeRecebimento
                txtDescricao.Focus()
                Exit Sub
            End If

            If grdViewFormasRecebimentoDisponiveis.RowCount <= 0 Then
                MsgBox("Nenhuma forma de recebimento do" & cmbGateway.Text & "  está diponível para esta forma de recebimento do sistema!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                cmbGateway.Focus()
                Exit Sub
            End If

            ' The available grid must have rows and at least one selected row; otherwise the inner
            ' loops would write nothing.
            If grdViewFormasRecebimentoDisponiveis.SelectedRowsCount <= 0 Then
                MsgBox("Selecione pelo menos uma forma de recebimento do " + cmbGateway.Text + " antes de continuar!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                grdViewFormasRecebimentoDisponiveis.Focus()
                Exit Sub
            End If

            ' Only ALTERAR mode asks for confirmation, with No as the default button; the other
            ' modes save without asking.
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If MsgBox("Deseja alterar a(s) forma(s) de recebimento?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' Store and operator are set once, before the loops, because the loops only change the
            ' record and integration fields of the shared object.
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado

            ' Shows the bar editor used as a progress counter; the outer loop advances it per
            ' system row, and it is hidden again on success and in the Catch.
            barEditFormasRecebimento.EditValue = 1
            barEditFormasRecebimento.EditWidth = 250
            barEditFormasRecebimento.AutoFillWidth = True
            barEditFormasRecebimento.Visibility = BarItemVisibility.Always

            ' GetSelectedRows returns row handles, not data; each handle is turned into a DataRow
            ' with GetDataRow inside the loops.
            intListaPdv = grdViewFormasRecebimentoIntegacao.GetSelectedRows

            intListaGateway = grdViewFormasRecebimentoDisponiveis.GetSelectedRows

            ' Disabling the form keeps user input out while Application.DoEvents repaints the
            ' counter mid-loop; both the success path and the Catch turn it back on.
            Me.Enabled = False

            'Primeiro grava tab forma de recebimento
            If intListaPdv.Length > 0 Then
                For intLinha As Integer = 0 To intListaPdv.Length - 1
                    barEditFormasRecebimento.EditValue = intLinha + 1
                    ' DoEvents lets the counter value of intLinha + 1 show before the row's writes
                    ' run.
                    Application.DoEvents()
                    drPdv = grdViewFormasRecebimentoIntegacao.GetDataRow(intListaPdv(intLinha))
                    cadastro.FormasRecebimento.IdFormaRecebimento = drPdv("id")
                    cadastro.FormasRecebimento.Descricao = drPdv("descricao").ToString
                    cadastro.FormasRecebimento.Tipo = drPdv("tipo").ToString
                    'Depois grava as formas de pagamentos da Integracao 
                    For intLinhaGateway As Integer = 0 To intListaGateway.Length - 1
                        drGateway = grdViewFormasRecebimentoDisponiveis.GetDataRow(intListaGateway(intLinhaGateway))
                        cadastro.FormasRecebimento.IntegracaoCodigo = drGateway("Código")
                        cadastro.FormasRecebimento.IntegracaoDescricao = drGateway("Descrição").ToString
                        cadastro.FormasRecebimento.GravaFormasRecebimentoGatewayIntegracao()
                        ' Each pair gets its own log entry with transaction code 0, so these
                        ' entries are not grouped the way GravarOrdenacao groups its entries.
                        GravarLog("O operador " & NomeOperadorLogado & " alterou a forma de recebimento " & drPdv("descricao").ToString, OperacoesFormularioEnum.ALTERAR, drPdv("id"), 0)
                    Next
                Next
            Else
                ' No system row selected: code, description and type come from the edit fields,
                ' and the same gateway loop runs once for that single record.
                cadastro.FormasRecebimento.IdFormaRecebimento = txtCodigo.Text
                cadastro.FormasRecebimento.Descricao = txtDescricao.Text
                cadastro.FormasRecebimento.Tipo = cmbTipo.Text
                'Depois grava as formas de pagamentos da Integracao 
                For intLinhaGateway As Integer = 0 To intListaGateway.Length - 1
                    drGateway = grdViewFormasRecebimentoDisponiveis.GetDataRow(intListaGateway(intLinhaGateway))
                    cadastro.FormasRecebimento.IntegracaoCodigo = drGateway("Código").ToString()
                    cadastro.FormasRecebimento.IntegracaoDescricao = drGateway("Descrição").ToString
                    cadastro.FormasRecebimento.GravaFormasRecebimentoGatewayIntegracao()
                Next
            End If

            barEditFormasRecebimento.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            ' All three integration grids are reloaded so the system, available and linked lists
            ' reflect the new links.
            CarregaGridFormasRecebimentoIntegracao()
            CarregaGridFormasRecebimentoDisponiveis()
            CarregaGridFormasRecebimentoVinduladas()

            MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")

        Catch ex As Exception
            ' Restores the counter and the form state so a failed save does not leave the form
            ' disabled.
            barEditFormasRecebimento.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' The main tab routes to GravarFormaRecebimento and the integration tab to
    ''' GravarFormaRecebimentoIntegracao; any other tab saves nothing.
    ''' </summary>
    Sub Gravar()
        Try

            If tabPnlCadastroFormasRecebimento.SelectedPage Is tabFormasDeRecebimento Then
                GravarFormaRecebimento()
            ElseIf tabPnlCadastroFormasRecebimento.SelectedPage Is tabEcommerceIntegracao Then
                GravarFormaRecebimentoIntegracao()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each selected linked gateway method, identified by the integration code and
    ''' description columns of its row in the linked grid.
    ''' </summary>
    Sub ExcluirFormaRecebimentoGatewayVinculada()
        Try

            ' Store and operator are assigned before the selection check, so they stay set in the
            ' shared object even when the method exits early.
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado

            If grdViewFormasRecebimentoVinculadas.SelectedRowsCount <= 0 Then
                MsgBox("Selecione pelo menos uma forma de recebimento vinculada para exclusão!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                grdViewFormasRecebimentoVinculadas.Focus()
                Exit Sub
            End If

            If MsgBox("Deseja excluir forma de recebimento vinculada?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            Dim drFormasRecebimentoGateway As DataRow
            Dim intListaVinculadas() As Integer = grdViewFormasRecebimentoVinculadas.GetSelectedRows

            ' SelectedRowsCount equals the length of intListaVinculadas, which was read after the
            ' confirmation, so each selected handle is visited once.
            For intLinha As Integer = 0 To grdViewFormasRecebimentoVinculadas.SelectedRowsCount - 1
                drFormasRecebimentoGateway = grdViewFormasRecebimentoVinculadas.GetDataRow(intListaVinculadas(intLinha))
                cadastro.FormasRecebimento.IntegracaoCodigo = drFormasRecebimentoGateway("codigo_ifood").ToString
                cadastro.FormasRecebimento.IntegracaoDescricao = drFormasRecebimentoGateway("descricao_ifood").ToString
                cadastro.FormasRecebimento.ExcluirFormaRecebimentoIntegracao()
            Next

            ' Only the linked and available grids are reloaded, since deleting a link does not
            ' change the system receipt methods.
            CarregaGridFormasRecebimentoVinduladas()
            CarregaGridFormasRecebimentoDisponiveis()

            MsgBox("Formas de recebimento excluido com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the shared object's current values into the edit fields.
    ''' </summary>
    Sub CarregaCampos()
        Try
            txtCodigo.Text = cadastro.FormasRecebimento.IdFormaRecebimento
            txtDescricao.Text = cadastro.FormasRecebimento.Descricao
            ' Selects the combo entry whose index matches the row of ListaFormasRecebimento whose
            ' column 1 equals Tipo, so the combo items must be in the same order as that array.
            ' The match is case-insensitive; if several rows match, the last one wins, and if none
            ' match, SelectedIndex keeps its previous value.
            For intLinha As Integer = 0 To cadastro.FormasRecebimento.ListaFormasRecebimento().GetLength(0) - 1
                If cadastro.FormasRecebimento.Tipo = cadastro.FormasRecebimento.ListaFormasRecebimento()(intLinha, 1) Then
                    cmbTipo.SelectedIndex = intLinha
                End If
            Next

            lkpIntegracao.EditValue = cadastro.FormasRecebimento.IntegracaoCodigo
            chkCadastrarNoSite.Checked = cadastro.FormasRecebimento.Portal
            chkNaoVisualizar.Checked = cadastro.FormasRecebimento.NaoVisualizarPdv
            chkCadastrarNoEcf.Checked = cadastro.FormasRecebimento.CadastrarNoEcf
            memObservacao.Text = cadastro.FormasRecebimento.Observacao

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every edit field and check box; the combo is cleared through its Text rather than
    ''' its SelectedIndex.
    ''' </summary>
    Sub LimparCampos()
        Try
            txtCodigo.Text = ""
            txtDescricao.Text = ""
            lkpIntegracao.EditValue = ""
            cmbTipo.Text = ""
            memObservacao.Text = ""
            chkCadastrarNoEcf.Checked = False
            chkCadastrarNoSite.Checked = False
            chkNaoVisualizar.Checked = False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the ordering grid with all receipt methods of the store; drag lets the user reorder
    ''' rows, and multi-select lets GravarOrdenacao select all rows at once.
    ''' </summary>
    Sub CarregaGridOrdenacao()
        Try

            ' Clearing DataSource first drops the old binding before the new table is attached;
            ' the other grid loaders follow the same pattern.
            grdControlOrdenacao.DataSource = Nothing

            tlViewOrdenacao.OptionsDragDrop.AllowDrag = True
            tlViewOrdenacao.OptionsSelection.MultiSelect = True

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlOrdenacao.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.TODOS)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the log history of the record focused in the main grid, filtered by store, the record
    ''' id and the receipt-methods sector.
    ''' </summary>
    Sub CarregaGridHistoricoExcluido()
        Try
            ' It exits silently when the grid is empty or the focused row has no DataRow behind
            ' it, and it leaves the previous history binding in place.
            If grdViewFormasRecebimento.RowCount <= 0 Then
                Exit Sub
            End If

            Dim drFormasRecebimento As DataRow = grdViewFormasRecebimento.GetFocusedDataRow

            If IsNothing(drFormasRecebimento) Then
                Exit Sub
            End If

            grdControlHistoricoExcluido.DataSource = Nothing
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoReferencia = drFormasRecebimento("id")
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_FORMAS_RECEBIMENTO
            grdControlHistoricoExcluido.DataSource = cadastro.Log.GerarLog(False, False)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the available gateway methods after setting store and operator on the shared object;
    ''' the load call reads those properties.
    ''' </summary>
    Sub CarregaGridFormasRecebimentoDisponiveis()
        Try
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado

            grdControlFormasRecebimentoDisponiveis.DataSource = Nothing
            grdControlFormasRecebimentoDisponiveis.DataSource = cadastro.FormasRecebimento.ListaFormasRecebimentoGatwayIntegracaoNaoVinculados()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the linked gateway methods, using the same store and operator setup as the other
    ''' loaders.
    ''' </summary>
    Sub CarregaGridFormasRecebimentoVinduladas()
        Try
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado

            grdControlFormasRecebimentoVinculadas.DataSource = Nothing
            grdControlFormasRecebimentoVinculadas.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimentoIntegracaoVinculadas()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    Sub CarregaGridFormasRecebimentoIntegracao()
        Try

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado

            grdControlFormasRecebimentoIntegracao.DataSource = Nothing
            grdControlFormasRecebimentoIntegracao.DataSource = cadastro.FormasRecebimento.CarregaFormasRecebimento(OpcaoFormasRecebimento.TODOS)
            grdViewFormasRecebimentoIntegacao.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the record in the edit fields after validation and confirmation.
    ''' </summary>
    Sub ExcluirFormaDeRecebimento()
        Try

            ' Checks the button's enabled state so the mode and permission rules from
            ' AcoesBotoesFormulario and VerificaPermissoes still apply when this runs without a
            ' button click.
            If btnExcluir.Enabled = False Then
                Exit Sub
            End If

            ' Needs a numeric code and a non-empty description: "12" with "Dinheiro" passes, while
            ' "" or "abc" as code shows the warning.
            If IsNumeric(txtCodigo.Text) = False Or txtDescricao.Text = "" Then
                MsgBox("Selecione um registro para exclusão!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If

            If MsgBox("Você confirma a exclusão deste registro?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.FormasRecebimento.NomeOperadorLogado = NomeOperadorLogado

            cadastro.FormasRecebimento.IdFormaRecebimento = txtCodigo.Text
            cadastro.FormasRecebimento.Descricao = txtDescricao.Text
            ' Only a True result clears the fields and reloads the main, history and ordering
            ' grids; on False this method shows no message.
            If cadastro.FormasRecebimento.ExcluirFormaDeRecebimento = True Then
                LimparCampos()
                CarregaGridFormasRecebimento()
                CarregaGridHistoricoExcluido()
                CarregaGridOrdenacao()
                MsgBox("Recebimento excluido com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' The main tab deletes the edited record and the integration tab deletes the selected links;
    ''' any other tab deletes nothing.
    ''' </summary>
    Sub Excluir()
        Try
            If tabPnlCadastroFormasRecebimento.SelectedPage Is tabFormasDeRecebimento Then
                ExcluirFormaDeRecebimento()
            ElseIf tabPnlCadastroFormasRecebimento.SelectedPage Is tabEcommerceIntegracao Then
                ExcluirFormaRecebimentoGatewayVinculada()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the record focused in the deleted-history grid, copying its id, description and
    ''' type into the shared object first.
    ''' </summary>
    Sub RestaurarExcluido()
        Try

            Dim drFormasRecebimento As DataRow
            Dim blnFormaRecebimentoEquivalente As Boolean = False

            If tlViewHistoricoExcluido.RowCount <= 0 Then
                Exit Sub
            End If

            drFormasRecebimento = tlViewHistoricoExcluido.GetFocusedDataRow

            If IsNothing(drFormasRecebimento) Then
                Exit Sub
            End If


            If MsgBox("Deseja restaurar forma de recebimento?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.FormasRecebimento.IdFormaRecebimento = drFormasRecebimento("id")
            cadastro.FormasRecebimento.Descricao = drFormasRecebimento("descricao").ToString
            cadastro.FormasRecebimento.Tipo = drFormasRecebimento("tipo").ToString

            ' A result of -1 is treated as a clash with an existing record; the user can restore
            ' under another description, which sets the flag to True, or cancel.
            If cadastro.FormasRecebimento.VerificaSeFormaRecebimentoExiste(False) = -1 Then
                If (MsgBox("Já existe uma forma de recebimento com esses dados." & vbNewLine & "Deseja restaurar este registro com outra descrição?",
                           MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)) = MsgBoxResult.Yes Then
                    blnFormaRecebimentoEquivalente = True
                Else
                    Exit Sub
                End If

            End If

            ' On success the same refresh as after a deletion runs, so the restored record
            ' reappears in the main and ordering grids.
            If cadastro.FormasRecebimento.RestaurarFormaRecebimento(blnFormaRecebimentoEquivalente) Then
                LimparCampos()
                CarregaGridFormasRecebimento()
                CarregaGridHistoricoExcluido()
                CarregaGridOrdenacao()

                MsgBox("Forma de recebimento restaurada com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
            End If


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode in acaoFormulario, which GravarFormaRecebimentoIntegracao and
    ''' VerificaPermissoes read. INSERIR and ALTERAR enable the same controls and differ only in the
    ''' save caption, the save icon and the delete button; CANCELAR disables everything, including
    ''' the grids.
    ''' </summary>
    Sub AcoesBotoesFormulario(ByVal Opcao As OperacoesFormularioEnum)
        Try

            acaoFormulario = Opcao
            Select Case Opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    btnGravar.Enabled = True
                    txtDescricao.Enabled = True
                    txtCodigo.Enabled = True
                    cmbTipo.Enabled = True
                    lkpIntegracao.Enabled = True
                    chkCadastrarNoEcf.Enabled = True
                    chkCadastrarNoSite.Enabled = True
                    chkNaoVisualizar.Enabled = True
                    grdControlFormasRecebimento.Enabled = True
                    grdControlHistoricoExcluido.Enabled = True
                    grdControlOrdenacao.Enabled = True
                    memObservacao.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & vbNewLine & "(F3)"
                    btnGravar.Caption = "Alterar" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    btnGravar.Enabled = True
                    txtDescricao.Enabled = True
                    txtCodigo.Enabled = True
                    cmbTipo.Enabled = True
                    lkpIntegracao.Enabled = True
                    chkCadastrarNoEcf.Enabled = True
                    chkCadastrarNoSite.Enabled = True
                    chkNaoVisualizar.Enabled = True
                    grdControlFormasRecebimento.Enabled = True
                    grdControlHistoricoExcluido.Enabled = True
                    grdControlOrdenacao.Enabled = True
                    memObservacao.Enabled = True
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & vbNewLine & "(F3)"
                    btnGravar.Caption = "Inserir" & vbNewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    btnGravar.Enabled = False
                    txtDescricao.Enabled = False
                    txtCodigo.Enabled = False
                    cmbTipo.Enabled = False
                    lkpIntegracao.Enabled = False
                    chkCadastrarNoEcf.Enabled = False
                    chkCadastrarNoSite.Enabled = False
                    chkNaoVisualizar.Enabled = False
                    grdControlFormasRecebimento.Enabled = False
                    grdControlHistoricoExcluido.Enabled = False
                    grdControlOrdenacao.Enabled = False
                    memObservacao.Enabled = False
            End Select

            ' VerificaPermissoes runs after the mode settings because it can only turn buttons
            ' off; run earlier, its changes would be overwritten by the Select Case.
            VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Permissions only ever disable buttons. For example, in ALTERAR mode with PerfilEditar False,
    ''' the save button enabled by the mode is switched off here, while the delete button depends
    ''' only on PerfilExcluir, whatever the mode.
    ''' </summary>
    Sub VerificaPermissoes()
        Try

            'se for inserir e não tiver permissão sobre depois
            If PerfilGravar = False And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                btnGravar.Enabled = False
            End If

            'se for alterar e não tiver permissão sobre depois
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                btnGravar.Enabled = False
            End If

            'se não tiver permissão sobre de modo geral
            If PerfilExcluir = False Then
                btnExcluir.Enabled = False
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves each row's position in the ordering grid as its Ordenacao value, starting at 0: the
    ''' third selected handle gets 2.
    ''' </summary>
    Sub GravarOrdenacao()
        Try

            Dim dr As DataRow
            Dim intListaOrdenacao() As Integer
            Dim intCodigoTransacao As Integer = 0

            If tlViewOrdenacao.RowCount <= 0 Then
                Exit Sub
            End If

            ' SelectAll needs the multi-select setting from CarregaGridOrdenacao, so that
            ' GetSelectedRows returns every row and not just the focused one.
            tlViewOrdenacao.SelectAll()
            intListaOrdenacao = tlViewOrdenacao.GetSelectedRows

            If intListaOrdenacao.Count <= 0 Then
                Exit Sub
            End If

            ' One transaction code is shared by all entries of this save, so the per-row logs form
            ' a single operation.
            intCodigoTransacao = cadastro.Log.GerarCodigoTransacao

            For intLinha As Integer = 0 To intListaOrdenacao.Count - 1
                dr = tlViewOrdenacao.GetDataRow(intListaOrdenacao(intLinha))
                ' IdLoja is not set here; the value already in the shared object, for example from
                ' CarregaGridOrdenacao, is used for each write.
                cadastro.FormasRecebimento.IdFormaRecebimento = dr("id")
                cadastro.FormasRecebimento.Ordenacao = intLinha
                cadastro.FormasRecebimento.GravarOrdenacaoFormasRecebimento()
                GravarLog("O operador " & NomeOperadorLogado & " gravou a ordenação das formas de recebimento " & dr("descricao").ToString & " para a ordem " & intLinha, OperacoesFormularioEnum.ALTERAR, dr("id"), intCodigoTransacao)
            Next

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Gw, True)
        End Try
    End Sub


End Class
