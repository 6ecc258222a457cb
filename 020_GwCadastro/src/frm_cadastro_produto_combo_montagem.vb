' Option Compare Text makes every String "=" and "<>" in this form case-insensitive, which decides
' whether a typed category counts as existing. The form maintains combo-assembly entries: a title,
' a category under it, a minimum quantity and the products linked to that pair. The user drills
' down from a group grid to a subgroup grid to a checkbox product grid. Gravar inserts the checked
' products or rewrites the linked ones, then saves the order of categories and items. Every read
' and write goes through one shared cadastro.Produtos object, and each write is repeated for the
' extra stores returned by MultilojaSelecao.
Option Compare Text
Imports CytaRio
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports GwUtil
Imports GwLicenca.Gw
''' <summary>
''' Besides the designer-built controls, the class relies on the field acaoFormulario, set only by
''' AcoesBotoesFormulario and read by Gravar, Novo and VerificaPermissoes to tell insert, update and
''' idle apart.
''' </summary>
Public Class frm_cadastro_produto_combo_montagem
    'utilitarios
    Private utilitarios As New Funcoes
    ''' <summary>
    ''' One Operacoes instance serves every call. Its Produtos, Log and Operadores members carry
    ''' request values (IdLoja, title, category, product code) as properties. Whatever one routine
    ''' leaves there is what the next call sees unless it is reassigned, so each routine sets the
    ''' values it needs right before calling.
    ''' </summary>
    Private cadastro As New Operacoes
    ''' <summary>
    ''' NovoFormLoad fills this object through ObterDadosLicenca and AlteraDadosEmpresa. After that,
    ''' Cliente(0).DadosFiscais gives the store id used for loading lists, for logging and as the
    ''' fallback write store.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' This is the store that writes target first. A value of 0 or less makes Gravar, Excluir and
    ''' the save routines replace it with the licensed store's id, and that value then stays for the
    ''' life of this form instance.
    ''' </summary>
    Public IdLojaCadastro As Integer = 0
    ''' <summary>
    ''' This code and the name below are sent to Produtos and Operadores before writes and are
    ''' written into every log message.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String
    'perfil de acesso
    Public PerfilGravar As Boolean = False
    ''' <summary>
    ''' PerfilGravar, PerfilEditar and PerfilExcluir are read only by VerificaPermissoes. They can
    ''' disable the save and delete buttons but never enable them.
    ''' </summary>
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    ''' <summary>
    ''' This is passed as the first argument to MultilojaSelecao, which returns the additional
    ''' stores that every insert, update, delete and reorder is repeated on.
    ''' </summary>
    Public PerfilLogado As String = ""
    'acoes
    Private acaoFormulario As OperacoesFormularioEnum
    'rotinas de inicializacao do formulario
    Public Sub New()
        ' Esta chamada é necessária para o designer do Windows Form.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaColunasGrid()
    End Sub
    ''' <summary>
    ''' This is public, and the Shown handler also calls it. It must run before the form is usable
    ''' because it selects the store in licenca. The subgroup grid is loaded after the group grid
    ''' because it reads the group grid's focused row. It ends by clearing the fields and entering
    ''' CANCELAR, so the inputs stay locked until Novo.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()
            ' If the licensed company cannot be switched to IdLojaCadastro, the routine stops
            ' before logging or loading, and the grids and combos keep their previous contents.
            If Not (licenca.AlteraDadosEmpresa(IdLojaCadastro)) Then
                MsgBox("Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            'log
            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de combo montagem.", OperacoesFormularioEnum.ACESSO)
            'nome fantasia
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            'combos
            CarregaComboTitulo()
            'grids
            CarregaGridGrupo()
            ' When the group list is empty, or no row is focused, this call does nothing and the
            ' subgroup grid stays as it was.
            CarregaGridSubGrupo()
            LimparCampos()
            'botoes
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The routine only asks and hides while the form is visible. MsgBoxStyle.DefaultButton2 makes
    ''' "No" the default answer, so pressing Enter or Escape on the prompt does not leave the form.
    ''' The exit is logged before hiding.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    'log
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro de combo montagem.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This is called once from the constructor. The field names given here ("grupo", "subgrupo",
    ''' "codigo", "descricao", "codigo_master", "descricao_produto") must match the columns of the
    ''' DataTables bound later, or the columns show empty.
    ''' </summary>
    Public Sub CriaColunasGrid()
        Try
            'grupos
            utilitarios.CriaColunaGridGeral(grdViewGrupo, grdControlGrupo, True, "grupo", "Nome Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewGrupo.BestFitColumns()
            'subgrupos
            utilitarios.CriaColunaGridGeral(grdViewSubGrupo, grdControlSubGrupo, True, "subgrupo", "Nome Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", False, 0.0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSubGrupo.BestFitColumns()
            'produtos selecao
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutoSelecao.BestFitColumns()
            'produtos vinculados
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, True, "codigo_master", "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0.0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutoVinculado.BestFitColumns()
            ' The linked-products view gets drag-and-drop through the DragDropBehavior registered
            ' on BehaviorManager1, with shared handlers from mdl_eventos_form. The visible row
            ' order of this grid is what GravarOrdemItensTituloMontagem later stores.
            Dim behavior_Entrada As DevExpress.Utils.DragDrop.DragDropBehavior = Me.BehaviorManager1.GetBehavior(Of DevExpress.Utils.DragDrop.DragDropBehavior)(Me.grdViewProdutoVinculado)
            AddHandler behavior_Entrada.DragDrop, AddressOf mdl_eventos_form.Global_Behavior_DragDrop
            AddHandler behavior_Entrada.DragOver, AddressOf mdl_eventos_form.Global_Behavior_DragOver
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This loads the group list for the licensed store. It clears DataSource before assigning so
    ''' the grid drops the old binding and rebuilds from the new table, then refits the column
    ''' widths.
    ''' </summary>
    Public Sub CarregaGridGrupo()
        Try
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
            grdControlGrupo.DataSource = Nothing
            grdControlGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(False, True)
            grdViewGrupo.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    Public Sub CarregaGridSubGrupo()
        Try
            ' The routine runs only when the group grid has rows and a focused row. The subgroup
            ' query is filtered by that row's "grupo" value and the licensed store.
            If grdViewGrupo.RowCount > 0 Then
                Dim dr As DataRow = grdViewGrupo.GetFocusedDataRow()
                If IsNothing(dr) Then
                    Exit Sub
                End If
                cadastro.Produtos.GrupoSubgrupo.Grupo = dr("grupo").ToString
                cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
                grdControlSubGrupo.DataSource = Nothing
                grdControlSubGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True, True)
                grdViewSubGrupo.BestFitColumns()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This loads the products of the focused subgroup into the selection grid. It switches the
    ''' view to checkbox row selection each time, so GetSelectedRows in GravarProdutosComboMontagem
    ''' returns exactly the checked products.
    ''' </summary>
    Public Sub CarregaGridProdutoSelecao()
        Try
            Dim dr As DataRow = grdViewSubGrupo.GetFocusedDataRow()
            If IsNothing(dr) Then
                Exit Sub
            End If
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
            cadastro.Produtos.DadosGerais.SubGrupo = dr("subgrupo").ToString
            grdViewProdutoSelecao.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoSelecao.Columns("codigo").View.OptionsSelection.MultiSelect = True
            grdControlProdutoSelecao.DataSource = Nothing
            ' When CarregaProdutosPeloSubGrupo returns False, DtProdutosPesquisa is not bound, and
            ' the grid stays empty because DataSource was cleared just above.
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(TipoConexaoBancoDados.SERVIDOR, OrdenacaoProduto.CODIGO, True, True, False) Then
                grdControlProdutoSelecao.DataSource = cadastro.Produtos.DtProdutosPesquisa
            End If
            grdViewProdutoSelecao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This is the single save entry point, used by the F5 key and the save button. It validates,
    ''' resolves the store, fills the title, category and quantity into DadosGerais, and fetches the
    ''' extra stores. It then updates or inserts, saves the category order and the item order for
    ''' every store, and reloads the screen. Any failure inside a helper makes that helper return
    ''' False and ends the save without the reloads.
    ''' </summary>
    Public Sub Gravar()
        Try
            If ValidaCampos() = False Then
                Exit Sub
            End If
            Dim mensagem As String = "gravado"
            If IdLojaCadastro <= 0 Then IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            ' ValidaCampos has already rejected an empty title or category, so both assignments
            ' always run here. The accents are removed with the same RemoveAcentuacao arguments
            ' used when loading, so the stored names match the names used in lookups.
            If cmbTitulo.Text <> "" Then
                cadastro.Produtos.DadosGerais.ComboTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)
            End If
            If cmbCategoria.Text <> "" Then
                cadastro.Produtos.DadosGerais.ComboCategoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0L, False, False, False, False, False)
            End If
            ' An empty or zero quantity is stored as 1. For example, "" or "0" gives ComboQtd = 1,
            ' and "4" gives 4. A non-numeric value makes CInt throw, and the outer Catch logs the
            ' error without saving.
            If txtQtdMinima.Text = "" Or txtQtdMinima.Text = "0" Then
                cadastro.Produtos.DadosGerais.ComboQtd = 1
            Else
                cadastro.Produtos.DadosGerais.ComboQtd = CInt(txtQtdMinima.Text)
            End If
            'carrega dados para multiloja
            cadastro.Operadores.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
            cadastro.Operadores.CodigoOperador = CodigoOperadorLogado
            cadastro.Operadores.NomeCompleto = NomeOperadorLogado
            ' The returned list holds the extra stores only. Each write below first targets
            ' IdLojaCadastro and then loops over this list, setting cadastro.Produtos.IdLoja to
            ' each entry.
            Dim dr As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)
            'UPDATE
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR And grdViewProdutoVinculado.RowCount > 0 Then
                ' The update path needs both ALTERAR mode and at least one linked row. ALTERAR
                ' with an empty linked grid falls through to the insert path. Answering No here
                ' leaves before anything is written.
                If MsgBox("Deseja alterar dados da categoria de combo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
                mensagem = "atualizado"
                'cadastra novos produtos, caso tenham sido selecionados antes do clique no botao 'alterar'
                If grdViewProdutoSelecao.SelectedRowsCount > 0 Then
                    ' Products checked in the selection grid are inserted first, so they are not
                    ' lost when the user is in update mode. AtualizaProdutosComboMontagem then
                    ' rewrites every linked row.
                    If GravarProdutosComboMontagem(dr) = False Then Exit Sub
                End If
                If AtualizaProdutosComboMontagem(dr) = False Then Exit Sub
            Else
                'insere novos produtos
                If GravarProdutosComboMontagem(dr) = False Then Exit Sub
            End If
            'grava a ordem dos titulos da combo montagem
            GravarOrdemTítulosComboMontagem(dr)
            ' The first call saves the item order under whatever IdLoja the preceding routines
            ' left. The loop then repeats it for each extra store and leaves IdLoja on the last
            ' one, until CarregaGridOrdem below resets it to the licensed store.
            GravarOrdemItensTituloMontagem()
            'ordena tambem para as demais empresas selecionadas na multiloja
            For Each loja As gw_perfil_empresas In dr
                cadastro.Produtos.IdLoja = loja.idloja
                GravarOrdemItensTituloMontagem()
            Next
            ' The reload order matters. The ordering tiles are rebuilt first, then the product
            ' list of the still-focused subgroup. CarregaCampos runs last, so it sees the
            ' refreshed category list and switches to ALTERAR, reloading the linked products.
            CarregaGridOrdem()
            CarregaGridProdutoSelecao()
            CarregaCampos()
            MsgBox("Grupo " & mensagem & " com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This binds DtProdutosMontagem exactly as the last CarregaDadosComboMontagem(False) call left
    ''' it. It sets no store or filter itself, so it is only useful right after that load, as
    ''' CarregaCampos does.
    ''' </summary>
    Public Sub CarregaGridProdutosVinculados()
        Try
            grdControlProdutoVinculado.DataSource = Nothing
            grdViewProdutoVinculado.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoVinculado.Columns("codigo_master").View.OptionsSelection.MultiSelect = True
            grdControlProdutoVinculado.DataSource = cadastro.Produtos.DtProdutosMontagem
            grdViewProdutoVinculado.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The title list is rebuilt from ListaDeTitulosComboMontagem after
    ''' CarregaDadosComboMontagem(True) for the licensed store. When that call returns False the
    ''' list is left empty. The typed title text is not cleared here.
    ''' </summary>
    Public Sub CarregaComboTitulo()
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
            cmbTitulo.Properties.Items.Clear()
            If cadastro.Produtos.CarregaDadosComboMontagem(True) Then
                cmbTitulo.Properties.Items.AddRange(cadastro.Produtos.ListaDeTitulosComboMontagem)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' With a title typed, this reloads that title's categories into cmbCategoria. With no title,
    ''' it empties both the list and the text, so a category cannot stay attached to a removed
    ''' title.
    ''' </summary>
    Public Sub CarregaComboCategoria()
        Try
            If cmbTitulo.Text <> "" Then
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
                cadastro.Produtos.DadosGerais.ComboTitulo = (utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False))
                cmbCategoria.Properties.Items.Clear()
                ' Only the ListaDeCategoriaComboMontagem property is used here. CarregaGridOrdem
                ' uses the same call's return value as a data source instead.
                cadastro.Produtos.CarregaCategoriaCombo()
                If cadastro.Produtos.ListaDeCategoriaComboMontagem.Count > 0 Then
                    cmbCategoria.Properties.Items.AddRange(cadastro.Produtos.ListaDeCategoriaComboMontagem)
                End If
            Else
                cmbCategoria.Properties.Items.Clear()
                cmbCategoria.Text = ""
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This resets the title, category, quantity and the three lower grids. The group and subgroup
    ''' grids keep their data and focus. The integer 1 is converted to the text "1".
    ''' </summary>
    Public Sub LimparCampos()
        Try
            cmbTitulo.Text = ""
            txtQtdMinima.Text = 1
            cmbCategoria.Text = ""
            grdControlProdutoVinculado.DataSource = Nothing
            grdControlProdutoSelecao.DataSource = Nothing
            grdControlOrdenacaoCombo.DataSource = Nothing
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This decides between insert and update by looking up the typed category in the combo's list.
    ''' Under Option Compare Text, "bebidas" matches a listed "Bebidas". A match selects ALTERAR and
    ''' loads the stored quantity and linked products. No match selects INSERIR and empties both
    ''' product grids, so a new category starts with nothing linked and no stale checks.
    ''' </summary>
    Public Sub CarregaCampos()
        Try
            Dim achou As Boolean = False
            'vai verificar pra saber se vai inserir ou alterar
            For Each categoriaAtual As String In cmbCategoria.Properties.Items
                If categoriaAtual = cmbCategoria.Text Then
                    achou = True
                    Exit For
                End If
            Next
            If achou Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                txtQtdMinima.Text = 1
                grdControlProdutoSelecao.DataSource = Nothing
                grdControlProdutoVinculado.DataSource = Nothing
                Exit Sub
            End If
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
            cadastro.Produtos.DadosGerais.ComboTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Produtos.DadosGerais.ComboCategoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0L, False, False, False, False, False)
            ' The lookup uses the licensed store and the accent-free title and category. When it
            ' returns False, the quantity box and the linked grid keep their current values.
            If cadastro.Produtos.CarregaDadosComboMontagem(False) Then
                txtQtdMinima.Text = cadastro.Produtos.DadosGerais.ComboQtd
                CarregaGridProdutosVinculados()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Accepted keys are Chr(48) to Chr(57), which are the digits 0 to 9, and Chr(8), which is
    ''' backspace. CampoMoeda also allows ",". For example, "7" passes and "a" is overwritten. In
    ''' this form the routine is only called with CampoMoeda False, from txtQtdMinima.
    ''' </summary>
    Public Sub PermiteApenasNumerosEBackSpace(ByVal e As KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            'vai aceitar numeros?
            If CampoMoeda Then
                'aceita numeros, backspace, virgula?
                If ((e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) And e.KeyChar <> ",") Then
                    e.KeyChar = ""
                End If
                Exit Sub
            End If
            'somente numeros e backspace
            If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> Chr(8) Then
                e.KeyChar = ""
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The chosen mode is stored in acaoFormulario before the controls change, because Gravar, Novo
    ''' and VerificaPermissoes branch on it. INSERIR and ALTERAR differ only in the save caption and
    ''' icon and in enabling delete. Neither edit mode changes cmbTitulo. CANCELAR locks all inputs,
    ''' including the title.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & ControlChars.NewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & ControlChars.NewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    cmbCategoria.Enabled = True
                    txtQtdMinima.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubGrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & ControlChars.NewLine & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & ControlChars.NewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    cmbCategoria.Enabled = True
                    txtQtdMinima.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubGrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & ControlChars.NewLine & "(F3)"
                    btnGravar.Enabled = False
                    btnGravar.Caption = "Inserir" & ControlChars.NewLine & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnExcluir.Enabled = False
                    cmbTitulo.Enabled = False
                    cmbCategoria.Enabled = False
                    txtQtdMinima.Enabled = False
                    grdControlGrupo.Enabled = False
                    grdControlSubGrupo.Enabled = False
                    grdControlProdutoSelecao.Enabled = False
                    grdControlProdutoVinculado.Enabled = False
            End Select
            ' Permissions are checked last so they can override the enables set above. They can
            ' only switch the buttons off.
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' F3 and the Novo button toggle the form. From INSERIR or ALTERAR it returns to CANCELAR and
    ''' clears the fields. From any other mode it enters INSERIR, clears the fields, and unlocks and
    ''' focuses the title, which AcoesBotoesFormulario itself never enables.
    ''' </summary>
    Public Sub Novo()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
                LimparCampos()
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                LimparCampos()
                cmbTitulo.Enabled = True
                cmbTitulo.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' A missing insert right disables saving only in INSERIR mode, and a missing edit right only
    ''' in ALTERAR mode. A missing delete right disables deleting in every mode.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            If PerfilGravar = False And acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                btnGravar.Enabled = False
            End If
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                btnGravar.Enabled = False
            End If
            If PerfilExcluir = False Then
                btnExcluir.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This deletes the checked rows of the linked grid from every store. The first check on
    ''' btnExcluir.Enabled also covers the F6 and Delete keys, which call this directly. The same
    ''' routine removes a whole category: when the title has one category left and every row is
    ''' checked, it first asks VerificaProdutoVinculadoAoCombo. If that returns True, nothing is
    ''' deleted.
    ''' </summary>
    Public Sub Excluir()
        Try
            If Not btnExcluir.Enabled Then
                Exit Sub
            End If
            Dim nomeClasse As String = "Produto(s)"
            If grdViewProdutoVinculado.RowCount <= 0 Then
                MsgBox("Nenhum produto na lista para ser excluído!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If
            Dim linhas() As Integer = grdViewProdutoVinculado.GetSelectedRows
            If linhas.Count <= 0 Then
                MsgBox("Selecione pelo menos um produto para ser excluido!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If
            If (MsgBox("Deseja excluir " & nomeClasse & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)) = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim dr As DataRow
            If IdLojaCadastro <= 0 Then IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.DadosGerais.ComboTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)
            cadastro.Produtos.DadosGerais.ComboCategoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0L, False, False, False, False, False)
            'verifica quantas categorias ha no combo montagem
            cadastro.Produtos.CarregaCategoriaCombo()
            ' When the title has more than one category, the usage check is skipped and the
            ' message keeps saying "Produto(s)". For example, a title with one category and three
            ' linked rows, all three checked, is treated as a category delete. With only two of
            ' the rows checked it is a product delete.
            If cadastro.Produtos.ListaDeCategoriaComboMontagem.Count > 1 Then
            ElseIf linhas.Count = grdViewProdutoVinculado.RowCount Then
                'verifica se o item analisado esta sendo usando por alguma outra classe
                If cadastro.Produtos.VerificaProdutoVinculadoAoCombo() Then
                    MsgBox("Não foi possível excluir este grupo! Há produtos usando este grupo.", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
                nomeClasse = "Categoria"
            End If
            'barra de progresso
            pgbCombo.Maximum = linhas.Count
            pgbCombo.Minimum = 0
            pgbEditCombo.EditWidth = 300
            pgbEditCombo.AutoFillWidth = True
            pgbEditCombo.Visibility = BarItemVisibility.Always
            lblStatus.Visibility = BarItemVisibility.Always
            ' The form is disabled while rows are processed. Application.DoEvents keeps the
            ' progress bar painting, and the key handlers return early while Me.Enabled is False.
            ' Every exit path below re-enables the form and hides the progress items.
            Me.Enabled = False
            'carrega dados para multiloja
            Dim lojas As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)
            ' Each checked row is deleted from IdLojaCadastro first and then from each extra
            ' store, after which IdLoja is reset. The rethrow sends a failure in any store to the
            ' outer Catch. Rows already processed stay deleted, and the remaining rows are
            ' skipped.
            For i As Integer = 0 To linhas.Length - 1
                Dim codigoCheck As Integer = grdViewProdutoVinculado.RowCount()
                dr = grdViewProdutoVinculado.GetDataRow(linhas(i))
                If IsNothing(dr) Then
                    MessageBox.Show("Não foi possível obter dados da linha selecionada! Referência de objeto não encontrado.", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Enabled = True
                    pgbEditCombo.Visibility = BarItemVisibility.Never
                    lblStatus.Visibility = BarItemVisibility.Never
                    Exit Sub
                Else
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    cadastro.Produtos.DadosGerais.CodigoProduto = dr("codigo_master")
                    cadastro.Produtos.ExcluirComboMontagem()
                    'faz a exclusão tambem para as outras lojas selecionadas na multiloja
                    Try
                        For lojaAtual As Long = 0 To lojas.Count - 1
                            cadastro.Produtos.IdLoja = lojas(lojaAtual).idloja
                            cadastro.Produtos.ExcluirComboMontagem()
                        Next
                    Catch ex As System.Exception
                        Throw
                    End Try
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                End If
                pgbEditCombo.EditValue = i + 1
                Application.DoEvents()
            Next
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            ' The title and category lists are reloaded while the old texts are still set, so
            ' CarregaCampos sees whether the category survived. The texts and the ordering tiles
            ' are then cleared and the form returns to CANCELAR, so the user starts over from
            ' Novo.
            CarregaComboTitulo()
            CarregaComboCategoria()
            CarregaCampos()
            cmbCategoria.Text = ""
            cmbTitulo.Text = ""
            grdControlOrdenacaoCombo.DataSource = Nothing
            MsgBox(nomeClasse & " excluido(s) com sucesso!", MsgBoxStyle.Information, "Gw")
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' This fills the ordering tile view with the categories of the typed title, each tile carrying
    ''' "nome_categoria". Drag and multi-select are switched on so the tiles can be reordered.
    ''' GravarOrdemTítulosComboMontagem stores their positions. With an empty title the view is
    ''' emptied.
    ''' </summary>
    Public Sub CarregaGridOrdem()
        Try
            If cmbTitulo.Text <> "" Then
                grdControlOrdenacaoCombo.DataSource = Nothing
                grdViewOrdenacaoCombo.OptionsSelection.MultiSelect = True
                grdViewOrdenacaoCombo.OptionsDragDrop.AllowDrag = True
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja()
                cadastro.Produtos.DadosGerais.ComboCategoria = utilitarios.RemoveAcentuacao(cmbCategoria.Text, False, True, 0L, False, False, False, False, False)
                cadastro.Produtos.DadosGerais.ComboTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)
                grdControlOrdenacaoCombo.DataSource = cadastro.Produtos.CarregaCategoriaCombo()
            Else
                grdControlOrdenacaoCombo.DataSource = Nothing
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Every tile is selected, then each tile's position i in the array from GetSelectedRows is
    ''' saved as ComboTituloOrdenacao. For example, three tiles A, B and C are stored as 0, 1 and 2.
    ''' Each position is written for IdLojaCadastro and then for each extra store. All log entries
    ''' of one call share a single transaction id. The routine does nothing when no tiles are
    ''' loaded.
    ''' </summary>
    Public Sub GravarOrdemTítulosComboMontagem(ByVal lojas As List(Of gw_perfil_empresas))
        Try
            Dim log_idtransacao As Integer = 0
            Dim log_iditem As Integer = 0
            Dim linhas() As Integer
            Dim dr As DataRow
            If grdViewOrdenacaoCombo.RowCount <= 0 Then Exit Sub
            'seleciona todos
            grdViewOrdenacaoCombo.SelectAll()
            linhas = grdViewOrdenacaoCombo.GetSelectedRows
            If linhas.Count > 0 Then
                'barra de progresso
                pgbCombo.Maximum = linhas.Count
                pgbCombo.Minimum = 0
                pgbEditCombo.AutoFillWidth = True
                pgbEditCombo.EditWidth = 300
                pgbEditCombo.Visibility = BarItemVisibility.Always
                lblStatus.Caption = "Aguarde gravando produtos..."
                lblStatus.Visibility = BarItemVisibility.Always
                'gera um codigo de transacao para gravar no log
                log_idtransacao = cadastro.Log.GerarCodigoTransacao()
                If IdLojaCadastro <= 0 Then IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
                Me.Enabled = False
                'barra de progresso
                pgbCombo.Maximum = linhas.Count
                pgbCombo.Minimum = 0
                lblStatus.Caption = "Aguarde Gravando Ordem dos Títulos..."
                cadastro.Produtos.DadosGerais.ComboTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)
                For i As Integer = 0 To linhas.Count - 1
                    dr = grdViewOrdenacaoCombo.GetDataRow(linhas(i))
                    cadastro.Produtos.DadosGerais.ComboCategoria = dr("nome_categoria").ToString()
                    cadastro.Produtos.DadosGerais.ComboTituloOrdenacao = i
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    ' Only the primary store's return value is kept, as the log item id. The
                    ' values returned for the extra stores are discarded.
                    log_iditem = cadastro.Produtos.GravaOrdemComboMontagem()
                    'grava a orcem para as demais lojas selecionadasna multiloja
                    For lojaAtual As Long = 0 To lojas.Count - 1
                        cadastro.Produtos.IdLoja = CInt(lojas(lojaAtual).idloja)
                        cadastro.Produtos.GravaOrdemComboMontagem()
                    Next
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    'log
                    GravarLog("O operador " & NomeOperadorLogado & " alterou a ordem para a categoria de combo " & dr("nome_categoria").ToString(), OperacoesFormularioEnum.ALTERAR, log_iditem, log_idtransacao)
                    ' The progress value counts categories, not stores, so with two categories and
                    ' three extra stores the bar still ends at 2.
                    pgbEditCombo.EditValue = i + 1
                    Application.DoEvents()
                Next
                Me.Enabled = True
                pgbEditCombo.Visibility = BarItemVisibility.Never
                lblStatus.Visibility = BarItemVisibility.Never
                CarregaComboCategoria()
                CarregaGridOrdem()
            End If
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
        Catch ex As Exception
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The order of the linked products is saved per row id. GetVisibleIndex turns each row handle
    ''' into its on-screen position, so the row shown first after a drag gets 0 whatever its handle.
    ''' The routine does not set a store; it writes to the current cadastro.Produtos.IdLoja, so
    ''' callers set that value first.
    ''' </summary>
    Public Sub GravarOrdemItensTituloMontagem()
        Try
            Dim linhas() As Integer
            Dim dr As DataRow
            grdViewProdutoVinculado.SelectAll()
            linhas = grdViewProdutoVinculado.GetSelectedRows()
            grdControlProdutoVinculado.Enabled = False
            For Each linhaAtual As Integer In linhas
                dr = grdViewProdutoVinculado.GetDataRow(linhaAtual)
                Dim indexCorrigido As Integer = grdViewProdutoVinculado.GetVisibleIndex(linhaAtual)
                cadastro.Produtos.GravarOrdemItemMontagem(CInt(dr("id")), indexCorrigido)
            Next
            grdControlProdutoVinculado.Enabled = True
            ' Clearing the selection afterwards leaves no rows checked. Otherwise, Excluir, which
            ' acts on GetSelectedRows of this grid, would find every row still marked.
            grdViewProdutoVinculado.ClearSelection()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing a tile copies its "nome_categoria" into the category box. The grids are not
    ''' reloaded here.
    ''' </summary>
    Public Sub PreencheComboTituloNoclique()
        Try
            Dim dr As DataRow
            dr = grdViewOrdenacaoCombo.GetFocusedDataRow()
            If IsNothing(dr) Then Exit Sub
            cmbCategoria.Text = dr("nome_categoria").ToString()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' Entries are always recorded against the licensed store, not IdLojaCadastro, under the
    ''' CADASTRO_GRUPO_MONTAGEM sector. The reference code and transaction id default to 0. Batch
    ''' routines pass the product code and one id from GerarCodigoTransacao, so all entries of one
    ''' batch carry the same transaction id.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_MONTAGEM
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Sub
    ''' <summary>
    ''' The title is checked before the category, so only one message appears per attempt. A missing
    ''' title also unlocks the title box, since CANCELAR or the category's GotFocus may have
    ''' disabled it. If an exception occurs, the function returns the default value False, so Gravar
    ''' stops.
    ''' </summary>
    Public Function ValidaCampos() As Boolean
        Try
            If cmbTitulo.Text = "" Then
                MsgBox("Insira um título para a montagem de combo!", MsgBoxStyle.Exclamation, "Gw")
                cmbTitulo.Enabled = True
                cmbTitulo.Focus()
                Return False
            End If
            If cmbCategoria.Text = "" Then
                MsgBox("Insira uma descrição para a categoria!", MsgBoxStyle.Exclamation, "Gw")
                cmbCategoria.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
        End Try
    End Function
    ''' <summary>
    ''' This is called only from Gravar, after the title, category and quantity are in DadosGerais.
    ''' It returns False without a message when saving is disabled by mode or permission, and with a
    ''' message when nothing is checked. For example, two checked products and one extra store give
    ''' four GravaComboMontagem calls and two log entries. The title and category lists are reloaded
    ''' at the end so a new pair appears in them.
    ''' </summary>
    Public Function GravarProdutosComboMontagem(ByVal lojas As List(Of gw_perfil_empresas)) As Boolean
        Try
            If btnGravar.Enabled = False Then Return False
            Dim log_idtransacao As Integer = 0
            Dim dr As DataRow
            'verifica se o usuario marcou pelo menosum produto
            Dim linhas() As Integer = grdViewProdutoSelecao.GetSelectedRows
            If linhas.Count <= 0 Then
                MsgBox("Selecione pelo menos um produto para gravação!", MsgBoxStyle.Exclamation, "Gw")
                grdControlProdutoSelecao.Focus()
                Return False
            End If
            'barra de progresso
            pgbCombo.Maximum = linhas.Count
            pgbCombo.Minimum = 0
            pgbEditCombo.AutoFillWidth = True
            pgbEditCombo.EditWidth = 300
            pgbEditCombo.Visibility = BarItemVisibility.Always
            lblStatus.Caption = "Aguarde gravando produtos..."
            lblStatus.Visibility = BarItemVisibility.Always
            'gera um codigo de transacao para gravar no log
            log_idtransacao = cadastro.Log.GerarCodigoTransacao()
            'se for zero é a primeira loja(principal ou principal selecionada na multiloja)
            If IdLojaCadastro <= 0 Then IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja()
            Me.Enabled = False
            For i As Integer = 0 To linhas.Count - 1
                dr = grdViewProdutoSelecao.GetDataRow(linhas(i))
                'define os dados para gravação
                cadastro.Produtos.IdLoja = IdLojaCadastro
                ' The selection grid supplies "codigo" and "descricao". The update path reads the
                ' linked grid's "codigo_master" and "descricao_produto" instead.
                cadastro.Produtos.DadosGerais.CodigoProduto = dr("codigo")
                cadastro.Produtos.DadosGerais.DescricaoProduto = dr("descricao").ToString()
                'grava na loja principal
                cadastro.Produtos.GravaComboMontagem()
                'grava tambem para as demais empresas(lojas secundarias) selecionadas na multiloja
                For lojaAtual As Long = 0 To lojas.Count - 1
                    cadastro.Produtos.IdLoja = lojas(lojaAtual).idloja
                    cadastro.Produtos.GravaComboMontagem()
                Next
                cadastro.Produtos.IdLoja = IdLojaCadastro
                'log
                GravarLog("O produto " & dr("descricao").ToString & " foi gravado para o título de montagem de combo " & cmbTitulo.Text & ", pelo operador " & NomeOperadorLogado, OperacoesFormularioEnum.INSERIR, CInt(dr("codigo")), log_idtransacao)
                ' The progress value advances once per product, after all of that product's stores
                ' are written.
                pgbEditCombo.EditValue = i + 1
                Application.DoEvents()
            Next
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            CarregaComboTitulo()
            CarregaComboCategoria()
            Return True
        Catch ex As Exception
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Every row of the linked grid is selected and sent again through GravaComboMontagem for
    ''' IdLojaCadastro and each extra store, using the DadosGerais values Gravar set. An empty
    ''' linked grid returns False with a message before the progress bar or the transaction id is
    ''' created.
    ''' </summary>
    Public Function AtualizaProdutosComboMontagem(ByVal lojas As List(Of gw_perfil_empresas)) As Boolean
        Try
            Dim log_idtransacao As Integer = 0
            Dim dr As DataRow
            'verifica se ha itens no grid itens vinculados
            If grdViewProdutoVinculado.RowCount <= 0 Then
                MsgBox("Não há produtos na categoria para serem atualizados!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            grdViewProdutoVinculado.SelectAll()
            Dim linhas() As Integer = grdViewProdutoVinculado.GetSelectedRows
            'barra de progresso
            pgbCombo.Maximum = linhas.Count
            pgbCombo.Minimum = 0
            pgbEditCombo.AutoFillWidth = True
            pgbEditCombo.EditWidth = 300
            pgbEditCombo.Visibility = BarItemVisibility.Always
            lblStatus.Caption = "Aguarde gravando produtos..."
            lblStatus.Visibility = BarItemVisibility.Always
            'gera um codigo de transacao para gravar no log
            log_idtransacao = cadastro.Log.GerarCodigoTransacao()
            'se for zero é a primeira loja(principal ou principal selecionada na multiloja
            If IdLojaCadastro <= 0 Then IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja()
            Me.Enabled = False
            If linhas.Count > 0 Then
                'barra de progresso
                pgbCombo.Maximum = linhas.Count
                pgbCombo.Minimum = 0
                lblStatus.Caption = "Aguarde atualizando produtos..."
                For i As Integer = 0 To linhas.Count - 1
                    dr = grdViewProdutoVinculado.GetDataRow(linhas(i))
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    cadastro.Produtos.DadosGerais.CodigoProduto = dr("codigo_master")
                    cadastro.Produtos.DadosGerais.DescricaoProduto = dr("descricao_produto").ToString()
                    cadastro.Produtos.GravaComboMontagem()
                    For lojaAtual As Long = 0 To lojas.Count - 1
                        cadastro.Produtos.IdLoja = lojas(lojaAtual).idloja
                        cadastro.Produtos.GravaComboMontagem()
                    Next
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    'log
                    GravarLog("O produto " & dr("descricao_produto").ToString & " foi alterado para o título de montagem de combo " & cmbTitulo.Text & " pelo operador " & NomeOperadorLogado, OperacoesFormularioEnum.ALTERAR, CInt(dr("codigo_master")), log_idtransacao)
                    pgbEditCombo.EditValue = i + 1
                    Application.DoEvents()
                Next
            End If
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            Return True
        Catch ex As Exception
            Me.Enabled = True
            pgbEditCombo.Visibility = BarItemVisibility.Never
            lblStatus.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, ModuloSistema.INDEFINIDO, True)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' In WinForms the Shown event is raised the first time the form is displayed. Later loads
    ''' depend on the caller invoking the public NovoFormLoad.
    ''' </summary>
    Private Sub frm_cadastro_produto_combo_montagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    ''' <summary>
    ''' Non-user reasons, such as ApplicationExitCall or WindowsShutDown, skip the cancel below, so
    ''' the form really closes then.
    ''' </summary>
    Private Sub frm_cadastro_produto_combo_montagem_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled and Fechar only hides the form. The same instance, with its
        ' store, operator and profile fields, outlives each visit.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub
    ''' <summary>
    ''' The keys are ignored while a batch has the form disabled. F3 toggles new/cancel, F5 saves,
    ''' F6 deletes and Escape asks to leave.
    ''' </summary>
    Private Sub frm_cadastro_produto_combo_montagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F6 Then Excluir()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub
    ''' <summary>
    ''' A mouse click on a group reloads the subgroups. The KeyUp handler below does the same for
    ''' arrow navigation, because moving with the keys does not raise RowClick.
    ''' </summary>
    Private Sub grdViewGrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewGrupo.RowClick
        CarregaGridSubGrupo()
    End Sub
    Private Sub grdViewSubGrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewSubGrupo.RowClick
        CarregaGridProdutoSelecao()
    End Sub
    Private Sub grdViewProdutoVinculado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoVinculado.KeyDown
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Delete Then Excluir()
    End Sub
    ''' <summary>
    ''' Right arrow moves focus to the subgroup grid, and Handled stops the grid from also moving
    ''' its own focused column.
    ''' </summary>
    Private Sub grdViewGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyDown
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Right Then
            grdControlSubGrupo.Focus()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' KeyUp is used instead of KeyDown because by then the focused row has already moved, so
    ''' CarregaGridSubGrupo reads the new group.
    ''' </summary>
    Private Sub grdViewGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyUp
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Up Then CarregaGridSubGrupo()
        If e.KeyCode = Keys.Down Then CarregaGridSubGrupo()
    End Sub
    ''' <summary>
    ''' Left and Right move focus between the three drill-down grids. Only the Right key is marked
    ''' handled here.
    ''' </summary>
    Private Sub grdViewSubGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSubGrupo.KeyDown
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Right Then
            grdControlProdutoSelecao.Focus()
            e.Handled = True
        End If
        If e.KeyCode = Keys.Left Then
            grdControlGrupo.Focus()
        End If
    End Sub
    Private Sub grdViewProdutoSelecao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoSelecao.KeyDown
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Left Then
            grdControlSubGrupo.Focus()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' As with the group grid, releasing Up or Down reloads the products for the subgroup that is
    ''' now focused.
    ''' </summary>
    Private Sub grdViewSubGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSubGrupo.KeyUp
        If Not (Me.Enabled) Then Exit Sub
        If e.KeyCode = Keys.Up Then CarregaGridProdutoSelecao()
        If e.KeyCode = Keys.Down Then CarregaGridProdutoSelecao()
    End Sub
    ''' <summary>
    ''' Every ordering tile gets the same fixed green background and white text. The appearance does
    ''' not depend on the row.
    ''' </summary>
    Private Sub grdViewOrdenacaoCombo_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles grdViewOrdenacaoCombo.ItemCustomize
        e.Item.AppearanceItem.Normal.BackColor = Drawing.Color.FromArgb(CInt(CByte(83)), CInt(CByte(155)), CInt(CByte(51)))
        e.Item.AppearanceItem.Normal.ForeColor = Color.White
    End Sub
    Private Sub grdViewOrdenacaoCombo_ItemPress(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles grdViewOrdenacaoCombo.ItemPress
        PreencheComboTituloNoclique()
    End Sub
    ''' <summary>
    ''' Choosing a title refreshes its category list. SelectedValueChanged below refreshes the
    ''' ordering tiles for the same title.
    ''' </summary>
    Private Sub cmbTitulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTitulo.SelectedIndexChanged
        CarregaComboCategoria()
    End Sub
    ''' <summary>
    ''' Choosing a listed category decides between insert and update and loads its quantity and
    ''' linked products.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        CarregaCampos()
    End Sub
    ''' <summary>
    ''' Once the category box gets focus with a title filled in, the title is locked so it cannot
    ''' change during editing. Novo and a failed ValidaCampos are the routines that unlock it again.
    ''' </summary>
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        If cmbTitulo.Text <> "" Then
            cmbTitulo.Enabled = False
        End If
    End Sub
    Private Sub cmbTitulo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTitulo.SelectedValueChanged
        CarregaGridOrdem()
    End Sub
    ''' <summary>
    ''' The minimum quantity box accepts only digits and backspace, which keeps most input valid for
    ''' CInt in Gravar.
    ''' </summary>
    Private Sub txtQtdMinima_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdMinima.KeyPress
        PermiteApenasNumerosEBackSpace(e, False)
    End Sub
End Class
