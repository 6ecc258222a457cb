' A two-step picker: the operator chooses a group in one grid and then one of that group's
' subgroups in a second grid. The choices are echoed into txtGrupo and txtSubgrupo, and those text
' boxes keep them after the form hides. NovoFormLoad switches the license to the store in
' idLojaCadastro, loads the group grid and then fills the subgroup grid for the focused group.
' Moving through the group grid reloads the subgroup grid, and moving through the subgroup grid
' updates txtSubgrupo. Gravar only hides the form once both text boxes are non-empty.
Option Compare Text

#Region "Imports"

Imports DevExpress.Data
Imports DevExpress.Utils
Imports CytaRio
Imports GwEnum
Imports GwLicenca

#End Region

Public Class frm_cadastro_grupo_subgrupo_selecao
#Region "Objetos"

    ''' <summary>
    ''' Shared query object: its GrupoSubgrupo.IdLoja, and Grupo for subgroups, must be set before
    ''' each CarregaGrupoSubGrupoParaSelecao call, because the loads read them from here.
    ''' </summary>
    Private cadastro As New Operacoes
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' After AlteraDadosEmpresa succeeds, Cliente(0).DadosFiscais.IdLoja supplies the store id for
    ''' every query in this form.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Store to switch to when the form loads; it must be set before NovoFormLoad runs and defaults
    ''' to 0.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    ''' <summary>
    ''' Used only by Novo, to load the operator and check the permission profile.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Columns are built once here rather than on each load, since Fechar hides the instance
    ''' instead of disposing it.
    ''' </summary>
    Sub New()
        InitializeComponent()

        CriaColunasGrids()
    End Sub

#Region "Métodos serão chamados por outros"

    ''' <summary>
    ''' The store switch must come first, because both grid loads read the store id from the license
    ''' afterwards; if it fails, the grids keep whatever they held before.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If

            CarregaGridGrupo()

            grdControlSelecionarSubGrupo.DataSource = Nothing

            txtGrupo.Text = ""
            txtSubgrupo.Text = ""

            grdControlSelecionarGrupo.Focus()

            ' Group text is filled and the subgroup grid loaded for the first focused group, so
            ' the form opens with a selection already shown.
            PreencheTextGrupo()

            CarregaGridSubgrupo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

#End Region

    Sub CriaColunasGrids()
        Try
            ' The field names "grupo" and "subgrupo" must match the columns returned by
            ' CarregaGrupoSubGrupoParaSelecao, because rows are read by these names elsewhere.
            utilitarios.CriaColunaGridGeral(grdViewSelecionarGrupo, grdControlSelecionarGrupo, True, "grupo", "Grupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            grdViewSelecionarGrupo.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewSelecionarSubGrupo, grdControlSelecionarSubGrupo, True, "subgrupo", "Subgrupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, SummaryItemType.Sum, False, True, 0, False)
            grdViewSelecionarSubGrupo.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    Sub CarregaGridGrupo()
        Try
            cadastro.Produtos.GrupoSubgrupo.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            ' The query runs twice: once to test for Nothing, then again to bind. A Nothing result
            ' leaves the previous group list on screen. The first argument is False here and True
            ' in CarregaGridSubgrupo, where Grupo is set beforehand.
            If IsNothing(cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoParaSelecao(False, True)) Then Exit Sub

            grdControlSelecionarGrupo.DataSource = Nothing

            grdControlSelecionarGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoParaSelecao(False, True)

            ' Sorting sits between BeginSort and EndSort so the grid re-sorts in a single pass.
            grdViewSelecionarGrupo.BeginSort()
            grdViewSelecionarGrupo.Columns("grupo").SortOrder = ColumnSortOrder.Ascending
            grdViewSelecionarGrupo.EndSort()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    Sub CarregaGridSubgrupo()
        Try
            ' No focused row, as with an empty group grid, exits before anything is cleared, so
            ' the subgroup grid and txtGrupo stay as they were.
            Dim linha As DataRow = grdViewSelecionarGrupo.GetFocusedDataRow

            If IsNothing(linha) Then Exit Sub

            cadastro.Produtos.GrupoSubgrupo.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)

            cadastro.Produtos.GrupoSubgrupo.Grupo = linha.Item("grupo").ToString

            txtGrupo.Text = ""

            txtGrupo.Text = linha.Item("grupo").ToString

            ' Cleared before the query so that a Nothing result leaves an empty subgroup grid, not
            ' the previous group's subgroups.
            grdControlSelecionarSubGrupo.DataSource = Nothing

            If IsNothing(cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoParaSelecao(True, True)) Then Exit Sub

            grdControlSelecionarSubGrupo.DataSource = Nothing

            grdControlSelecionarSubGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoParaSelecao(True, True)


            grdViewSelecionarSubGrupo.BeginSort()
            grdViewSelecionarSubGrupo.Columns("subgrupo").SortOrder = ColumnSortOrder.Ascending
            grdViewSelecionarSubGrupo.EndSort()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' The form hides rather than closes. Escape, Voltar and FormClosing pass True and wipe the
    ''' selection. Gravar passes False, so the chosen group and subgroup remain in the text boxes.
    ''' </summary>
    Sub Fechar(Optional ByVal limparCampos As Boolean = False)
        Try
            If limparCampos = True Then
                txtGrupo.Text = ""
                txtSubgrupo.Text = ""
                grdControlSelecionarSubGrupo.DataSource = Nothing
            End If

            Me.Hide()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Permission chain: load the operator by code, validate access, then check the profile for
    ''' this screen. Only a failed profile check shows a message; the earlier steps exit silently.
    ''' </summary>
    Sub Novo()
        Try
            cadastro.Operadores.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado

            If Not cadastro.Operadores.CarregaDadosOperador(OpcaoConsultaOPeradorEnum.CODIGO) Then Exit Sub

            If Not cadastro.Operadores.ValidacaoAcesso Then Exit Sub

            cadastro.Operadores.SetorPermissao = GwOffice.EnumGw.DescricaoPerfilEnum.CADASTRO_GRUPO_SUBGRUPO_SELECAO

            If Not cadastro.Operadores.VerificaPerfil(False) Then
                MsgBox("Sem permissão para acessar este fomulário!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If

            ' After the registration screen returns, the group list is reloaded and the selection
            ' reset, so any groups added there appear.
            cadastro.Operadores.AbreTelaCadastroGrupoSubgrupo()

            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            CarregaGridGrupo()

            grdControlSelecionarSubGrupo.DataSource = Nothing

            grdControlSelecionarGrupo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused subgroup row; with no focused row the previous txtSubgrupo value is kept.
    ''' </summary>
    Sub PreencheTextSubGrupo()
        Try
            Dim linha As DataRow = grdViewSelecionarSubGrupo.GetFocusedDataRow

            If IsNothing(linha) Then Exit Sub

            txtSubgrupo.Text = ""
            txtSubgrupo.Text = linha.Item("subgrupo").ToString
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    Sub PreencheTextGrupo()
        Try
            Dim linha As DataRow = grdViewSelecionarGrupo.GetFocusedDataRow

            If IsNothing(linha) Then Exit Sub

            txtGrupo.Text = linha.Item("grupo").ToString
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Option Compare Text affects only case here, so the checks reject just truly empty text. Each
    ''' failure moves focus to the grid that still needs a choice.
    ''' </summary>
    Sub Gravar()
        Try
            If txtGrupo.Text = "" Then
                MsgBox("Selecione um grupo!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                grdControlSelecionarGrupo.Focus()
                Exit Sub
            End If

            If txtSubgrupo.Text = "" Then
                MsgBox("Selecine um subgrupo!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Gw")
                grdControlSelecionarSubGrupo.Focus()
                Exit Sub
            End If

            Fechar()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads subgroups only when the subgroup grid has no rows, then focuses it.
    ''' </summary>
    Sub FocarGridSubgrupo()
        Try
            If Not grdViewSelecionarSubGrupo.RowCount > 0 Then CarregaGridSubgrupo()

            grdControlSelecionarSubGrupo.Focus()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, Nothing, True)
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Windows Forms raises Shown only on the first display, so later re-displays of this hidden
    ''' instance do not pass through here.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_selecao_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Me.Visible = True Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_grupo_subgrupo_selecao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Fechar(True)
    End Sub

    ''' <summary>
    ''' F5 saves, Escape closes and clears the selection, and F3 opens group/subgroup registration.
    ''' </summary>
    Private Sub frm_cadastro_grupo_subgrupo_selecao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then Gravar()

        If e.KeyCode = Keys.Escape Then Fechar(True)

        If e.KeyCode = Keys.F3 Then Novo()
    End Sub

#Region "Botões"

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar(True)
    End Sub

#End Region

#Region "Grids"

#Region "Eventos Grid Grupo"

    Private Sub grdViewSelecionarGrupo_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewSelecionarGrupo.RowClick
        CarregaGridSubgrupo()
    End Sub

    ''' <summary>
    ''' Returning to the group grid blanks the subgroup choice, so Gravar cannot accept a subgroup
    ''' from an earlier group.
    ''' </summary>
    Private Sub grdViewSelecionarGrupo_GotFocus(sender As Object, e As EventArgs) Handles grdViewSelecionarGrupo.GotFocus
        txtSubgrupo.Text = ""
    End Sub

    ''' <summary>
    ''' KeyUp fires after the focused row has moved, so CarregaGridSubgrupo sees the newly focused
    ''' group.
    ''' </summary>
    Private Sub grdViewSelecionarGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSelecionarGrupo.KeyUp
        If e.KeyCode = Keys.Up Then CarregaGridSubgrupo()

        If e.KeyCode = Keys.Down Then CarregaGridSubgrupo()
    End Sub

    ''' <summary>
    ''' Right, Enter and Tab jump to the subgroup grid. Handled stops the grid's own navigation for
    ''' these keys.
    ''' </summary>
    Private Sub grdViewSelecionarGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSelecionarGrupo.KeyDown
        If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Enter Then
            grdControlSelecionarSubGrupo.Focus()
            e.Handled = True
        End If

        If e.KeyCode = Keys.Tab Then
            grdControlSelecionarSubGrupo.Focus()
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Eventos Grid Subgrupo"

    Private Sub grdViewSelecionarSubGrupo_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewSelecionarSubGrupo.RowClick
        PreencheTextSubGrupo()
    End Sub

    ''' <summary>
    ''' A double-click confirms the subgroup, since RowClick has already filled txtSubgrupo.
    ''' </summary>
    Private Sub grdViewSelecionarSubGrupo_DoubleClick(sender As Object, e As EventArgs) Handles grdViewSelecionarSubGrupo.DoubleClick
        Gravar()
    End Sub

    Private Sub grdViewSelecionarSubGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSelecionarSubGrupo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then PreencheTextSubGrupo()
    End Sub

    ''' <summary>
    ''' Entering the subgroup grid by keyboard selects its focused row at once, so Enter can save
    ''' without a row click.
    ''' </summary>
    Private Sub grdViewSelecionarSubGrupo_GotFocus(sender As Object, e As EventArgs) Handles grdViewSelecionarSubGrupo.GotFocus
        PreencheTextSubGrupo()
    End Sub

    ''' <summary>
    ''' Left and Tab go back to the group grid; Enter confirms through Gravar.
    ''' </summary>
    Private Sub grdViewSelecionarSubGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSelecionarSubGrupo.KeyDown
        If e.KeyCode = Keys.Left Then
            grdControlSelecionarGrupo.Focus()
            e.Handled = True
        End If

        If e.KeyCode = Keys.Enter Then Gravar()

        If e.KeyCode = Keys.Tab Then
            grdControlSelecionarGrupo.Focus()
            e.Handled = True
        End If
    End Sub

#End Region

#End Region

#End Region

End Class
