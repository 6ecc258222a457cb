' Handles the profile screen of the operators form: saving, creating and deleting permission
' profiles, switching the form's button mode, mirroring row selection into the permission columns,
' and loading the user and history lists. Gravar turns each grid row into a gw_perfil_novo record
' and writes the list to the registration store. It then writes the same list again to each store
' returned by MultilojaSelecao, rewriting the store fields each time; ExcluirPerfil follows the
' same store loop. The methods share acaoFormulario (set by AcoesBotoesFormulario, read by
' Gravar), idLojaCadastro, cadastro.Operadores.PerfilCadastro and the license's current company,
' which AlteraDadosEmpresa switches. Option Compare Text makes string = and <> case-insensitive,
' including the column-name and tab-name checks.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars

Imports System
Imports System.Data
Imports System.Collections.Generic
Imports Newtonsoft.Json
Imports GwLicenca
Imports GwOffice.Models
Imports GwOffice.EnumGw

Imports GwUtil

Partial Public Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    ' DIM CADASTRO, LICENCA E FUNÇÕES

#Region "métodos"

#Region "perfil"

    '/// GRAVAR

    Sub Gravar()
        ' Outer handler: an unexpected error re-enables the form, hides the progress bar and
        ' status label, and is logged through GravaErroGeral instead of being shown to the user.
        Try

            Dim dadosCorrente As DataRowView

            Dim CodigoTransacao As Integer
            Dim cont As Integer
            CodigoTransacao = 0
            cont = 0
            Dim objetoExclusao As Dictionary(Of DescricaoPerfilEnum, Array)

            ' Captured at entry because AcoesBotoesFormulario(ALTERAR) changes acaoFormulario
            ' after an insert; the log text and the final message still reflect the operation that
            ' started.
            Dim acao As OperacoesFormularioEnum = acaoFormulario
            Dim rowHandle As Integer
            Dim cadastroModel As CadastroModel

            objetoExclusao = New Dictionary(Of DescricaoPerfilEnum, Array)

            ' Gets one record per valid grid row; the same list objects are reused and changed for
            ' every store written below.
            cadastroModel = New CadastroModel
            cadastroModel.gw_perfil_novo = New List(Of gw_perfil_novo)

            '/// criterio para gravar

            '****** **************************************
            If cboNomePerfil.Text = "" Then

                ' The name check runs before the form is disabled. Re-enabling here leaves the
                ' user able to type a name after the message.
                Me.Enabled = True
                MsgBox("Informe uma descrição para o Perfil!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Gw")

                cboNomePerfil.Focus()
                Exit Sub

            End If

            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                ' Asks only in ALTERAR mode. DefaultButton2 makes No the default, so pressing
                ' Enter cancels the save.
                If MsgBox("Você deseja realmente alterar este perfil?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = vbNo Then
                    Exit Sub
                End If
            End If

            '*************************************

            grdViewPerfil.FocusedRowHandle = -1
            ' With focus removed and the find filter cleared, RowCount and the row loop are not
            ' limited by the search text. The progress bar maximum is then set to that count.
            grdViewPerfil.FindFilterText = ""
            CType(pgbStatusLoad.Edit, DevExpress.XtraEditors.Repository.RepositoryItemProgressBar).Maximum = grdViewPerfil.RowCount

            'tentativa de gravar o perfil para todas as empresas

            Dim listaEmpresas() As Integer = ObterLojasCombo()
            ' Checked stores and stock sectors; both are tested for Nothing before use.
            Dim listaLojasChk = chkCboLojas.Properties.Items.GetCheckedValues
            Dim listaEstoque = cboEstoque.Properties.Items.GetCheckedValues

            ' Both lists are rebuilt on every save, so selections from an earlier save do not pile
            ' up.
            cadastro.Operadores.PerfilCadastro.EmpresasPerfil = New List(Of GwLicenca.cls_dados_gerais)

            cadastro.Operadores.PerfilCadastro.EstoquePerfil = New List(Of gw_setores_estoque)

            If Not IsNothing(listaEstoque) Then
                For Each itemEstoquePerfil In listaEstoque

                    ' Each checked stock value is kept only as a description, through CStr.
                    cadastro.Operadores.PerfilCadastro.EstoquePerfil.Add(New gw_setores_estoque With {.descricao = CStr(itemEstoquePerfil)})

                Next
            End If

            If Not IsNothing(listaLojasChk) Then
                For Each itemLojaPerfil In listaLojasChk
                    ' Compares each checked store id with every license client. For example,
                    ' checked {3, 5} against clients with IdLoja 1, 3, 5 adds clients 3 and 5. A
                    ' client is added once per matching checked value.
                    For a As Long = 0 To Me.licenca.Cliente.Count - 1
                        If Me.licenca.Cliente(a).DadosFiscais.IdLoja = itemLojaPerfil Then
                            cadastro.Operadores.PerfilCadastro.EmpresasPerfil.Add(Me.licenca.Cliente(a))
                        End If
                    Next
                Next

            End If

            '********************************
            pgbStatusLoad.EditValue = 1
            ' The bar starts at 1 and counts up to RowCount in the row loop.
            pgbStatusLoad.EditWidth = 250
            pgbStatusLoad.AutoFillWidth = True
            pgbStatusLoad.Visibility = BarItemVisibility.Always

            '********************************

            If idLojaCadastro <= 0 Then
                ' A value of zero or less means no registration store was chosen, so the first
                ' license client is used. Cliente needs at least one entry; otherwise the outer
                ' handler logs the error.
                idLojaCadastro = Me.licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            ' Switches the license to the registration store. The razão and fantasia values below
            ' are read from Cliente(0) after this call, as they are again after each switch in the
            ' store loop, so the call has to come first.
            Me.licenca.AlteraDadosEmpresa(idLojaCadastro)

            cadastro.Operadores.PerfilCadastro.IdLoja = idLojaCadastro
            ' The accent-stripped name set here is also the one written into every record.
            cadastro.Operadores.PerfilCadastro.NomePerfil = Me.utilitarios.RemoveAcentuacao(cboNomePerfil.Text.ToString)
            cadastro.Operadores.PerfilCadastro.PerfilMaster = chkPerfilMaster.Checked
            cadastro.Operadores.PerfilCadastro.CodigoOperador = cadastro.Operadores.CodigoOperador
            cadastro.Operadores.PerfilCadastro.NomeOperador = cadastro.Operadores.NomeCompleto
            cadastro.Operadores.PerfilCadastro.RazaoLoja = Me.licenca.Cliente(0).DadosFiscais.RazaoSocial
            cadastro.Operadores.PerfilCadastro.FantasiaLoja = Me.licenca.Cliente(0).DadosFiscais.Fantasia


            '********GERAR LOG DO PERMISSAO ********
            CodigoTransacao = cadastro.Log.GerarCodigoTransacao()

            lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            ' Disabling the form blocks input during the loop, and DoEvents in the loop keeps the
            ' progress bar repainting.
            Me.Enabled = False

            For index1 As Integer = 0 To grdViewPerfil.RowCount - 1
                dadosCorrente = grdViewPerfil.GetRow(index1)
                rowHandle = grdViewPerfil.GetRowHandle(index1)
                pgbStatusLoad.EditValue = index1 + 1
                Application.DoEvents()

                ' Rows whose GetRow returns no DataRowView have no data to save and are skipped.
                If IsNothing(dadosCorrente) Then Continue For

                If grdViewPerfil.IsValidRowHandle(rowHandle) Then

                    Dim TagItemPerfil As String
                    TagItemPerfil = CStr(dadosCorrente.Item("descricao_perfil"))

                    ' Maps the row's description text back to the enum member, then stores that
                    ' member's name as perfil_enum next to the original description.
                    Dim perfilEnum As DescricaoPerfilEnum = utilitarios.GetEnumPelaDescricao(Of DescricaoPerfilEnum)(TagItemPerfil)
                    Dim nomePerfil As String = [Enum].GetName(GetType(DescricaoPerfilEnum), perfilEnum)

                    'GRAVA DADOS DA PERMISSAO
                    cadastro.Operadores.PerfilCadastro.Visualizar = CBool(dadosCorrente.Item("visualizar"))
                    ' These PerfilCadastro flags are overwritten on every row, so after the loop
                    ' they hold the last row's values. The records below carry each row's own
                    ' values.
                    cadastro.Operadores.PerfilCadastro.Editar = CBool(dadosCorrente.Item("editar"))
                    cadastro.Operadores.PerfilCadastro.Excluir = CBool(dadosCorrente.Item("excluir"))
                    cadastro.Operadores.PerfilCadastro.Gravar = CBool(dadosCorrente.Item("gravar"))

                    ' Booleans are written as 1/0 through IIf; for example visualizar True and
                    ' editar False become 1 and 0. perfil_master and nome_perfil are the same in
                    ' every record.
                    cadastroModel.gw_perfil_novo.Add(New gw_perfil_novo With {
                                            .codigo_operador = cadastro.Operadores.CodigoOperador,
                                            .nome_operador = cadastro.Operadores.NomeCompleto,
                                            .idloja = idLojaCadastro,
                                            .fantasia = Me.licenca.Cliente(0).DadosFiscais.Fantasia,
                                            .razao = Me.licenca.Cliente(0).DadosFiscais.RazaoSocial,
                                            .perfil_master = IIf(chkPerfilMaster.Checked = True, 1, 0),
                                            .nome_perfil = Me.utilitarios.RemoveAcentuacao(cboNomePerfil.Text.ToString),
                                            .grupo_perfil = CStr(dadosCorrente.Item("grupo_perfil")),
                                            .perfil_enum = nomePerfil,
                                            .descricao_perfil = TagItemPerfil,
                                            .visualizar = IIf(CBool(dadosCorrente.Item("visualizar")) = True, 1, 0),
                                            .editar = IIf(CBool(dadosCorrente.Item("editar")) = True, 1, 0),
                                            .excluir = IIf(CBool(dadosCorrente.Item("excluir")) = True, 1, 0),
                                            .gravar = IIf(CBool(dadosCorrente.Item("gravar")) = True, 1, 0)
                                            })

                End If

            Next

            ' Inner handler: permission denials and write errors are shown in a message box. The
            ' combo and grid are not reloaded and the method stops. Stores already written before
            ' a failure keep their data.
            Try

                ' GRAVAR or INSERIR needs PerfilGravar, and ALTERAR needs PerfilEditar; any other
                ' mode is not checked. The check runs after the records are built but before
                ' anything is written.
                If acaoFormulario = OperacoesFormularioEnum.GRAVAR Or acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                    If Me.PerfilGravar = False Then
                        Throw New Exception("Você não possui permissão para Gravar este formulário!")
                    End If
                Else
                    If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                        If Me.PerfilEditar = False Then
                            Throw New Exception("Você não possui permissão para Editar este formulário!")
                        End If
                    End If
                End If

                ' First write goes to the registration store, using the idloja set when the
                ' records were built.
                cadastro.Operadores.PerfilCadastro.GravarDados(cadastroModel.gw_perfil_novo)

                ' Writes the same list to each store this returns. For each store it switches the
                ' license, then rewrites idloja, fantasia and razão in every record. If it returns
                ' stores 2 and 3 for registration store 1, GravarDados runs three times: for 1,
                ' then 2, then 3.
                Dim multiempresa = cadastro.MultilojaSelecao(Me.PerfilLogado, idLojaCadastro, Nothing, Me.CodigoOperadorLogado)

                For i As Long = 0 To multiempresa.Count - 1

                    Me.licenca.AlteraDadosEmpresa(multiempresa(i).idloja)

                    cadastro.Operadores.PerfilCadastro.IdLoja = multiempresa(i).idloja

                    For j As Long = 0 To cadastroModel.gw_perfil_novo.Count - 1
                        ' Changed in place, so after the loop the records hold the last store's
                        ' values.
                        cadastroModel.gw_perfil_novo(j).idloja = multiempresa(i).idloja
                        cadastroModel.gw_perfil_novo(j).fantasia = Me.licenca.Cliente(0).DadosFiscais.Fantasia
                        cadastroModel.gw_perfil_novo(j).razao = Me.licenca.Cliente(0).DadosFiscais.RazaoSocial
                    Next

                    cadastro.Operadores.PerfilCadastro.GravarDados(cadastroModel.gw_perfil_novo)

                Next

                ' Restores the registration store in PerfilCadastro and in the license after the
                ' loop left the last store selected. The log then uses IdPerfilReferenteLog
                ' together with the transaction code.
                cadastro.Operadores.PerfilCadastro.IdLoja = idLojaCadastro

                Me.licenca.AlteraDadosEmpresa(idLojaCadastro)

                'GRAVA UMA MENSAGEM NO LOG
                GravarLog("O Operador " & cadastro.Operadores.NomeCompleto & If(acao = OperacoesFormularioEnum.ALTERAR, " alterou", " inseriu") & " o perfil de " & cboNomePerfil.Text & ".", _
                                If(acao = OperacoesFormularioEnum.ALTERAR, OperacoesFormularioEnum.ALTERAR, OperacoesFormularioEnum.INSERIR), cadastro.Operadores.PerfilCadastro.IdPerfilReferenteLog, CodigoTransacao)
            Catch ex As Exception
                ' Hides the status label and re-enables the form before showing the error; the
                ' progress bar is left as it is.
                lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            '***********************************************
            Me.Enabled = True
            lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' After a successful save the saved-profile combo and the grid are reloaded from
            ' storage.
            CarregaComboPerfilCadastrado()

            CarregarGrid()

            'VISIBILIDADE DA BARRA DE PROGRESSO
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' EXIBSIR A MENSAGEM DE GRAVAÇÃO
            If acao = OperacoesFormularioEnum.ALTERAR Then
                MsgBox("Alteração concluída com sucesso!", _
                        MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Gw")
            Else
                MsgBox("Inclusão concluída com sucesso!", _
                       MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Gw")

                ' After an insert, the form moves to ALTERAR so the next F5 updates the profile
                ' just created.
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

            End If

        Catch ex As Exception
            '****************

            Me.Enabled = True
            ' Resets the visual state for any error the inner handler did not catch, then logs it.
            pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex)
            Exit Sub
            '*****************
        End Try
    End Sub

    ''' <summary>
    ''' Clears the name and reloads the grid. The caption of the New button also holds the mode:
    ''' INSERIR sets it to "Cancelar", so a second press cancels and otherwise the form enters
    ''' insert mode.
    ''' </summary>
    Sub NovoPerfil()
        Try

            cboNomePerfil.Text = ""
            CarregarGrid()

            If InStr(btnNovoPerfil.Caption, "Cancelar", vbTextCompare) > 0 Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If

            ' After CANCELAR the combo is disabled, and Focus is called only when it is enabled.
            If cboNomePerfil.Enabled = True Then
                cboNomePerfil.Focus()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stores the mode in acaoFormulario, then sets captions, icons and enabled states. Chr(13)
    ''' &amp; Chr(10) puts the shortcut key on a second caption line. ALTERAR leaves the name combo,
    ''' master checkbox and New caption as they were. GRAVAR and EXCLUIR change only acaoFormulario.
    ''' verificarPermissoes runs after every case. Errors are shown to the user, not logged.
    ''' </summary>
    Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try

            acaoFormulario = opcao

            Select Case opcao
                '*******************************************************************
                Case OperacoesFormularioEnum.CANCELAR

                    btnNovoPerfil.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Enabled = False
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    btnExcluirPerfil.Enabled = False

                    cboNomePerfil.Enabled = False
                    chkPerfilMaster.Enabled = False

                    btnHabilitarTodos.Enabled = False
                    btnDesabilitarTodos.Enabled = False
                    grpBotoesPerfisPreCadastros.Enabled = False
                    '*******************************************************************
                Case OperacoesFormularioEnum.INSERIR
                    btnNovoPerfil.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    btnExcluirPerfil.Enabled = False


                    cboNomePerfil.Enabled = True
                    chkPerfilMaster.Enabled = True

                    btnHabilitarTodos.Enabled = True
                    btnDesabilitarTodos.Enabled = True

                    grpBotoesPerfisPreCadastros.Enabled = True
                    '*******************************************************************
                Case OperacoesFormularioEnum.ALTERAR

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit

                    btnExcluirPerfil.Enabled = True
                    '*******************************************************************
                Case OperacoesFormularioEnum.GRAVAR
                    '*******************************************************************
                Case OperacoesFormularioEnum.EXCLUIR
                    '*******************************************************************
            End Select

            verificarPermissoes()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when PerfilEditar is set. Every column other than descricao_perfil and
    ''' grupo_perfil is set True on a selected row and False on an unselected one. For a focused
    ''' group row the same is done for its child rows. Example: a selected row with visualizar False
    ''' and editar True ends with both True.
    ''' </summary>
    Sub SelecionaGrupo()

        Try

            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView
            gridView = grdViewPerfil

            Dim FocusedRowHandle As Integer
            Dim ChildCount As Integer

            FocusedRowHandle = grdViewPerfil.FocusedRowHandle
            ' Read before the branch; it is only used when the focused row is a group row.
            ChildCount = grdViewPerfil.GetChildRowCount(FocusedRowHandle)

            If Me.PerfilEditar = True Then

                Dim RowSelected As Boolean
                Dim ChildHandle As Integer
                Dim FieldName As String

                If gridView.IsGroupRow(FocusedRowHandle) = False Then

                    For index = 0 To grdViewPerfil.Columns.Count - 1

                        FieldName = grdViewPerfil.Columns(index).FieldName

                        ' With Option Compare Text these name checks ignore case; every other
                        ' column is treated as a boolean permission.
                        If FieldName <> "descricao_perfil" And FieldName <> "grupo_perfil" Then

                            ' CBool throws on a value that is not boolean; the handler at the end
                            ' logs it.
                            RowSelected = CBool(grdViewPerfil.GetRowCellValue(FocusedRowHandle, FieldName))

                            If grdViewPerfil.IsRowSelected(FocusedRowHandle) Then
                                If RowSelected = False Then
                                    ' Writes only when the value differs from the selection state,
                                    ' which avoids setting cells that are already correct.
                                    grdViewPerfil.SetRowCellValue(FocusedRowHandle, FieldName, True)
                                End If
                            Else
                                If RowSelected = True Then
                                    grdViewPerfil.SetRowCellValue(FocusedRowHandle, FieldName, False)
                                End If
                            End If

                        End If
                    Next

                End If


                If gridView.IsGroupRow(FocusedRowHandle) Then

                    For i = 0 To ChildCount

                        ChildHandle = grdViewPerfil.GetChildRowHandle(FocusedRowHandle, i)

                        For index = 0 To grdViewPerfil.Columns.Count - 1

                            FieldName = grdViewPerfil.Columns(index).FieldName

                            If FieldName <> "descricao_perfil" And FieldName <> "grupo_perfil" Then

                                RowSelected = CBool(grdViewPerfil.GetRowCellValue(ChildHandle, FieldName))

                                If grdViewPerfil.IsRowSelected(ChildHandle) Then
                                    If RowSelected = False Then
                                        grdViewPerfil.SetRowCellValue(ChildHandle, FieldName, True)
                                    End If
                                Else
                                    If RowSelected = True Then
                                        grdViewPerfil.SetRowCellValue(ChildHandle, FieldName, False)
                                    End If
                                End If

                            End If
                        Next

                    Next

                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the profile named in the combo from the registration store and then from each store
    ''' in MultilojaSelecao, after a Yes/No confirmation.
    ''' </summary>
    Sub ExcluirPerfil()

        Try

            If cboNomePerfil.Text = "" Then

                MsgBox("Necessário selecionar o Perfil!", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Gw")
                cboNomePerfil.Focus()

                Exit Sub

            End If

            If MessageBox.Show("Deseja Excluir Este Perfil?", _
                                "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.Enabled = False

                ' Unlike Gravar, the name is passed as typed, without RemoveAcentuacao.
                cadastro.Operadores.PerfilCadastro.NomePerfil = cboNomePerfil.Text
                cadastro.Operadores.PerfilCadastro.NomeOperador = cadastro.Operadores.NomeCompleto
                cadastro.Operadores.PerfilCadastro.CodigoOperador = cadastro.Operadores.CodigoOperador

                If idLojaCadastro <= 0 Then
                    ' Same fallback to the first license client as in Gravar when no registration
                    ' store is set.
                    idLojaCadastro = Me.licenca.Cliente(0).DadosFiscais.IdLoja
                End If

                cadastro.Operadores.PerfilCadastro.IdLoja = idLojaCadastro

                Try

                    'EXCLUI O PERFIL
                    cadastro.Operadores.PerfilCadastro.ExcluirPerfil()

                    ' Unlike Gravar, this loop does not switch the license company. Errors for one
                    ' store are swallowed, so the remaining stores are still processed.
                    Dim multiempresa = cadastro.MultilojaSelecao(Me.PerfilLogado, idLojaCadastro, Nothing, Me.CodigoOperadorLogado)

                    For i As Long = 0 To multiempresa.Count - 1

                        Try

                            cadastro.Operadores.PerfilCadastro.IdLoja = multiempresa(i).idloja

                            'EXCLUI OS PERFIS
                            cadastro.Operadores.PerfilCadastro.ExcluirPerfil()

                        Catch ex As Exception

                        End Try

                    Next

                    ' Restores the registration store after the loop left the last store set.
                    cadastro.Operadores.PerfilCadastro.IdLoja = idLojaCadastro

                    cboNomePerfil.Text = ""

                    CarregaComboPerfilCadastrado()
                    CarregarGrid()
                    Me.Enabled = True
                    lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    ' Reloads the history after the delete. This also sets PerfilCadastro.IdLoja
                    ' to Cliente(0)'s store, replacing the value restored above.
                    CarregaListaHistorico()
                    MessageBox.Show("Operação realizada com sucesso!", _
                                    "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                    lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Me.Enabled = True
                    MessageBox.Show(ex.Message, _
                                    "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

        Catch ex As Exception
            lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing DataSource first makes the control drop the old binding before the new list is
    ''' assigned.
    ''' </summary>
    Sub CarregaListaDeUsuarios()

        Try
            tlGrdControlUsuarios.DataSource = Nothing
            tlGrdControlUsuarios.DataSource = cadastro.Operadores.PerfilCadastro.PreencheListaDeUsuarios
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub CarregaListaHistorico()
        Try

            ' History is always loaded for the first license client's store, whatever
            ' idLojaCadastro holds.
            cadastro.Operadores.PerfilCadastro.IdLoja = Me.licenca.Cliente(0).DadosFiscais.IdLoja

            tlGrdControlHistorico.DataSource = Nothing
            ' Cleared first and then rebound, as in the user list.
            tlGrdControlHistorico.DataSource = cadastro.Operadores.PerfilCadastro.CarregaListaHistorico
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the print preview of the history view. Errors are logged rather than shown.
    ''' </summary>
    Sub ImprimirHistorico()
        Try
            tlGrdViewHistorico.ShowPrintPreview()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub HabilitarBotaoImprimirHistorico()
        Try

            Dim NomeAbaPai As String
            ' Case-insensitive under Option Compare Text. Tab names other than the two below cause
            ' no change.
            NomeAbaPai = Me.tabPaneUsuariosHistoricoPerfil.SelectedPage.Name

            Select Case NomeAbaPai

                Case "tabPerfilHistorico"

                    ' On the history tab the old results are cleared, the print group is shown,
                    ' and both dates are reset to now as text in the current culture format. Focus
                    ' then goes to the search button.
                    tlGrdControlHistorico.DataSource = Nothing

                    grpBtnImprimirHistorico.Visible = True
                    dtpDataFinalHistorico.Text = Date.Now.ToString()
                    dtpDataInicialHistorico.Text = Date.Now.ToString()

                    btnPesquisarHistorico.Focus()

                Case "tabPerfilUsuarios"

                    ' The print group is hidden on the users tab, where it does not apply.
                    grpBtnImprimirHistorico.Visible = False

            End Select

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
