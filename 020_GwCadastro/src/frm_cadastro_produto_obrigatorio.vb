' Maintains mandatory product groups: a group name and a title are typed or picked in two combos.
' Products are chosen by drilling from a group grid to a subgroup grid to a checkbox product grid.
' All database work goes through the shared cadastro object, whose IdLoja and DadosGerais
' properties are set just before each call, so every loader and writer depends on those being
' assigned in the right order. Gravar and Excluir apply each checked product to the registering
' store and then to every store returned by MultilojaSelecao, and Gravar also saves the title and
' item ordering. With Option Compare Text, every string comparison here, including the title
' lookup in CarregaCampos, ignores case.
Option Compare Text
Imports CytaRio
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports System.Linq
Imports GwEnum

Public Class frm_cadastro_produto_obrigatorio
    'Classes
    Dim utilitarios As New Funcoes
    ''' <summary>
    ''' Supplies the active store through Cliente(0).DadosFiscais; NovoFormLoad calls
    ''' ObterDadosLicenca and AlteraDadosEmpresa before any loader reads IdLoja from it.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Single shared gateway for products, logging and store lists. Its properties act as call
    ''' parameters, so a value left by one method, such as IdLoja after a multi-store loop, stays
    ''' until the next method overwrites it.
    ''' </summary>
    Dim cadastro As New Operacoes
    'Variavéis
    Public IdLojaCadastro As Integer = 0
    Public CodigoOperadorLogado As Integer = 0
    Public NomeOperadorLogado As String = ""
    ''' <summary>
    ''' Permission flags read only by VerificaPermissoes, which runs after every mode change.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    ''' <summary>
    ''' Profile passed to MultilojaSelecao to pick which other stores receive the same insert or
    ''' delete.
    ''' </summary>
    Public PerfilLogado As String = ""
    ''' <summary>
    ''' Current mode, changed only through AcoesBotoesFormulario; until that first runs it holds the
    ''' enum's zero value.
    ''' </summary>
    Private acaoFormulario As OperacoesFormularioEnum
    'Metodos do Formulario
    Public Sub New()
        InitializeComponent()
        ' Columns are built once per instance, before any DataSource is assigned, so the loaders
        ' below only bind data.
        CriaColunasGrid()
    End Sub
    ''' <summary>
    ''' Switches the license to IdLojaCadastro, logs the access, reloads the grids and combos and
    ''' leaves the form in CANCELAR mode. If the store switch fails, a message is shown and nothing
    ''' is loaded.
    ''' </summary>
    Public Sub NovoFormLoad()

        Try
            licenca.ObterDadosLicenca()
            ' Must come before every Cliente(0) read below, because all loaders take the store id
            ' from the license.
            If licenca.AlteraDadosEmpresa(IdLojaCadastro) = False Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de grupos obrigatorios.", OperacoesFormularioEnum.ACESSO)

            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            ' Groups load first because the subgroup loader reads the focused group row.
            CarregaGridGrupoObrigatorio()
            CarregaGridSubgrupoObrigatorio()
            CarregaCombos()
            LimparCampos()

            cmbGrupo.Focus()
            ' CANCELAR disables the combos and grids until the operator presses Novo (F3).
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try

    End Sub
    ''' <summary>
    ''' Acts only while the form is visible, and hides it only after a Yes answer; the default
    ''' button is No, so pressing Enter keeps the form open.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                If MsgBox("Deseja sair?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro de grupos obrigatorios ", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' The field names given here (grupo, subgrupo, codigo, descricao, und_venda, codigo_sub,
    ''' descricao_sub, unidade, titulo) must match the columns of the tables bound later, since
    ''' Gravar and Excluir read rows by these names.
    ''' </summary>
    Public Sub CriaColunasGrid()
        'Grid Grupo Obrigatorio
        Try

            'Grid Grupo Obrigatorio
            utilitarios.CriaColunaGridGeral(grdViewGrupoObrigatorio, grdControlGrupoObrigatorio, True, "grupo", "Nome Grupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewGrupoObrigatorio.BestFitColumns()

            'Grid Subgrupo obrigatorio
            utilitarios.CriaColunaGridGeral(grdViewSubgrupoObrigatorio, grdControlSubgrupoObrigatorio, True, "subgrupo", "Nome Subgrupo", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSubgrupoObrigatorio.BestFitColumns()

            'Grid Seleção de produtos
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, True, "codigo", "Código", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "descricao", "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "und_venda", "Unidade", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutoSelecao.BestFitColumns()

            'Grid Produtos vinculados
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, True, "codigo_sub", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, False, "descricao_sub", "Descricao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, False, "unidade", "Unidade", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoVinculado, grdControlProdutoVinculado, False, "titulo", "Título", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutoVinculado.BestFitColumns()

            ' Drag-and-drop on the linked-products grid goes to shared module handlers; the
            ' visible row order left on this grid is what GravarOrdemItens saves as each item's
            ' position.
            Dim comportamento As DevExpress.Utils.DragDrop.DragDropBehavior = BehaviorManager1.GetBehavior(Of DevExpress.Utils.DragDrop.DragDropBehavior)(grdViewProdutoVinculado)
            AddHandler comportamento.DragDrop, AddressOf mdl_eventos_form.Global_Behavior_DragDrop
            AddHandler comportamento.DragOver, AddressOf mdl_eventos_form.Global_Behavior_DragOver

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the groups for the licensed store; the DataSource is cleared first so the old rows are
    ''' dropped before rebinding.
    ''' </summary>
    Public Sub CarregaGridGrupoObrigatorio()
        Try

            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            grdControlGrupoObrigatorio.DataSource = Nothing
            grdControlGrupoObrigatorio.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(False, True)
            grdViewGrupoObrigatorio.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' The grid is emptied before the null check, so with no focused group it stays empty instead
    ''' of showing another group's subgroups.
    ''' </summary>
    Public Sub CarregaGridSubgrupoObrigatorio()
        Try
            Dim dr As DataRow = grdViewGrupoObrigatorio.GetFocusedDataRow

            grdControlSubgrupoObrigatorio.DataSource = Nothing
            If IsNothing(dr) Then Exit Sub
            ' Grupo must be set on the shared object before the call; the same loader is called
            ' with True as first argument here and False in CarregaGridGrupoObrigatorio.
            cadastro.Produtos.GrupoSubgrupo.Grupo = dr("grupo").ToString
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdControlSubgrupoObrigatorio.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True, True)
            grdViewSubgrupoObrigatorio.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the products of the focused subgroup with checkbox multi-select, so Gravar can read
    ''' the checked rows through GetSelectedRows. With no focused subgroup the grid keeps its
    ''' previous rows.
    ''' </summary>
    Public Sub CarregaGridSelecao()
        Try

            Dim dr As DataRow = grdViewSubgrupoObrigatorio.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.SubGrupo = dr("subgrupo").ToString
            grdViewProdutoSelecao.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoSelecao.Columns("codigo").View.OptionsSelection.MultiSelect = True

            grdControlProdutoSelecao.DataSource = Nothing

            ' When the load returns False the grid stays cleared.
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(TipoConexaoBancoDados.SERVIDOR, OrdenacaoProduto.CODIGO, True, True, licenca.Cliente(0).DadosFiscais.RevendaAtiva) Then
                grdControlProdutoSelecao.DataSource = cadastro.Produtos.DtProdutosPesquisa
            End If
            grdViewProdutoSelecao.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Saves each checked product into the group and title from the combos, first for the
    ''' registering store and then for every store from MultilojaSelecao. It writes one log per
    ''' product, all under a single transaction id, then saves title and item ordering and reloads
    ''' the combos and grids. It runs in both INSERIR and ALTERAR modes; only INSERIR requires a
    ''' checked product.
    ''' </summary>
    Public Sub Gravar()
        Try
            ' Also guards the F5 shortcut, which calls Gravar whatever state the button is in.
            If btnGravar.Enabled = False Then Exit Sub

            Dim mensagem As String = "inserido"
            Dim IndexSelecionados As Integer()
            Dim idTransacao As Integer = 0

            ' In ALTERAR the operator must confirm; the answer only changes the word used in the
            ' log and final message.
            If acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                If MsgBox("Deseja alterar os dados do grupo de obrigatórios?", vbYesNo + vbQuestion + vbDefaultButton2) = vbNo Then
                    Exit Sub
                Else
                    mensagem = "alterado"
                End If
            End If
            ' The combo is re-enabled because cmbTitulo_GotFocus disables it once a group has
            ' text.
            If cmbGrupo.Text = "" Then
                MsgBox("Insira uma descrição para o Grupo de Obrigatórios!", vbExclamation, "Gw")
                cmbGrupo.Enabled = True
                cmbGrupo.Focus()
                Exit Sub
            End If

            If cmbTitulo.Text = "" Then
                MsgBox("Insira um título para o Grupo de Obrigatórios!", vbExclamation, "Gw")
                cmbTitulo.Focus()
                Exit Sub
            End If

            ' Zero or negative means no store was passed in, so the licensed store is used.
            If IdLojaCadastro <= 0 Then
                IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.DadosGerais.GrupoObrigatorio = utilitarios.RemoveAcentuacao(cmbGrupo.Text, False, True, 0, False, False, False, False, False)
            cadastro.Produtos.DadosGerais.GrupoObrigatorioTitulo = utilitarios.RemoveAcentuacao(cmbTitulo.Text, False, True, 0, False, False, False, False, False)
            ' These are row handles of the selection grid; GetDataRow turns each back into its
            ' DataRow.
            IndexSelecionados = grdViewProdutoSelecao.GetSelectedRows

            ' In ALTERAR mode an empty selection is accepted: the loop below runs zero times and
            ' only the ordering is saved.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR And IndexSelecionados.Length <= 0 Then
                MsgBox("Selecione pelo menos um produto para gravação do obrigatótio!", vbExclamation, "Gw")
                Exit Sub
            End If

            pgbObrigatorios.Minimum = 0
            ' The maximum equals the number of checked products and EditValue is set to i + 1
            ' after each, so with 3 products the bar reads 1, 2, 3.
            pgbObrigatorios.Maximum = IndexSelecionados.Count

            pgBarControlObrigatorios.AutoFillWidth = True
            pgBarControlObrigatorios.EditWidth = 300

            pgBarControlObrigatorios.Visibility = BarItemVisibility.Always
            lblOperacao.Visibility = BarItemVisibility.Always

            'Gera a transação para vincular ao log
            idTransacao = cadastro.Log.GerarCodigoTransacao

            ' Disabling the form stops the key handlers, which test Me.Enabled, from starting
            ' another save mid-loop; both the normal path and the catch re-enable it.
            Me.Enabled = False

            ' Other stores that receive the same record; the list is read once, before the loop.
            Dim listaempresas As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)

            For i As Integer = 0 To IndexSelecionados.Count - 1
                Dim dr = grdViewProdutoSelecao.GetDataRow(IndexSelecionados(i))

                ' Reset on every pass because the inner loop leaves IdLoja on the last other
                ' store.
                cadastro.Produtos.IdLoja = IdLojaCadastro
                cadastro.Produtos.DadosGerais.UnidadeVenda = dr("und_venda").ToString
                cadastro.Produtos.DadosGerais.DescricaoProduto = dr("descricao").ToString
                cadastro.Produtos.DadosGerais.CodigoProduto = dr("codigo")

                ' Registering store first. If this throws, the outer catch ends the whole save,
                ' and products already written in earlier passes stay written.
                cadastro.Produtos.GravarProdutoObrigatorio()

                ' Every other store gets the same product, and the title ordering is written after
                ' each one while IdLoja points at that store.
                For idx As Long = 0 To listaempresas.Count - 1
                    cadastro.Produtos.IdLoja = listaempresas(idx).idloja
                    cadastro.Produtos.GravarProdutoObrigatorio()
                    GravarOrdemTitulos()

                Next

                ' Leaves the shared object on the registering store; the log entry itself takes
                ' its store from the license inside GravarLog.
                cadastro.Produtos.IdLoja = IdLojaCadastro
                ' One log entry per product, all sharing idTransacao, with the product code as
                ' reference.
                GravarLog("O produto " & dr("descricao").ToString & " foi " & mensagem & " para o grupo de obrigatórios " & cmbGrupo.Text & " pelo operador " & NomeOperadorLogado, acaoFormulario, dr("codigo"), idTransacao)

                pgBarControlObrigatorios.EditValue = i + 1
                ' DoEvents lets the progress bar repaint while the form is disabled.
                System.Windows.Forms.Application.DoEvents()

            Next
            ' Ordering is written once more here, with IdLoja back on the registering store.
            GravarOrdemTitulos()
            ' Item positions come from the linked-products grid as it is bound at this moment;
            ' that grid is reloaded only afterwards.
            GravarOrdemItens()

            pgBarControlObrigatorios.Visibility = BarItemVisibility.Never
            lblOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            ' Group list first, then titles; each reload also rebuilds the title ordering grid
            ' through CarregarGridOrdenacaoTitulo.
            CarregaCombos()
            CarregaCombos(True)

            CarregaGridProdutosVinculados()
            CarregaGridSelecao()
            MsgBox("Grupo Obrigatorio " & mensagem & " com sucesso!", vbInformation, "Gw")

        Catch ex As Exception
            ' Restores the form and hides the progress items so a failed save leaves it usable.
            Me.Enabled = True
            pgBarControlObrigatorios.Visibility = BarItemVisibility.Never
            lblOperacao.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try

    End Sub
    ''' <summary>
    ''' Refills one combo: titles of the group in cmbGrupo when CarregaApenasTitulos is True,
    ''' otherwise the group list. Either way the title ordering grid is rebuilt for the current
    ''' group text. Items are cleared first and stay empty when the load returns False.
    ''' </summary>
    Public Sub CarregaCombos(Optional CarregaApenasTitulos As Boolean = False)
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The group filter is the raw combo text, which is empty on the first load from
            ' NovoFormLoad.
            cadastro.Produtos.DadosGerais.GrupoObrigatorio = cmbGrupo.Text

            If CarregaApenasTitulos Then
                cmbTitulo.Properties.Items.Clear()
                If cadastro.Produtos.CarregaDadosGrupoObrigatorio(True) Then cmbTitulo.Properties.Items.AddRange(cadastro.Produtos.ListaDeTitulosProdutosObrigatorios)
            Else
                cmbGrupo.Properties.Items.Clear()
                If cadastro.Produtos.CarregaDadosGrupoObrigatorio(False) Then cmbGrupo.Properties.Items.AddRange(cadastro.Produtos.ListaDeObrigatorios)
            End If

            CarregarGridOrdenacaoTitulo()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one OrdemTitulo per title of the current group, each id being its position in the
    ''' loaded list, and binds them to the ordering grid. Multi-select and dragging are switched on
    ''' here, and GravarOrdemTitulos later saves the visible order.
    ''' </summary>
    Private Sub CarregarGridOrdenacaoTitulo()
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.GrupoObrigatorio = cmbGrupo.Text

            grdControlTituloOrdenacao.DataSource = Nothing
            tlvTituloOrdenacao.OptionsSelection.MultiSelect = True
            tlvTituloOrdenacao.OptionsDragDrop.AllowDrag = True

            If cadastro.Produtos.CarregaDadosGrupoObrigatorio(True) Then
                ' IndexOf returns the first match, so titles A, B, A would get ids 0, 1, 0.
                Dim ordens As List(Of OrdemTitulo) = cadastro.Produtos.ListaDeTitulosProdutosObrigatorios _
                    .Select(Function(s) New OrdemTitulo() With {
                                .titulo = s,
                                .id = cadastro.Produtos.ListaDeTitulosProdutosObrigatorios.IndexOf(s)
                                }).ToList

                grdControlTituloOrdenacao.DataSource = ordens
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Saves each title's visible position in the ordering grid for whatever store
    ''' cadastro.Produtos.IdLoja holds when called. Selecting all rows is how every row handle is
    ''' gathered, and the selection is cleared again at the end.
    ''' </summary>
    Private Sub GravarOrdemTitulos()
        Try

            tlvTituloOrdenacao.SelectAll()
            Dim rowsIndex As Integer() = tlvTituloOrdenacao.GetSelectedRows

            grdControlTituloOrdenacao.Enabled = False

            If rowsIndex.Length > 0 Then
                For Each idx As Integer In rowsIndex
                    ' The saved position is the row's visible index on screen, not the id stored
                    ' in OrdemTitulo; for three visible rows the values written are 0, 1 and 2.
                    Dim vidx As Integer = tlvTituloOrdenacao.GetVisibleIndex(idx)
                    Dim dr = tlvTituloOrdenacao.GetRow(idx)
                    ' Each row object is an OrdemTitulo because the grid is bound to the list
                    ' built in CarregarGridOrdenacaoTitulo.
                    Dim ordem As OrdemTitulo = dr
                    cadastro.Produtos.GravarOrdemTituloObrigatorio(ordem.titulo, vidx)
                Next
            End If

            grdControlTituloOrdenacao.Enabled = True
            tlvTituloOrdenacao.ClearSelection()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Writes each linked row's id column with its visible index as the item position, gathering
    ''' rows by selecting all and clearing the selection afterwards. An empty grid writes nothing.
    ''' </summary>
    Private Sub GravarOrdemItens()
        Try

            grdViewProdutoVinculado.SelectAll()
            Dim rowsIndex As Integer() = grdViewProdutoVinculado.GetSelectedRows

            grdControlProdutoVinculado.Enabled = False

            For Each idx As Integer In rowsIndex
                Dim vidx As Integer = grdViewProdutoVinculado.GetVisibleIndex(idx)
                Dim id As Integer = grdViewProdutoVinculado.GetDataRow(idx)("id")
                cadastro.Produtos.GravarOrdemItemObrigatorio(id, vidx)
            Next

            grdControlProdutoVinculado.Enabled = True
            grdViewProdutoVinculado.ClearSelection()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Shows products already linked to the group and title in the combos; both must be non-empty,
    ''' otherwise the grid is cleared. Checkbox multi-select lets Excluir read the checked rows.
    ''' </summary>
    Public Sub CarregaGridProdutosVinculados()
        Try

            If cmbTitulo.Text = "" Or cmbGrupo.Text = "" Then
                grdControlProdutoVinculado.DataSource = Nothing
                Exit Sub
            End If

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            grdViewProdutoVinculado.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewProdutoVinculado.Columns("codigo_sub").View.OptionsSelection.MultiSelect = True

            cadastro.Produtos.DadosGerais.GrupoObrigatorioTitulo = cmbTitulo.Text
            grdControlProdutoVinculado.DataSource = Nothing
            ' The title goes in through DadosGerais and the group as an argument; when the load
            ' returns False the grid stays cleared.
            If cadastro.Produtos.CarregaProdutoObrigatoriosPorTitulo(cmbGrupo.Text) Then
                grdControlProdutoVinculado.DataSource = cadastro.Produtos.DtProdutosObrigatorios
            End If

            grdViewProdutoVinculado.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the combo text and both product grids; combo item lists and the group and subgroup
    ''' grids are left as they are.
    ''' </summary>
    Public Sub LimparCampos()
        Try

            cmbGrupo.Text = ""
            cmbTitulo.Text = ""
            grdControlProdutoVinculado.DataSource = Nothing
            grdControlProdutoSelecao.DataSource = Nothing

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles like the F3 caption: from INSERIR or ALTERAR it cancels, otherwise it starts an
    ''' insert with the group combo enabled. Fields are cleared in both cases.
    ''' </summary>
    Public Sub Novo()
        Try

            Call LimparCampos()

            cmbGrupo.Focus()

            ' Pressing F3 twice from CANCELAR goes to INSERIR and then back to CANCELAR.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                cmbGrupo.Enabled = True
                cmbGrupo.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the checked linked products from the group in the registering store and then in each
    ''' store from MultilojaSelecao. Checking every row counts as deleting the whole group, which is
    ''' refused when the group has at most one title and VerificaAdicionalObrigatorioVinculado(True)
    ''' returns True.
    ''' </summary>
    Public Sub Excluir()
        Try

            If btnExcluir.Enabled = False Then Exit Sub

            Dim mensagem As String = ""
            Dim selecionados As Integer()

            If cmbGrupo.Text = "" Then
                MsgBox("Insira um grupo para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                cmbGrupo.Focus()
                Exit Sub
            End If

            If Not grdViewProdutoVinculado.RowCount > 0 Then
                MsgBox("Não há produtos na lista para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            selecionados = grdViewProdutoVinculado.GetSelectedRows
            If Not selecionados.Count > 0 Then
                MsgBox("Marque um produto vinculado para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                grdViewProdutoVinculado.Focus()
                Exit Sub
            Else

                ' With 4 rows shown, checking all 4 gives Grupo and checking 3 gives Produto; the
                ' word drives the prompt, the block below and the final message.
                If selecionados.Count = grdViewProdutoVinculado.RowCount Then
                    mensagem = "Grupo"
                Else
                    mensagem = "Produto"
                End If

            End If

            If MsgBox("Deseja excluir esse " & mensagem & "?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbNo Then Exit Sub

            ' Same fallback to the licensed store as in Gravar.
            If Not IdLojaCadastro > 0 Then
                IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.DadosGerais.GrupoObrigatorio = cmbGrupo.Text
            cadastro.Produtos.DadosGerais.GrupoObrigatorioTitulo = cmbTitulo.Text

            ' Titles are reloaded for the current group so their count can be checked; if the load
            ' returns False the deletion goes ahead without the check.
            If cadastro.Produtos.CarregaDadosGrupoObrigatorio(True) Then
                If cadastro.Produtos.ListaDeTitulosProdutosObrigatorios.Count <= 1 Then
                    If cadastro.Produtos.VerificaAdicionalObrigatorioVinculado(True) And mensagem = "Grupo" Then
                        MsgBox("Não foi possível excluir grupo de obrigatórios! Há produtos utilizando este grupo.", MsgBoxStyle.Critical, "Gw")
                        cmbGrupo.Focus()
                        Exit Sub
                    End If
                End If
            End If

            pgbObrigatorios.Minimum = 0
            pgbObrigatorios.Maximum = selecionados.Count

            pgBarControlObrigatorios.AutoFillWidth = True
            pgBarControlObrigatorios.EditWidth = 300

            pgBarControlObrigatorios.Visibility = BarItemVisibility.Always
            lblOperacao.Visibility = BarItemVisibility.Always

            Me.Enabled = False

            ' Read once before the loop; erroLoja keeps only the last error raised by another
            ' store.
            Dim listaempresas As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)
            Dim erroLoja As Exception = Nothing

            For i As Integer = 0 To selecionados.Count - 1
                Dim dr = grdViewProdutoVinculado.GetDataRow(selecionados(i))

                ' Reset on every pass, since the inner loop leaves IdLoja on the last other store.
                cadastro.Produtos.IdLoja = IdLojaCadastro
                ' Only the product code changes per row; group and title were set once above and
                ' stay on the shared object.
                cadastro.Produtos.DadosGerais.CodigoProduto = dr("codigo_sub")
                cadastro.Produtos.ExcluirGrupoObrigatorio()

                ' Errors from the other stores are kept and reported at the end, so the loop goes on to the next
                ' store. An error in the registering store at 1036 still ends the whole delete
                ' through the outer catch.
                For idx As Long = 0 To listaempresas.Count - 1
                    Try
                        cadastro.Produtos.IdLoja = listaempresas(idx).idloja
                        cadastro.Produtos.ExcluirGrupoObrigatorio()
                    Catch exLoja As Exception
                        erroLoja = exLoja
                    End Try
                Next

                cadastro.Produtos.IdLoja = IdLojaCadastro

                pgBarControlObrigatorios.EditValue = i + 1
                System.Windows.Forms.Application.DoEvents()

            Next

            pgBarControlObrigatorios.Visibility = BarItemVisibility.Never
            lblOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            ' Reloaded before reporting, so rows removed in the registering store disappear even
            ' when another store failed.
            CarregaGridProdutosVinculados()

            ' A kept store error is reported in place of the success message.
            If erroLoja IsNot Nothing Then
                utilitarios.GravaErroGeral(erroLoja, CytaRio.ModuloSistema.CADASTROS, True)
            Else
                MsgBox(mensagem & " de obrigatórios excluido com sucesso!", vbInformation, "Gw")
            End If

        Catch ex As Exception
            ' Restores the form and hides progress so a failed delete leaves it usable.
            Me.Enabled = True
            pgBarControlObrigatorios.Visibility = BarItemVisibility.Never
            lblOperacao.Visibility = BarItemVisibility.Never
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Records the mode, then sets captions, icons and enabled state; VerificaPermissoes may then
    ''' disable Gravar or Excluir again. INSERIR and ALTERAR differ only in the Gravar caption and
    ''' icon, and neither enables cmbGrupo, which Novo and Gravar enable themselves. Any other enum
    ''' value only changes acaoFormulario.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnNovo.Caption = "Cancelar" & vbCrLf & "(F3)"

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Inserir" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    cmbTitulo.Enabled = True
                    btnExcluir.Enabled = True

                    grdControlGrupoObrigatorio.Enabled = True
                    grdControlSubgrupoObrigatorio.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                    grdControlTituloOrdenacao.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    btnNovo.Caption = "Cancelar" & vbCrLf & "(F3)"

                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit

                    cmbTitulo.Enabled = True
                    btnExcluir.Enabled = True

                    grdControlGrupoObrigatorio.Enabled = True
                    grdControlSubgrupoObrigatorio.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlProdutoVinculado.Enabled = True
                    grdControlTituloOrdenacao.Enabled = True

                Case OperacoesFormularioEnum.CANCELAR
                    btnNovo.Caption = "Novo" & vbCrLf & "(F3)"

                    btnGravar.Enabled = False
                    btnGravar.Caption = "Inserir" & vbCrLf & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save

                    cmbGrupo.Enabled = False
                    cmbTitulo.Enabled = False
                    btnExcluir.Enabled = False

                    grdControlGrupoObrigatorio.Enabled = False
                    grdControlSubgrupoObrigatorio.Enabled = False
                    grdControlProdutoSelecao.Enabled = False
                    grdControlProdutoVinculado.Enabled = False
                    grdControlTituloOrdenacao.Enabled = False

            End Select
            VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Only disables, never enables, so it must run after AcoesBotoesFormulario sets the defaults.
    ''' Excluir goes off in every mode without the delete flag, while Gravar depends on the mode:
    ''' with PerfilEditar False and PerfilGravar True an operator can insert but not alter.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            If Not PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then btnGravar.Enabled = False
            If Not PerfilExcluir Then btnExcluir.Enabled = False
            If Not PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then btnGravar.Enabled = False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the mode from the title. A title already in the combo list means altering, so its
    ''' linked products are loaded; a new title means inserting and the linked grid is cleared.
    ''' Under Option Compare Text the match ignores case, so abc matches ABC.
    ''' </summary>
    Public Sub CarregaCampos()
        Try
            Dim encontrou As Boolean = False

            For Each txt As String In cmbTitulo.Properties.Items
                If txt = cmbTitulo.Text Then
                    encontrou = True
                    Exit For
                End If
            Next

            If encontrou = True Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                CarregaGridProdutosVinculados()
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                grdControlProdutoVinculado.DataSource = Nothing
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    ''' <summary>
    ''' Logs under the licensed store, not IdLojaCadastro, with this form's operator fields; the
    ''' access and exit entries pass the default zero for codigoReferencia and idTransacao.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_OBRIGATORIO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
        End Try
    End Sub
    'Form Eventos 
    Private Sub frm_cadastro_produto_obrigatorio_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Shown is raised only the first time a form is displayed.
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub
    Private Sub frm_cadastro_produto_obrigatorio_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled. Fechar only hides the form after the operator confirms, so
        ' the instance is not disposed here.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Call Fechar()
    End Sub
    Private Sub frm_cadastro_produto_obrigatorio_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ignored while Gravar or Excluir has the form disabled.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F6 Then Excluir()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    ''' <summary>
    ''' Clicking a group reloads its subgroups; the product selection grid keeps the previous
    ''' subgroup's products until a subgroup is chosen.
    ''' </summary>
    Private Sub grdViewGrupoObrigatorio_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewGrupoObrigatorio.RowClick
        CarregaGridSubgrupoObrigatorio()
    End Sub
    Private Sub grdViewSubgrupoObrigatorio_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewSubgrupoObrigatorio.RowClick
        CarregaGridSelecao()
    End Sub
    Private Sub grdViewProdutoVinculado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoVinculado.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Excluir()
        End If
    End Sub
    ''' <summary>
    ''' Handled on KeyUp so the focused row has already moved when the subgroups reload.
    ''' </summary>
    Private Sub grdViewGrupoObrigatorio_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupoObrigatorio.KeyUp
        If (e.KeyCode = Keys.Up) Then
            CarregaGridSubgrupoObrigatorio()
        End If
        If (e.KeyCode = Keys.Down) Then
            CarregaGridSubgrupoObrigatorio()
        End If
    End Sub
    ''' <summary>
    ''' Right moves focus to the subgroup grid and loads its products; setting Handled for Right and
    ''' Left keeps the grid from also acting on those keys.
    ''' </summary>
    Private Sub grdViewGrupoObrigatorio_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupoObrigatorio.KeyDown
        If (e.KeyCode = Keys.Right) Then
            grdViewSubgrupoObrigatorio.Focus()
            CarregaGridSelecao()
            e.Handled = True
        End If
        If (e.KeyCode = Keys.Left) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Left returns to the group grid and reloads subgroups for its focused row; Right only moves
    ''' focus to the product grid.
    ''' </summary>
    Private Sub grdViewSubgrupoObrigatorio_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSubgrupoObrigatorio.KeyDown
        If (e.KeyCode = Keys.Left) Then
            grdViewGrupoObrigatorio.Focus()
            CarregaGridSubgrupoObrigatorio()
        End If
        If (e.KeyCode = Keys.Right) Then
            grdViewProdutoSelecao.Focus()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' KeyUp again, so the focused subgroup has already changed when its products load.
    ''' </summary>
    Private Sub grdViewSubgrupoObrigatorio_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSubgrupoObrigatorio.KeyUp
        If (e.KeyCode = Keys.Up) Then CarregaGridSelecao()
        If (e.KeyCode = Keys.Down) Then CarregaGridSelecao()
    End Sub
    ''' <summary>
    ''' Left returns to the subgroup grid and rebinds the selection grid, so checks made there are
    ''' lost.
    ''' </summary>
    Private Sub grdViewProdutoSelecao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoSelecao.KeyDown
        If (e.KeyCode = Keys.Left) Then
            grdViewSubgrupoObrigatorio.Focus()
            CarregaGridSelecao()
        End If
    End Sub
    Private Sub tlvOrdem_EndDrag(ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Picking a group reloads only its titles and the ordering grid; the group list itself stays.
    ''' </summary>
    Private Sub cmbGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrupo.SelectedIndexChanged
        Call CarregaCombos(True)
    End Sub
    ''' <summary>
    ''' Picking a title sets the mode through CarregaCampos.
    ''' </summary>
    Private Sub cmbTitulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTitulo.SelectedIndexChanged
        Call CarregaCampos()
    End Sub
    ''' <summary>
    ''' Once a group has text, entering the title combo locks the group combo; Novo and Gravar's
    ''' empty-group check enable it again.
    ''' </summary>
    Private Sub cmbTitulo_GotFocus(sender As Object, e As EventArgs) Handles cmbTitulo.GotFocus
        If cmbGrupo.Text <> "" Then cmbGrupo.Enabled = False
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub
    ''' <summary>
    ''' Goes through the same confirmation as Esc and the window close button.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Fechar()
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovo.ItemClick
        Call Novo()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluir.ItemClick
        Call Excluir()
    End Sub
End Class
