' Maintains the product group and subgroup pairs of one store with a DevExpress grid, a group
' combo and a subgroup text box. Each time the form is shown, NovoFormLoad checks the store
' through the license, logs the access and calls Novo, which returns to insert mode and reloads
' the grid and combo. Clicking or navigating a grid row fills the fields and switches to ALTERAR
' mode; saving in that mode opens a separate edit dialog instead of writing here. The
' acaoFormulario field drives which branch Gravar and Excluir take. Option Compare Text makes
' every String "=" in this file case-insensitive, including the duplicate-subgroup check.
Option Compare Text
Imports DevExpress.XtraEditors
Imports MireVel.Utilitarios
Imports GwEnum
Imports GwEnum.Enuns
Imports CytaRio
Imports CytaRio.ModuloSistema
Public Class frm_cadastro_grupo_subgrupo
    Private utilitarios As New CytaRio.Funcoes
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Shared by every method; its GrupoSubgrupo, Operadores and Log objects keep property values
    ''' between calls, so each method sets IdLoja and the other inputs again before querying or
    ''' saving.
    ''' </summary>
    Private cadastro As New Operacoes
    ''' <summary>
    ''' Store whose records are shown and saved; the caller must set it before the form is shown,
    ''' because NovoFormLoad validates it and every query reads it.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    ''' <summary>
    ''' The three profile flags can only disable buttons (see VerificaPermissoes); they never enable
    ''' one that the current mode turned off.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    ''' <summary>
    ''' Id of the grid row last captured by CapturaDadosGrid; Novo resets it to 0, and Excluir and
    ''' the edit dialog receive it.
    ''' </summary>
    Private idGrupo As Integer = 0
    ''' <summary>
    ''' Current mode of the form; until AcoesBotoesformulario first runs it holds the enum member
    ''' whose value is zero.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum
    ''' <summary>
    ''' Columns are built once here, so later grid reloads only swap the DataSource and never add
    ''' duplicate columns.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaGridGrupoSubGrupo()
    End Sub

    ''' <summary>
    ''' Runs on every Shown event; if the license cannot switch to idLojaCadastro, it stops before
    ''' the access log and before Novo, which leaves the grid empty.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            If licenca.AlteraDadosEmpresa(idLojaCadastro) = False Then

                MsgBox("Não foi possível obter dados da loja informada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Me.GravarLog("O operador " & Me.NomeOperadorLogado & " acessou o cadastro de grupo e subgrupo.", OperacoesFormularioEnum.ACESSO)
            ' The caption and GravarLog both read the first client entry of the license, which
            ' AlteraDadosEmpresa set for this store just above.
            Me.lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            Novo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try

    End Sub

    ''' <summary>
    ''' Defines the grupo, subgrupo and id columns; these field names must match the data table
    ''' columns that CarregaGridgrupoSubgrupo binds and that CapturaDadosGrid reads.
    ''' </summary>
    Public Sub CriaGridGrupoSubGrupo()
        Try
            utilitarios.CriaColunaGridGeral(Me.grdViewGrupoSubGrupo, Me.grdControlgrupoSubgrupo, True, "grupo", "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewGrupoSubGrupo, Me.grdControlgrupoSubgrupo, False, "subgrupo", "Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(Me.grdViewGrupoSubGrupo, Me.grdControlgrupoSubgrupo, False, "id", "ID", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    Public Sub CarregaGridgrupoSubgrupo()
        Try
            Dim dt As New DataTable
            ' The DataSource is cleared first so that a query with no rows leaves an empty grid
            ' instead of the previous store's data.
            Me.grdControlgrupoSubgrupo.DataSource = Nothing
            cadastro.Produtos.GrupoSubgrupo.IdLoja = Me.idLojaCadastro
            dt = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(Enuns.OrdenacaoCadastrosGerais.GruposSubgruposPorGrupo, False)
            With Me
                If dt.Rows.Count > 0 Then
                    .grdControlgrupoSubgrupo.DataSource = dt
                    ' Grouping by grupo makes the group rows the headers, and expanding all groups
                    ' keeps every subgroup visible. Group rows have negative row handles, which
                    ' CapturaDadosGrid tests for.
                    .grdViewGrupoSubGrupo.Columns.Item("grupo").Group()
                    .grdViewGrupoSubGrupo.ExpandAllGroups()
                End If
            End With

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to a blank insert state. It is called on F3, on the Novo/Cancelar button,
    ''' and after an edit or a delete.
    ''' </summary>
    Public Sub Novo()
        Try

            ' Both branches put the form into INSERIR mode.
            If acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                Me.AcoesBotoesformulario(OperacoesFormularioEnum.INSERIR)
            Else
                Me.AcoesBotoesformulario(OperacoesFormularioEnum.INSERIR)
            End If

            Me.cmbGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.idGrupo = 0
            Me.cmbGrupo.Focus()

            ' The grid is reloaded before the combo; both reloads reset IdLoja on the shared
            ' GrupoSubgrupo object themselves.
            Me.CarregaGridgrupoSubgrupo()
            Me.CarregaComboGrupo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub

    ''' <summary>
    ''' acaoFormulario is stored before the Select so that VerificaPermissoes, which runs at the
    ''' end, sees the new mode.
    ''' </summary>
    Public Sub AcoesBotoesformulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao

                Case OperacoesFormularioEnum.INSERIR
                    ' Chr(13) & Chr(10) puts the shortcut key on a second line of the ribbon
                    ' caption.
                    Me.btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    Me.btnExcluir.Enabled = False
                    Me.btnGravar.Enabled = True
                    Me.btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.save

                    'E-commerce
                    Me.btnEcommerce.Enabled = True

                    'Personalizar
                    Me.btnOrdenacao.Enabled = True

                    'Campos
                    Me.cmbGrupo.Enabled = True
                    Me.txtSubgrupo.Enabled = True

                ' Same captions as INSERIR, but Gravar stays disabled and the E-commerce and
                ' ordering buttons keep their previous state.
                Case OperacoesFormularioEnum.CANCELAR
                    Me.btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    Me.btnExcluir.Enabled = False
                    Me.btnGravar.Enabled = False
                    Me.btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.save

                    'Campos
                    Me.cmbGrupo.Enabled = True
                    Me.txtSubgrupo.Enabled = True

                ' Fields are locked because changes to an existing pair are made in the separate
                ' edit dialog that Gravar opens. The Novo button becomes Cancelar, and its handler
                ' calls Novo to return to insert mode.
                Case OperacoesFormularioEnum.ALTERAR
                    Me.btnExcluir.Enabled = True
                    Me.btnGravar.Enabled = True
                    Me.btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    Me.btnGravar.ImageOptions.LargeImage = My.Resources.edit

                    'E-commerce
                    Me.btnEcommerce.Enabled = True

                    'Personalizar
                    Me.btnOrdenacao.Enabled = True

                    'Botão - Cancelar
                    Me.btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"

                    'Campos
                    Me.cmbGrupo.Enabled = False
                    Me.txtSubgrupo.Enabled = False

            End Select
            ' Permissions are applied last so they override the enabling done above.
            VerificaPermissoes()
        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Gravar is disabled when the profile lacks the right for the current mode (insert or edit).
    ''' Excluir is disabled in every mode when PerfilExcluir is False.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            'Gravar  
            If Me.acaoFormulario = OperacoesFormularioEnum.INSERIR And Me.PerfilGravar = False Then
                Me.btnGravar.Enabled = False
            End If
            'Editar
            If Me.acaoFormulario = OperacoesFormularioEnum.ALTERAR And Me.PerfilEditar = False Then
                Me.btnGravar.Enabled = False
            End If
            'Excluir
            If Me.PerfilExcluir = False Then
                Me.btnExcluir.Enabled = False
            End If
        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused grid row into the fields and the id into idGrupo, then switches to
    ''' ALTERAR mode. It is triggered by a row click and by key-up in the grid.
    ''' </summary>
    Public Sub CapturaDadosGrid()
        Try
            Dim dr As DataRow = Me.grdViewGrupoSubGrupo.GetFocusedDataRow
            ' Returns early when there is no focused data row, so the mode and fields stay
            ' unchanged.
            If IsNothing(dr) Then
                Exit Sub
            End If
            ' If no row is selected, the rows(0) reads below raise an exception, which the Catch
            ' passes to GravaErroGeral.
            Dim rows As Integer() = Me.grdViewGrupoSubGrupo.GetSelectedRows()

            If Me.grdViewGrupoSubGrupo.RowCount > 0 Then
                ' A negative handle means a group row, so only the group name is copied and the
                ' subgroup box stays empty.
                If rows(0) < 0 Then
                    Me.cmbGrupo.Text = ""
                    Me.txtSubgrupo.Text = ""
                    Me.cmbGrupo.Text = dr("grupo")

                End If
                If rows(0) >= 0 Then
                    Me.cmbGrupo.Text = ""
                    Me.txtSubgrupo.Text = ""
                    Me.cmbGrupo.Text = dr("grupo")
                    Me.txtSubgrupo.Text = dr("subgrupo")
                End If
                ' The id is read from the selected handle, not from dr. For a group row, the value
                ' GetRowCellValue returns for that negative handle is assigned to idGrupo.
                Me.idGrupo = Me.grdViewGrupoSubGrupo.GetRowCellValue(rows(0), "id")
                Me.AcoesBotoesformulario(OperacoesFormularioEnum.ALTERAR)
            End If
        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Confirmation defaults to No (vbDefaultButton2). On Yes, the exit is logged before Hide, and
    ''' the instance is kept for the next Show.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible = True Then

                If MsgBox("Deseja sair?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    Me.GravarLog("O operador " & Me.NomeOperadorLogado & " fechou o cadastro de grupo e subgrupo.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try

    End Sub

    ''' <summary>
    ''' In INSERIR mode, validates, rejects duplicate subgroups, saves for this store and then for
    ''' each extra store returned by MultilojaSelecao, and logs. In ALTERAR mode, it hands the
    ''' current values to the edit dialog.
    ''' </summary>
    Public Sub Gravar()
        Try
            Dim dt As New DataTable
            Dim mensagem As String = ""
            'setando valores
            cadastro.Produtos.GrupoSubgrupo.IdLoja = Me.idLojaCadastro
            ' The group is stripped of accents and limited to 100 characters; the subgroup goes
            ' through RemoveAcentuacao. The cleaned values are what get stored and what the
            ' duplicate check compares.
            cadastro.Produtos.GrupoSubgrupo.Grupo = Me.utilitarios.TrataTextoSemAcentuacaoComLimitador(Me.cmbGrupo.Text, 100)
            cadastro.Produtos.GrupoSubgrupo.Subgrupo = Me.utilitarios.RemoveAcentuacao(Me.txtSubgrupo.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Produtos.GrupoSubgrupo.NomeCompleto = Me.NomeOperadorLogado
            cadastro.Produtos.GrupoSubgrupo.CodigoOperador = Me.CodigoOperadorLogado
            cadastro.Operadores.CodigoOperador = Me.CodigoOperadorLogado
            cadastro.Operadores.IdLoja = Me.idLojaCadastro
            ' Loads the logged-in operator's record so that cadastro.Operadores.Perfil is filled
            ' before MultilojaSelecao reads it.
            cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO)

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then

                ' Validation reads the raw text boxes, so an empty group or subgroup stops the
                ' save before any database call.
                If VerificaCampos() = False Then
                    Exit Sub
                End If
                ' The subgroup must be unique across all groups of the store, and the match
                ' ignores case because of Option Compare Text. For example, "camisa" is rejected
                ' when "CAMISA" already exists under any group.
                If VerificaSeGrupoSubgrupoExiste(cadastro.Produtos.GrupoSubgrupo.Subgrupo, True) = True Then
                    MsgBox("Não foi possível gravar Subgrupo!" & vbNewLine & "Subgrupo informado já existe em outro grupo!", MsgBoxStyle.Exclamation, "Gw")
                    Me.txtSubgrupo.Focus()
                    Exit Sub
                End If

                ' Disabling the form blocks the Enter/F5 handlers (they check Me.Enabled) from
                ' starting a second save while this one runs.
                Me.Enabled = False
                cadastro.Produtos.GrupoSubgrupo.Gravar(0)
                ' The reference id is taken right after this store's save and before the
                ' multistore loop, so the log points to this store's record and not to whatever
                ' later Gravar calls leave there.
                Dim idReferenciaLog As Integer = cadastro.Produtos.GrupoSubgrupo.IdGrupoSubgrupoReferenteLog
                Me.Enabled = True
                Dim perfilEmpresas As List(Of gw_perfil_empresas)
                ' A Nothing result means no extra stores; otherwise the same pair is saved once
                ' per listed store by changing only IdLoja. IdLoja is left at the last store,
                ' which is why the other methods set it again.
                perfilEmpresas = cadastro.MultilojaSelecao(cadastro.Operadores.Perfil, Me.idLojaCadastro, False, Me.CodigoOperadorLogado)

                If Not IsNothing(perfilEmpresas) Then
                    Me.Enabled = False
                    For Each perfilEmpresa In perfilEmpresas
                        cadastro.Produtos.GrupoSubgrupo.IdLoja = perfilEmpresa.idloja
                        cadastro.Produtos.GrupoSubgrupo.Gravar(0)
                    Next
                    Me.Enabled = True
                End If

                mensagem = "Grupo e subgrupo gravados"
                ' The log text uses the uncleaned text box values, not the accent-stripped ones
                ' that were saved.
                GravarLog("O operador " & Me.NomeOperadorLogado & " inseriu o  Grupo " & Me.cmbGrupo.Text & " e Subgrupo " & Me.txtSubgrupo.Text, OperacoesFormularioEnum.INSERIR, CodigoReferencia:=idReferenciaLog)

                MsgBox("Grupo e subgrupo adicionados com sucesso!", MsgBoxStyle.Information, "Gw")
                ' The group text is kept, so the operator can add several subgroups to the same
                ' group in a row.
                Me.txtSubgrupo.Text = ""
                Me.txtSubgrupo.Focus()
                Me.CarregaGridgrupoSubgrupo()
                Me.cmbGrupo.Properties.Items.Clear()
                Me.CarregaComboGrupo()
            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                ' The edit dialog is created once and kept in mdl_formularios; every later edit
                ' reuses that instance and overwrites its inputs below.
                If IsNothing(mdl_formularios.form_cadastro_editar_grupo_subgrupo) Then
                    mdl_formularios.form_cadastro_editar_grupo_subgrupo = New frm_cadastro_editar_grupo_subgrupo
                End If

                mdl_formularios.form_cadastro_editar_grupo_subgrupo.idLojaCadastro = Me.idLojaCadastro
                mdl_formularios.form_cadastro_editar_grupo_subgrupo.idGrupo = Me.idGrupo
                mdl_formularios.form_cadastro_editar_grupo_subgrupo.SubGrupoAtual = Me.txtSubgrupo.Text
                mdl_formularios.form_cadastro_editar_grupo_subgrupo.GrupoAtual = Me.cmbGrupo.Text
                mdl_formularios.form_cadastro_editar_grupo_subgrupo.NomeOperadorLogado = Me.NomeOperadorLogado
                mdl_formularios.form_cadastro_editar_grupo_subgrupo.CodigoOperadorLogado = Me.CodigoOperadorLogado

                mdl_formularios.form_cadastro_editar_grupo_subgrupo.ShowDialog()
                ' Novo runs after the modal dialog closes, whatever happened there, so the grid
                ' and combo always show the current data.
                Novo()


            End If

        Catch ex As Exception
            ' Re-enabling in the Catch keeps the form usable when an exception happens while it is
            ' disabled for saving.
            Me.Enabled = True
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try

    End Sub

    ''' <summary>
    ''' Only acts in ALTERAR mode, that is, after a row was captured. Deletion is refused when
    ''' products are linked to the pair.
    ''' </summary>
    Public Sub Excluir()
        Try
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If Me.txtSubgrupo.Text = "" Then
                    MsgBox("Selecione um subgrupo para ser excluído!", vbExclamation, "Gw")
                    Exit Sub
                End If
                If MsgBox("Deseja excluir grupo e subgrupo?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    ' All of these properties are set before VerificaProdutoVinculado because that
                    ' check and Excluir both read from the same shared GrupoSubgrupo object.
                    cadastro.Produtos.GrupoSubgrupo.IdLoja = Me.idLojaCadastro
                    cadastro.Produtos.GrupoSubgrupo.IdGrupo = Me.idGrupo
                    cadastro.Produtos.GrupoSubgrupo.CodigoOperador = Me.CodigoOperadorLogado
                    cadastro.Produtos.GrupoSubgrupo.NomeCompleto = Me.NomeOperadorLogado
                    cadastro.Produtos.GrupoSubgrupo.Grupo = Me.cmbGrupo.Text
                    cadastro.Produtos.GrupoSubgrupo.Subgrupo = Me.txtSubgrupo.Text
                    If cadastro.Produtos.GrupoSubgrupo.VerificaProdutoVinculado = True Then
                        MsgBox("Não foi possível excluir grupo " & Me.cmbGrupo.Text & " e subgrupo " & Me.txtSubgrupo.Text & vbNewLine & "Há produtos vinculados ao grupo e subgrupo.", MsgBoxStyle.Exclamation, "Gw")
                        Exit Sub
                    End If
                    cadastro.Produtos.GrupoSubgrupo.Excluir()
                    MsgBox("Registro excluido com sucesso!", MsgBoxStyle.Information, "Gw")
                    Novo()
                End If
            End If

        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the ordering screen as a single reused modal instance. It is centered in Normal state
    ''' and then passed to AjustarTelaCheia. The grid here is not reloaded afterwards.
    ''' </summary>
    Public Sub AbreTelaOrdenacao()
        Try

            If IsNothing(mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao) Then
                mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao = New frm_cadastro_grupo_subgrupo_ordenacao
            End If
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.StartPosition = FormStartPosition.CenterScreen
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.WindowState = FormWindowState.Normal
            cadastro.Operadores.AjustarTelaCheia(mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao)
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.idLojaCadastro = Me.idLojaCadastro
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.NomeOperadorLogado = Me.NomeOperadorLogado
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.CodigoOperadorLogado = Me.CodigoOperadorLogado
            mdl_formularios.form_cadastro_grupo_subgrupo_Ordenacao.ShowDialog()
        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as AbreTelaOrdenacao, for the e-commerce screen. It is also opened with F8, and
    ''' the form does not reload after it closes.
    ''' </summary>
    Public Sub AbreTelaEcommerce()
        Try

            If IsNothing(mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce) Then
                mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce = New frm_cadastro_grupo_subgrupo_ecommerce
            End If
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.StartPosition = FormStartPosition.CenterScreen
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.WindowState = FormWindowState.Normal
            cadastro.Operadores.AjustarTelaCheia(mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce)
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.idLojaCadastro = Me.idLojaCadastro
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.NomeOperadorLogado = Me.NomeOperadorLogado
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.CodigoOperadorLogado = Me.CodigoOperadorLogado
            mdl_formularios.form_cadastro_grupo_subgrupo_ecommerce.ShowDialog()

        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The combo lists the grupo column returned by CarregaComboGrupoEcommerce. It is cleared
    ''' first, so repeated calls do not duplicate entries.
    ''' </summary>
    Public Sub CarregaComboGrupo()
        Try
            Dim dt As New DataTable
            'setando valores
            Me.cmbGrupo.Properties.Items.Clear()
            cadastro.Produtos.GrupoSubgrupo.IdLoja = Me.idLojaCadastro
            dt = cadastro.Produtos.GrupoSubgrupo.CarregaComboGrupoEcommerce()
            With Me
                If dt.Rows.Count > 0 Then
                    For X = 0 To dt.Rows.Count - 1
                        Me.cmbGrupo.Properties.Items.Add(dt.Rows(X).Item("grupo"))
                    Next
                End If
            End With
        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try

    End Sub
    ''' <summary>
    ''' The store id comes from the license's first client entry, not from idLojaCadastro.
    ''' codigoReferencia stays 0 when the event has no saved record, as with access and exit.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = Me.licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = Me.CodigoOperadorLogado
            cadastro.Log.NomeOperador = Me.NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_SUBGRUPO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            Me.utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the store's full grid data and scans it row by row, returning True on the first
    ''' match in either the subgroup or the group column. If the query fails it returns False, so
    ''' Gravar then proceeds with the insert.
    ''' </summary>
    Public Function VerificaSeGrupoSubgrupoExiste(ByVal grupoOuSubgrupo As String, Optional VerificaApenasSubGrupo As Boolean = False) As Boolean
        Try
            Dim dt As New DataTable
            cadastro.Produtos.GrupoSubgrupo.IdLoja = Me.idLojaCadastro

            dt = cadastro.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(Enuns.OrdenacaoCadastrosGerais.GruposSubgruposPorGrupo, False)

            If dt.Rows.Count > 0 Then
                For X = 0 To dt.Rows.Count - 1
                    If VerificaApenasSubGrupo Then
                        If dt.Rows(X).Item("subgrupo") = grupoOuSubgrupo Then
                            Return True
                        End If
                    Else
                        If dt.Rows(X).Item("grupo") = grupoOuSubgrupo Then
                            Return True
                        End If
                    End If
                Next

            End If
            Return False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Checks the group before the subgroup, so only the first empty field is reported and focused.
    ''' </summary>
    Public Function VerificaCampos() As Boolean
        Try

            If Me.cmbGrupo.Text = "" Then
                MsgBox("Insira um nome para o grupo!", MsgBoxStyle.Exclamation, "Gw")
                Me.cmbGrupo.Focus()
                Return False
            End If

            If Me.txtSubgrupo.Text = "" Then
                MsgBox("Insira um nome para o Subgrupo!", MsgBoxStyle.Exclamation, "Gw")
                Me.txtSubgrupo.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.CADASTRO, True)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Because Fechar hides rather than closes the form, this handler runs on every reopen,
    ''' repeating the license check, the access log and the reset.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            Me.NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_grupo_subgrupo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so the instance stays alive for reuse; leaving goes through
        ' Fechar, which only hides the form after the operator confirms.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Me.Fechar()
    End Sub

    ''' <summary>
    ''' F5 (save) and F6 (delete) are gated by the button state, so profile permissions apply to the
    ''' shortcuts too. Esc, F3, F7 and F8 are not gated.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 And Me.btnGravar.Enabled Then
            Me.Gravar()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Fechar()
        End If
        If e.KeyCode = Keys.F6 And Me.btnExcluir.Enabled Then
            Me.Excluir()
        End If
        If e.KeyCode = Keys.F3 Then
            Me.Novo()
        End If
        If e.KeyCode = Keys.F7 Then
            Me.AbreTelaOrdenacao()
        End If
        If e.KeyCode = Keys.F8 Then
            Me.AbreTelaEcommerce()
        End If

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Me.Novo()
    End Sub

    Private Sub grdViewGrupoSubGrupo_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewGrupoSubGrupo.RowClick
        Me.CapturaDadosGrid()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Fechar()

    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Me.Gravar()
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so nothing in this class connects this handler to an event.
    ''' </summary>
    Private Sub cboSubgrupo_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter And Me.btnGravar.Enabled Then
            Me.Gravar()
        End If
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Me.Excluir()
    End Sub

    ''' <summary>
    ''' Enter and F5 both save from the subgroup box. The Me.Enabled check ignores keys while Gravar
    ''' has the form disabled.
    ''' </summary>
    Private Sub txtSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubgrupo.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter And Me.btnGravar.Enabled Then
            Me.Gravar()
        End If

        If e.KeyCode = Keys.F5 And Me.btnGravar.Enabled Then
            Me.Gravar()
        End If


    End Sub

    Private Sub btnOrdenacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdenacao.ItemClick
        AbreTelaOrdenacao()
    End Sub

    Private Sub btnEcommerce_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEcommerce.ItemClick
        AbreTelaEcommerce()
    End Sub

    ''' <summary>
    ''' The Delete key follows the same permission gate as the Excluir button.
    ''' </summary>
    Private Sub grdViewGrupoSubGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupoSubGrupo.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete And Me.btnExcluir.Enabled Then
            Me.Excluir()
        End If
    End Sub

    ''' <summary>
    ''' Runs on key-up so that arrow-key navigation in the grid loads the new row and switches to
    ''' ALTERAR mode, just as a mouse click does.
    ''' </summary>
    Private Sub grdControlgrupoSubgrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlgrupoSubgrupo.KeyUp
        Me.CapturaDadosGrid()
    End Sub
End Class
