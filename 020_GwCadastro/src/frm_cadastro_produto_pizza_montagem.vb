' Windows form for maintaining pizza assembly titles, which are named lists of products with a
' maximum quantity, copied to the operator's other stores. The user browses groups, then
' subgroups, then products, checks products and types or picks a title. Gravar saves each newly
' checked product plus every product already linked to the title through the shared
' cadastro.Produtos object, and the store, product and operator fields of that object are set
' before each save or delete call. Picking a title runs CarregaCampos, which switches between
' insert and alter mode and fills the linked grid; AcoesBotoesFormulario and VerificarPermissoes
' then decide which buttons work. Saves and deletes lock the form, drive a progress bar and log
' under one transaction code, and Option Compare Text makes the string = and <> comparisons in
' this file ignore case.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.StyleSheet
Imports GwEnum.Enumeracoes

Public Class frm_cadastro_produto_pizza_montagem
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' NovoFormLoad must call ObterDadosLicenca before anything reads licenca.Cliente.Item(0),
    ''' which supplies the store id for loading grids and writing logs.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Single shared data object: every load, save and delete first sets its IdLoja and DadosGerais
    ''' fields, so the order of those assignments matters.
    ''' </summary>
    Dim cadastro As New Operacoes
    ''' <summary>
    ''' Set by the caller before the form is shown; a value of 0 or less makes Gravar and Excluir
    ''' fall back to the store id from the license.
    ''' </summary>
    Public IdLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    ''' <summary>
    ''' Permission flags read by VerificarPermissoes; they can only turn buttons off, never on.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilLogado As String = ""
    ''' <summary>
    ''' Current mode (INSERIR, ALTERAR or CANCELAR), written only by AcoesBotoesFormulario and read
    ''' by Novo, Gravar and VerificarPermissoes.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' Grid columns are built once here, after InitializeComponent has created the views, so the
    ''' drag-drop handlers are attached only once per form instance.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' Runs from the Shown event. If the license cannot switch to IdLojaCadastro it stops before
    ''' loading anything, so the grids stay empty. Otherwise it loads the title combo first and then
    ''' clears and reloads the grids, leaving the form in the read-only CANCELAR state.
    ''' </summary>
    Sub NovoFormLoad()
        Try


            'Executa rotinas de licenciamento
            licenca.ObterDadosLicenca()
            If Not licenca.AlteraDadosEmpresa(IdLojaCadastro) Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Return
            End If

            GravarLog("O operdor " & NomeOperadorLogado & " acessou a tela de grupo de montagem de pizza.", OperacoesFormularioEnum.ACESSO)

            lblEmpresa.Caption = licenca.Cliente.Item(0).DadosFiscais.Fantasia
            ' The title list must be loaded before later CarregaCampos calls, which decide insert
            ' or alter mode by searching these items.
            CarregaCombos()
            LimparCampos()
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its fields survive. Nothing
    ''' happens if the form is already hidden, and the No button is the default choice.
    ''' </summary>
    Sub Fechar()
        Try
            If Me.Visible = True Then
                If MsgBox("Deseja sair?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou a tela de grupo de montagem de pizza.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The field names given here ("grupo", "subgrupo", "codigo", "descricao", "montagem_titulo",
    ''' "codigo_produto", "descricao_produto") must match the column names of the tables that are
    ''' later bound to these grids, or the columns stay blank.
    ''' </summary>
    Sub CriaColunasGrid()
        Try

            'Aerea de pesquisa de grupo
            With utilitarios
                'Aerea de pesquisa de grupo
                .CriaColunaGridGeral(grdViewGrupo, grdControlGrupo, True, "grupo", "Nome Grupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                grdViewGrupo.BestFitColumns()
                'Aerea de pesquisa do subgrupo
                .CriaColunaGridGeral(grdViewSubGrupo, grdControlSubgrupo, True, "subgrupo", "Nome Subgrupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                grdViewSubGrupo.BestFitColumns()
                'Aerea de criação do mix de produtos
                .CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, True, "codigo", "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                .CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "descricao", "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                .CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "montagem_titulo", "Montagem", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

                ' Linked products use "codigo_produto" and "descricao_produto" because they are
                ' bound to a different table, DtProdutosMontagem, than the selection grid.
                .CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, True, "codigo_produto", "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
                .CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, False, "descricao_produto", "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)

                Dim dragDrop As DevExpress.Utils.DragDrop.DragDropBehavior

                ' The drag-drop behavior is attached to the linked grid in the designer; the
                ' shared handlers in mdl_eventos_form handle dropping and reordering rows there.
                dragDrop = BehaviorManager1.GetBehavior(Of DevExpress.Utils.DragDrop.DragDropBehavior)(grdViewProdutoVinculado)
                AddHandler dragDrop.DragDrop, AddressOf mdl_eventos_form.Global_Behavior_DragDrop
                AddHandler dragDrop.DragOver, AddressOf mdl_eventos_form.Global_Behavior_DragOver

            End With
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subgroups of the focused group row. With no focused row it exits and leaves the
    ''' current subgroup list unchanged.
    ''' </summary>
    Sub CarregaGridSubGrupo()
        Try
            Dim dr As DataRow = grdViewGrupo.GetFocusedDataRow
            If IsNothing(dr) Then
                Exit Sub
            End If

            ' The group and store filters are set on the shared object first because the load call
            ' reads them rather than taking them as arguments.
            cadastro.Produtos.GrupoSubgrupo.Grupo = dr.Item("grupo").ToString
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja


            'Carrega SubGrupo
            grdControlSubgrupo.DataSource = Nothing
            ' Same loader as the group grid; the first argument is True here and False there,
            ' which selects subgroups instead of groups.
            grdControlSubgrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True, True)


        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the group list for the licensed store; LimparCampos calls it whenever the form is
    ''' reset.
    ''' </summary>
    Sub CarregaGridGrupo()
        Try
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja

            'Carrega Grupos
            grdControlGrupo.DataSource = Nothing
            grdControlGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(False, True)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the products of the focused subgroup, ordered by code. The grid is cleared first and
    ''' rebound only when the load succeeds, so a failed load leaves it empty and not showing the
    ''' previous subgroup.
    ''' </summary>
    Sub CarregaGridProdutoSelecao()
        Try
            Dim dr As DataRow = grdViewSubGrupo.GetFocusedDataRow
            If IsNothing(dr) Then
                Exit Sub
            End If

            cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.SubGrupo = dr.Item("subgrupo").ToString

            ' Checkbox selection is what Gravar reads through GetSelectedRows, so each checked row
            ' becomes a product to save.
            grdViewProdutoSelecao.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoSelecao.Columns("codigo").View.OptionsSelection.MultiSelect = True

            grdControlProdutoSelecao.DataSource = Nothing
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(CytaRio.TipoConexaoBancoDados.SERVIDOR, OrdenacaoProduto.CODIGO, True, True, False) Then
                grdControlProdutoSelecao.DataSource = cadastro.Produtos.DtProdutosPesquisa
            End If
            grdViewProdutoSelecao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a keystroke by replacing it with character 0. For example, "7" and Backspace pass,
    ''' "a" is dropped, and "," passes only when CampoMoeda is True.
    ''' </summary>
    Sub PermiteApenasNumerosEBackSpace(ByVal e As System.Windows.Forms.KeyPressEventArgs, Optional ByVal CampoMoeda As Boolean = False)
        Try
            If CampoMoeda = True Then
                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> ControlChars.Back) And (e.KeyChar <> ","c) Then
                    e.KeyChar = ChrW(0)
                End If
            Else
                If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (e.KeyChar <> ControlChars.Back) Then
                    e.KeyChar = ChrW(0)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Guarding on the button state means the F5 key honors the same mode and permission rules as a
    ''' click.
    ''' </summary>
    Sub Gravar()
        Try
            If btnGravar.Enabled = False Then
                Exit Sub
            End If
            Dim drProduto As DataRow
            Dim arraiId As Integer()
            Dim Index As Integer
            Dim acao As String = "inserido"
            Dim idTrans As Integer = 0

            'Valida se foi duplicar o grupo da montagem da pizza
            If cmbTitulo.Text = "" Then
                MsgBox("Insira um título para o grupo de montagem da pizza!", MsgBoxStyle.Exclamation, "Gw")
                cmbTitulo.Focus()
                Exit Sub
            End If


            ' In ALTERAR mode the user must confirm, and the word "alterado" then goes into the
            ' log text and the final message.
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then

                If MsgBox("Deseja alterar grupo de montagem?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                    Exit Sub
                End If
                acao = "alterado"

            End If

            'Pega os ids dos produtos selecionados na grid de Produtos a kancar
            arraiId = grdViewProdutoSelecao.GetSelectedRows

            ' The empty-list and no-selection checks apply only when the title has no linked
            ' products yet; with linked products present, saving with nothing checked still
            ' rewrites the existing links.
            If grdViewProdutoVinculado.RowCount <= 0 Then
                If grdViewProdutoSelecao.RowCount <= 0 Then
                    MsgBox("Nenhum produto na lista para gravação!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If
                If arraiId.Count <= 0 Then
                    MsgBox("Selecione pelo menos um produto para gravação!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If
            End If



            'Desmarca produtos que ja possuem grupo
            For Index = 0 To arraiId.Count - 1

                ' Products already under some title are unchecked and skipped. For example, if 3
                ' rows are checked and 2 already have a title, only 1 product is saved.
                Dim dr = grdViewProdutoSelecao.GetDataRow(arraiId(Index))
                If dr.Item("montagem_titulo") <> "" Then
                    grdViewProdutoSelecao.UnselectRow(arraiId(Index))
                End If
            Next
            ' The selection is read again because UnselectRow changed it; this new array drives
            ' the save loop and the progress bar.
            arraiId = grdViewProdutoSelecao.GetSelectedRows
            If grdViewProdutoVinculado.RowCount <= 0 Then
                If arraiId.Count <= 0 Then
                    MsgBox("Todos os produtos selecionados já estão em uso em algum título!", MsgBoxStyle.Exclamation, "Gw")
                    Exit Sub
                End If
            End If

            ' A non-numeric quantity leaves PizzaQtdMaxima at whatever value the shared object
            ' already held.
            If IsNumeric(txtQtdMaxima.Text) Then
                cadastro.Produtos.DadosGerais.PizzaQtdMaxima = txtQtdMaxima.Text
            End If

            ' The title is saved without accents, so the stored name can differ from the text
            ' typed in the combo.
            cadastro.Produtos.DadosGerais.PizzaTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0L, False, False, False, False, False)

            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado

            ' A value of 0 or less means no store was passed in, so the licensed store is used;
            ' the fallback is stored back into IdLojaCadastro.
            If IdLojaCadastro <= 0 Then
                IdLojaCadastro = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            End If

            cadastro.Produtos.IdLoja = IdLojaCadastro
            ' Pizza = True marks these saves as adding the link; Excluir sets it to False before
            ' removing links.
            cadastro.Produtos.DadosGerais.Pizza = True
            ''Atualiza vinculo do produto
            ''Carrega produtos
            pgbPizzaMontagem.Maximum = arraiId.Count
            pgbPizzaMontagem.Minimum = 0
            ' The progress editor counts up through EditValue = Index + 1, so with 5 checked
            ' products it ends at 5 out of a maximum of 5.
            pgbEditPizzaMontagem.AutoFillWidth = True
            pgbEditPizzaMontagem.EditWidth = 300
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Always
            lblStatusOperacao.Caption = "Aguarde gravando produtos novos..."
            lblStatusOperacao.Visibility = BarItemVisibility.Always

            ' One transaction code for the whole save, so every per-product log entry written
            ' below is grouped under it.
            idTrans = cadastro.Log.GerarCodigoTransacao
            ' While the form is disabled, the KeyDown handlers see Me.Enabled = False and ignore
            ' shortcuts, so a second Gravar cannot start during DoEvents.
            Me.Enabled = False

            'Cria matriz do licenciamento
            Dim matriz As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)


            ' Each checked product is saved to the current store first and then to every store in
            ' matriz. For example, 2 products and 3 extra stores give 2 × (1 + 3) = 8
            ' GravaPizzaMontagem calls.
            For Index = 0 To arraiId.Count - 1
                drProduto = grdViewProdutoSelecao.GetDataRow(arraiId(Index))

                cadastro.Produtos.DadosGerais.CodigoProduto = drProduto.Item("codigo")
                cadastro.Produtos.DadosGerais.DescricaoProduto = drProduto.Item("descricao").ToString
                cadastro.Produtos.IdLoja = IdLojaCadastro
                ' GravaPizzaMontagem takes the product, title, quantity and store from the shared
                ' object, so the fields must be set before each call.
                cadastro.Produtos.GravaPizzaMontagem()


                ''Replica pras outras lojas de uma matriz
                For io As Long = 0 To matriz.Count - 1
                    ' IdLoja is switched for each extra store and restored afterwards, so the log
                    ' entry and the next product start from the original store.
                    cadastro.Produtos.IdLoja = matriz(io).idloja
                    cadastro.Produtos.GravaPizzaMontagem()
                    ' The title order is written again after each replicated save; it is also
                    ' written once more after the loop.
                    GravarOrdemTitulos()
                Next

                cadastro.Produtos.IdLoja = IdLojaCadastro

                GravarLog("O produto " & drProduto.Item("descricao").ToString & " foi " & acao & " para o título de montagem de pizza " & cmbTitulo.Text & " pelo operador " & NomeOperadorLogado, OperacoesFormularioEnum.INSERIR, drProduto.Item("codigo"), idTrans)

                'Atualiza status do progresso
                pgbEditPizzaMontagem.EditValue = Index + 1

                ' Lets the progress bar repaint while the form is disabled.
                Application.DoEvents()

            Next

            ' Saves the order of titles and then of linked products from their current grid
            ' positions, which may have been changed by dragging.
            GravarOrdemTitulos()
            GravaOrdemItensVinculados()
            ''Atualiza produtos vinculados
            'Pega os ids dos produtos selecionados nas loja para desvincular
            grdViewProdutoVinculado.SelectAll()
            ' Every linked product is rewritten so that it takes the current title and quantity,
            ' and the progress bar restarts for this second pass.
            arraiId = grdViewProdutoVinculado.GetSelectedRows
            If arraiId.Count > 0 Then
                pgbPizzaMontagem.Maximum = arraiId.Count
                pgbPizzaMontagem.Minimum = 0
                lblStatusOperacao.Caption = "Aguarde atualizando produtos..."
                For Index = 0 To arraiId.Count - 1
                    drProduto = grdViewProdutoVinculado.GetDataRow(arraiId(Index))

                    cadastro.Produtos.DadosGerais.CodigoProduto = drProduto.Item("codigo_produto")
                    cadastro.Produtos.DadosGerais.DescricaoProduto = drProduto.Item("descricao_produto").ToString
                    cadastro.Produtos.IdLoja = IdLojaCadastro
                    ' The same save-then-replicate pattern as the first loop, but the log action
                    ' here is ALTERAR.
                    cadastro.Produtos.GravaPizzaMontagem()

                    For io As Long = 0 To matriz.Count - 1
                        cadastro.Produtos.IdLoja = matriz(io).idloja
                        cadastro.Produtos.GravaPizzaMontagem()
                    Next

                    cadastro.Produtos.IdLoja = IdLojaCadastro

                    GravarLog("O produto " & drProduto.Item("descricao_produto").ToString & " foi " & acao & " para o título de montagem de pizza " & cmbTitulo.Text & " pelo operador " & NomeOperadorLogado, OperacoesFormularioEnum.ALTERAR, drProduto.Item("codigo_produto"), idTrans)

                    'Atualiza status do progresso
                    pgbEditPizzaMontagem.EditValue = Index + 1
                    Application.DoEvents()

                Next
            End If

            ' After saving, the combos, product grid, title fields and order grid are reloaded.
            ' CarregaCampos runs while the title text is still set, so it finds the title and
            ' switches to ALTERAR before the title box is cleared.
            Me.Enabled = True
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            CarregaCombos()
            CarregaGridProdutoSelecao()
            CarregaCampos()
            CarregaGridOrdemTitulos()
            cmbTitulo.Text = ""
            MsgBox("Os produtos foram " & acao & "(s) com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            ' Any failure unlocks the form and hides the progress items, so the screen is not left
            ' disabled.
            Me.Enabled = True
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the linked grid to DtProdutosMontagem, which CarregaDadosPizzaMontagem(False) must
    ''' have filled before this runs; CarregaCampos calls it only after that load succeeds.
    ''' </summary>
    Sub CarregaGridVinculados()
        Try
            grdControlProdutoVinculado.DataSource = Nothing

            grdViewProdutoVinculado.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoVinculado.Columns("codigo_produto").View.OptionsSelection.MultiSelect = True


            grdControlProdutoVinculado.DataSource = cadastro.Produtos.DtProdutosMontagem

            grdViewProdutoVinculado.BestFitColumns()

            Exit Sub

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Items are cleared before the reload so repeated calls after saves and deletes do not add
    ''' duplicate titles.
    ''' </summary>
    Sub CarregaCombos()
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cmbTitulo.Properties.Items.Clear()
            If cadastro.Produtos.CarregaDadosPizzaMontagem(True) Then
                cmbTitulo.Properties.Items.AddRange(cadastro.Produtos.ListaDeTiTuloPizzaMontagem)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each title is wrapped in an OrdemTitulo row so the drag-enabled grid can be reordered;
    ''' GravarOrdemTitulos later saves each row's on-screen position.
    ''' </summary>
    Sub CarregaGridOrdemTitulos()
        Try

            grdControlOrdemTitulo.DataSource = Nothing
            tlvOrdemTitulo.OptionsSelection.MultiSelect = True
            tlvOrdemTitulo.OptionsDragDrop.AllowDrag = True


            ' The result of the load is not checked, so the grid shows whatever
            ' ListaDeTiTuloPizzaMontagem holds after the call.
            cadastro.Produtos.CarregaDadosPizzaMontagem(True)

            grdControlOrdemTitulo.DataSource = cadastro.Produtos.ListaDeTiTuloPizzaMontagem.Select(Function(p) New OrdemTitulo With {.titulo = p}).ToList

            Exit Sub

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Works as a toggle: from INSERIR or ALTERAR it cancels back to read-only, and from CANCELAR
    ''' it enters insert mode. Both paths reset the fields afterwards.
    ''' </summary>
    Sub Novo()
        Try

            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                cmbTitulo.Focus()
            End If
            LimparCampos()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the checked linked products from the title in the current store and every store in
    ''' matriz. The button guard makes F6 and Delete follow the same rules as a click.
    ''' </summary>
    Sub Excluir()
        Try
            If btnExcluir.Enabled = False Then
                Exit Sub
            End If

            Dim arraiId As Integer()
            Dim Index As Integer

            Dim drProduto As DataRow
            Dim tipo As String = "produto"

            ''Carrega produtos
            If grdViewProdutoVinculado.RowCount <= 0 Then
                Exit Sub
            End If

            ' The linked grid uses checkbox selection, so the selected rows are the checked
            ' products.
            arraiId = grdViewProdutoVinculado.GetSelectedRows

            If arraiId.Count <= 0 Then
                MsgBox("Selecione pelo menos um produto para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                grdControlProdutoVinculado.Focus()
                Exit Sub
            End If

            ' Checking every linked row counts as deleting the whole title: the wording changes to
            ' "grupo" and the fields are cleared at the end.
            If arraiId.Count = grdViewProdutoVinculado.RowCount Then
                tipo = "grupo"
            End If

            If MsgBox("Deseja excluir o " & tipo & "(s) de Pizza Montagem?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                Exit Sub
            End If

            If IdLojaCadastro <= 0 Then
                IdLojaCadastro = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            End If

            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.DadosGerais.PizzaTitulo = cmbTitulo.Text
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            ' Pizza = False marks the operation as removing the link, the opposite of Gravar.
            cadastro.Produtos.DadosGerais.Pizza = False
            pgbPizzaMontagem.Maximum = arraiId.Count
            pgbPizzaMontagem.Minimum = 0
            pgbEditPizzaMontagem.EditWidth = 300
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Always
            lblStatusOperacao.Visibility = BarItemVisibility.Always
            Me.Enabled = False

            ' Same store list as in Gravar, so deletes reach the same stores that saves were
            ' copied to.
            Dim matriz As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)

            For Index = 0 To arraiId.Count - 1
                drProduto = grdViewProdutoVinculado.GetDataRow(arraiId(Index))
                cadastro.Produtos.DadosGerais.CodigoProduto = drProduto.Item("codigo_produto")
                cadastro.Produtos.IdLoja = IdLojaCadastro
                ' A failure in the current store is not caught here, so it goes to the outer Catch
                ' and stops the whole loop.
                cadastro.Produtos.ExcluirPizzaMontagem()

                For io As Long = 0 To matriz.Count - 1
                    ' A failure in one extra store is swallowed so the remaining stores and
                    ' products are still processed.
                    Try
                        cadastro.Produtos.IdLoja = matriz(io).idloja
                        cadastro.Produtos.ExcluirPizzaMontagem()
                    Catch ex As Exception

                    End Try

                Next

                cadastro.Produtos.IdLoja = IdLojaCadastro
            Next

            Me.Enabled = True
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            CarregaCombos()
            CarregaCampos()
            CarregaGridProdutoSelecao()

            ' LimparCampos runs only when the whole title was removed; after a partial delete the
            ' title stays loaded for more edits.
            If tipo = "grupo" Then
                LimparCampos()
            End If

            MsgBox("O " & tipo & "(s) foi excluído com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            ' Unlocks the form and hides the progress items if the delete fails partway.
            Me.Enabled = True
            pgbEditPizzaMontagem.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' The mode is stored first because VerificarPermissoes reads it. INSERIR and ALTERAR enable
    ''' all editing and differ in the Gravar caption and image, and in whether Excluir is enabled;
    ''' CANCELAR disables everything. Chr(13) &amp; Chr(10) breaks the caption onto two lines.
    ''' </summary>
    Sub AcoesBotoesFormulario(opcao As OperacoesFormularioEnum)
        Try
            'Ações para nova gravação
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = False
                    cmbTitulo.Enabled = True
                    txtQtdMaxima.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubgrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                    grdControlOrdemTitulo.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = True
                    cmbTitulo.Enabled = True
                    txtQtdMaxima.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubgrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                    grdControlOrdemTitulo.Enabled = True
                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    cmbTitulo.Enabled = False
                    txtQtdMaxima.Enabled = False
                    grdControlGrupo.Enabled = False
                    grdControlSubgrupo.Enabled = False
                    grdControlProdutoSelecao.Enabled = False
                    grdControlProdutoVinculado.Enabled = False
                    grdControlOrdemTitulo.Enabled = False
            End Select

            'Verifca permissões
            VerificarPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the buttons have their default state and only disables them: saving needs
    ''' PerfilGravar in INSERIR and PerfilEditar in ALTERAR, and deleting needs PerfilExcluir in
    ''' every mode.
    ''' </summary>
    Sub VerificarPermissoes()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR And PerfilGravar = False Then
                btnGravar.Enabled = False
            End If
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR And PerfilEditar = False Then
                btnGravar.Enabled = False
            End If
            If PerfilExcluir = False Then
                btnExcluir.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the mode from the title text. A title already in the combo list means ALTERAR; any
    ''' other text means INSERIR and clears both product grids.
    ''' </summary>
    Sub CarregaCampos()
        Try
            Dim Achou As Boolean = False
            ' Under Option Compare Text this match ignores case, so typing "doce" matches an
            ' existing "Doce" and opens it for editing.
            For Each item As Object In cmbTitulo.Properties.Items
                Dim v As String = CType(item, String)
                If v = cmbTitulo.Text Then
                    Achou = True
                    Exit For
                End If
            Next


            If Achou = True Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                'Limpar grid's
                grdControlProdutoSelecao.DataSource = Nothing
                grdControlProdutoVinculado.DataSource = Nothing
            End If

            ' Loads the stored quantity and the linked products for this title; if nothing is
            ' found, the quantity box and linked grid keep their current contents.
            cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.PizzaTitulo = cmbTitulo.Text
            If cadastro.Produtos.CarregaDadosPizzaMontagem(False) Then
                txtQtdMaxima.Text = cadastro.Produtos.DadosGerais.PizzaQtdMaxima
                CarregaGridVinculados()
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen: an empty title, reloaded group, subgroup and order grids, empty product
    ''' grids and a maximum quantity of 4.
    ''' </summary>
    Sub LimparCampos()
        Try
            cmbTitulo.Text = ""
            CarregaGridGrupo()
            ' With the group grid just rebound, this loads the subgroups of whichever group row
            ' the grid now has focused, if any.
            CarregaGridSubGrupo()
            CarregaGridOrdemTitulos()
            grdControlProdutoSelecao.DataSource = Nothing
            grdControlProdutoVinculado.DataSource = Nothing
            txtQtdMaxima.Text = 4
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Paints products that already belong to a title gray with white text, and those rows are the
    ''' ones Gravar skips.
    ''' </summary>
    Sub PintarGridProdutoSeleção(e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Try
            Dim dr As DataRow
            Dim aparencia As New AppearanceObject

            dr = grdViewProdutoSelecao.GetDataRow(e.RowHandle)

            If IsNothing(dr) Then
                Exit Sub
            End If

            If dr.Item("montagem_titulo") <> "" Then
                e.Appearance.BackColor = Color.Gray
                e.Appearance.ForeColor = Color.White
            End If

            If dr.Item("montagem_titulo") = "" Then
                ' New Color is Color.Empty, so cells without a title fall back to the grid's
                ' normal appearance.
                e.Appearance.BackColor = New Color
                e.Appearance.ForeColor = New Color
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The log store always comes from the license, not from IdLojaCadastro. An idTransacao of 0 is
    ''' passed when the caller has no transaction to group under.
    ''' </summary>
    Sub GravarLog(descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional codigoReferencia As Integer = 0, Optional idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_MONTAGEM
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' SelectAll is used to get the handle of every row; each title is then saved with its visible
    ''' index, so a title dragged to the top is saved with order 0.
    ''' </summary>
    Sub GravarOrdemTitulos()
        Try
            ' Obtém os índices das linhas selecionadas  
            tlvOrdemTitulo.SelectAll()
            Dim selectedRowIndexes As Integer() = tlvOrdemTitulo.GetSelectedRows()
            grdControlOrdemTitulo.Enabled = False
            ' Loop para iterar através das linhas selecionadas e obter os valores  
            For Each rowIndex As Integer In selectedRowIndexes
                ' Obtém a linha  
                Dim row As OrdemTitulo = tlvOrdemTitulo.GetRow(rowIndex)
                ' The visible index reflects the order currently shown on screen, after any
                ' dragging.
                Dim qq As Integer = tlvOrdemTitulo.GetVisibleIndex(rowIndex)
                cadastro.Produtos.GravarOrdemTituloPizza(row.titulo, qq)
            Next
            tlvOrdemTitulo.ClearSelection()
            ' The grid is disabled during the writes and enabled again in both the normal path and
            ' the Catch.
            grdControlOrdemTitulo.Enabled = True
        Catch ex As Exception
            grdControlOrdemTitulo.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves each linked product's position using the table's "id" column and its visible index, so
    ''' the order shown after dragging is the order stored.
    ''' </summary>
    Sub GravaOrdemItensVinculados()
        Try
            grdViewProdutoVinculado.SelectAll()
            Dim selectedRowIndexes As Integer() = grdViewProdutoVinculado.GetSelectedRows()
            grdControlProdutoVinculado.Enabled = False

            For Each rowIndex As Integer In selectedRowIndexes
                ' Obtém a linha  
                Dim dr As DataRow = grdViewProdutoVinculado.GetDataRow(rowIndex)

                Dim visibleIndex As Integer = grdViewProdutoVinculado.GetVisibleIndex(rowIndex)

                cadastro.Produtos.GravaOrdemItemTituloPizza(dr.Item("id"), visibleIndex)

            Next
            grdControlProdutoVinculado.Enabled = True
            grdViewProdutoVinculado.ClearSelection()
        Catch ex As Exception
            grdControlProdutoVinculado.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

#Region "Eventos do formulário"

    ''' <summary>
    ''' The form is loaded only if it is actually visible when Shown fires.
    ''' </summary>
    Private Sub frm_cadastro_produto_pizza_montagem_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Closes for other reasons, such as application shutdown, go through unchanged.
    ''' </summary>
    Private Sub frm_cadastro_produto_pizza_montagem_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is turned into the same confirm-and-hide as
        ' Esc and Voltar.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' Shortcuts are ignored while the form is disabled during a save or delete. F5 saves, F3
    ''' toggles new/cancel, F6 deletes and Esc asks to close.
    ''' </summary>
    Private Sub frm_cadastro_produto_pizza_montagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            Gravar()
        End If
        If e.KeyCode = Keys.F3 Then
            Novo()
        End If
        If e.KeyCode = Keys.F6 Then
            Excluir()
        End If
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
    End Sub

#End Region

#Region "Eventos da Grid"

    Private Sub grdViewGrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewGrupo.RowClick
        CarregaGridSubGrupo()
    End Sub

    Private Sub grdViewSubGrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewSubGrupo.RowClick
        CarregaGridProdutoSelecao()
    End Sub

    Private Sub grdViewProdutoVinculado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoVinculado.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub

    ''' <summary>
    ''' By KeyUp the arrow key has already moved the focused group row, so the subgroups reload for
    ''' the new row.
    ''' </summary>
    Private Sub grdViewGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyUp
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            CarregaGridSubGrupo()
        End If

        If e.KeyCode = Keys.Down Then
            CarregaGridSubGrupo()
        End If
    End Sub

    Private Sub grdViewGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        ' Right arrow moves focus from groups to subgroups; Handled stops the grid from also using
        ' the key.
        If e.KeyCode = Keys.Right Then
            grdControlSubgrupo.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub grdViewSubGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSubGrupo.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Left Then
            grdControlGrupo.Focus()
        End If
        If e.KeyCode = Keys.Right Then
            grdControlProdutoSelecao.Focus()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same arrow-key reload as for groups, one level down: moving through subgroups refreshes
    ''' the product list.
    ''' </summary>
    Private Sub grdViewSubGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSubGrupo.KeyUp
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            CarregaGridProdutoSelecao()
        End If

        If e.KeyCode = Keys.Down Then
            CarregaGridProdutoSelecao()
        End If
    End Sub

    Private Sub grdViewProdutoSelecao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoSelecao.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Left Then
            grdControlSubgrupo.Focus()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Fires for each visible cell, so painting follows the montagem_titulo value of the current
    ''' data.
    ''' </summary>
    Private Sub grdViewProdutoSelecao_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewProdutoSelecao.RowCellStyle
        PintarGridProdutoSeleção(e)
    End Sub

#End Region

#Region "Eventos dos botões"

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    ''' <summary>
    ''' The quantity box takes only digits and Backspace, because the comma option is not used here.
    ''' </summary>
    Private Sub txtQtdMaxima_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdMaxima.KeyPress
        PermiteApenasNumerosEBackSpace(e)
    End Sub

#End Region


    ''' <summary>
    ''' Choosing or changing the title reloads its data and switches between insert and alter mode.
    ''' </summary>
    Private Sub cmbTitulo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTitulo.SelectedValueChanged
        CarregaCampos()
    End Sub
End Class
