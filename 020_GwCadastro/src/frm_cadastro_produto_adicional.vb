' Maintains the products linked to a named additional group and title, for the store chosen at
' load and for every store that MultilojaSelecao returns. The user picks products by group and
' subgroup, checks them in the selection grid, and saves them together with the products already
' linked to that group and title. Deleting works the same way across stores. Dragging rows in the
' linked grid reorders the bound DataTable and saves each row's position. The dragged order of the
' titles grid is saved through GravarOrdemTitulo. Every data call goes through the one shared
' cadastro.Produtos object, so IdLoja, DadosGerais and the operator fields must be set right
' before each call. acaoFormulario holds the form's mode and decides which buttons and inputs are
' live.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.DragDrop
Imports System.Windows.Forms

Public Class frm_cadastro_produto_adicional
    ''' <summary>
    ''' cadastro is shared by every method. Its Produtos and Log properties act as the arguments of
    ''' the calls made after them, so each method sets the properties it needs right before calling.
    ''' </summary>
    Dim utilitarios As New CytaRio.Funcoes
    Dim cadastro As New GwCadastro.Operacoes
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' These public fields are set by the caller before the form is shown. The Perfil flags are
    ''' read by VerificaPermissoes, and PerfilLogado and CodigoOperadorLogado select the other
    ''' stores for saves and deletes.
    ''' </summary>
    Public CodigoOperadorLogado As Integer = 0
    Public IdLojaCadastro As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public PerfilVisualizar As Boolean = False
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    Public PerfilLogado As String = ""
    ''' <summary>
    ''' Holds the current mode, INSERIR, ALTERAR or CANCELAR, as set by AcoesBotoesFormulario. Novo
    ''' reads it to toggle between modes.
    ''' </summary>
    Dim acaoFormulario As OperacoesFormularioEnum

    Public Sub New()
        InitializeComponent()
        ' Columns are created once, before any DataSource is bound, so later loads only swap data
        ' into grids whose columns already exist.
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' Runs from the Shown handler. The later steps depend on each other in order: the license data
    ''' must be loaded before the store switch, each grid reads the focused row of the grid loaded
    ''' before it, and the form is then locked in CANCELAR mode.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            licenca.ObterDadosLicenca()

            ' If switching to IdLojaCadastro fails, nothing is loaded and the grids stay empty.
            If licenca.AlteraDadosEmpresa(IdLojaCadastro) = False Then
                MsgBox("Não foi possível alterar loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            GravarLog("o operador " & NomeOperadorLogado & " acessou o cadastro de produtos adicionais.", OperacoesFormularioEnum.ACESSO, 0, 0)
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            CarregaGridGrupo()
            CarregaGridSubgrupo()
            CarregaGridProdutoSelecao()
            CarregaGridProdutosVinculados()
            CarregaCombos()
            ' The form opens with inputs and buttons disabled, and F3 (Novo) unlocks it for
            ' insertion.
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ' Cells can't be edited. Rows in the linked grid can only be checked for deletion or
            ' moved by drag and drop.
            grdViewVinculados.OptionsBehavior.Editable = False
            ' The drag handlers act only on grdViewVinculados. The titles grid enables dragging in
            ' CarregaGridOrdenacaoTitulo but has no handler here.
            With BehaviorManager1.GetBehavior(Of DragDropBehavior)(grdViewVinculados)
                AddHandler .DragDrop, AddressOf Behavior_DragDrop
                AddHandler .DragOver, AddressOf Behavior_DragOver
            End With

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub


    ''' <summary>
    ''' Asks only while the form is visible, and the default button is No. Confirming logs the exit
    ''' and hides the form without disposing it.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible = True Then
                If MsgBox("Deseja sair?", vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou o cadastro grupo de adicionais.", OperacoesFormularioEnum.SAIDA, 0, 0)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The field names given here must match the columns of the DataTables bound later. They are
    ''' also read by name elsewhere: "codigo" and "descricao" in GravarAdicionais, and
    ''' "codigo_produto_adicional" and "descricao_produto" in the save, delete and reorder code.
    ''' </summary>
    Public Sub CriaColunasGrid()
        Try
            utilitarios.CriaColunaGridGeral(grdViewGrupo, grdControlGrupo, True, "grupo", "Nome Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewGrupo.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewSubgrupo, grdControlSubgrupo, True, "subgrupo", "Nome Subgrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSubgrupo.BestFitColumns()

            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, True, "codigo", "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewProdutoSelecao, grdControlProdutoSelecao, False, "descricao", "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewProdutoSelecao.BestFitColumns()


            utilitarios.CriaColunaGridGeral(grdViewVinculados, grdControlVinculados, True, "codigo_produto_adicional", "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewVinculados, grdControlVinculados, False, "descricao_produto", "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewVinculados.BestFitColumns()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reorders rows inside the linked grid by moving DataRows in its bound DataTable. Each moved
    ''' row is recreated from the original's values, the original is removed, and the copy is
    ''' inserted at dropIndex. AlteraOrdemItensTitulo then saves the new positions. A drop from
    ''' another view, or with no action, changes nothing.
    ''' </summary>
    Private Sub Behavior_DragDrop(ByVal sender As Object, ByVal e As DragDropEventArgs)

        Try
            Dim targetView As GridView = (TryCast(e.Target, GridView))
            Dim sourceView As GridView = (TryCast(e.Source, GridView))
            If e.Action = DragDropActions.None OrElse sourceView IsNot targetView Then
                Return
            End If

            Dim sourceTable As System.Data.DataTable = TryCast(sourceView.GridControl.DataSource, System.Data.DataTable)
            ' The drop point comes from the current cursor position, converted to the grid's
            ' client coordinates, to find the row under the cursor.
            Dim sourceView_Point As Point = targetView.GridControl.PointToClient(System.Windows.Forms.Cursor.Position)


            Dim targetHitInfo As GridHitInfo = targetView.CalcHitInfo(sourceView_Point)
            ' The dragged rows arrive as an array of row handles in the order the drag carried
            ' them.
            Dim sourceRowHandles() As Integer = e.GetData(Of Integer())()
            Dim targetRowHandle As Integer = targetHitInfo.RowHandle

            Dim targetRowIndex As Integer = targetView.GetDataSourceRowIndex(targetRowHandle)
            Dim data As New List(Of DataRow)()
            For Each rowHandle As Integer In sourceRowHandles
                Dim rowIndex As Integer = sourceView.GetDataSourceRowIndex(rowHandle)
                Dim dr As DataRow = sourceTable.Rows(rowIndex)
                data.Add(dr)
            Next

            Dim dropIndex As Integer
            Dim sortedHandle As Integer

            Select Case e.InsertType
                Case InsertType.Before
                    ' For Before, a target lying past the last dragged handle moves up by one once
                    ' a dragged row is removed, so the index is reduced. Example: dragging handle
                    ' 1 before data row 4 gives dropIndex 3. After row 1 is removed, the old row 4
                    ' sits at 3, so the insert lands just before it.
                    dropIndex = If(targetRowIndex > sourceRowHandles(sourceRowHandles.Length - 1), targetRowIndex - 1, targetRowIndex)
                    ' A negative dropIndex skips both the move and the saving of the order.
                    If dropIndex >= 0 Then
                        ' Rows are inserted at the same index, first to last when moving down and
                        ' last to first when moving up, so a multi-row drag keeps its original
                        ' relative order.
                        For idx As Integer = If(dropIndex < targetRowIndex, 0, data.Count - 1) To If(dropIndex < targetRowIndex, data.Count - 1, 0) Step If(dropIndex < targetRowIndex, 1, -1)
                            Dim original As DataRow = data(idx)
                            ' The inserted row is a new DataRow carrying a copy of the original's
                            ' ItemArray. The original leaves the table through Remove.
                            Dim newbie As DataRow = sourceTable.NewRow()
                            newbie.ItemArray = original.ItemArray
                            sourceTable.Rows.Remove(original)
                            sourceTable.Rows.InsertAt(newbie, dropIndex)
                        Next
                        AlteraOrdemItensTitulo()
                    End If
                Case InsertType.After
                    ' For After, a target lying before the first dragged handle keeps its index
                    ' when the dragged rows are removed, so the insert goes one past it. Example:
                    ' dragging handle 5 after data row 2 gives dropIndex 3, which is right after
                    ' row 2.
                    dropIndex = If(targetRowIndex < sourceRowHandles(0), targetRowIndex + 1, targetRowIndex)
                    If dropIndex >= 0 Then
                        ' Here the loop runs last to first when dropIndex is above the target, and
                        ' first to last otherwise. Repeated inserts at the same index then keep
                        ' the dragged rows in their original order.
                        For idx As Integer = If(dropIndex > targetRowIndex, data.Count - 1, 0) To If(dropIndex > targetRowIndex, 0, data.Count - 1) Step If(dropIndex > targetRowIndex, -1, 1)
                            Dim original As DataRow = data(idx)
                            Dim newbie As DataRow = sourceTable.NewRow()
                            newbie.ItemArray = original.ItemArray
                            sourceTable.Rows.Remove(original)
                            sourceTable.Rows.InsertAt(newbie, dropIndex)
                        Next
                        AlteraOrdemItensTitulo()
                    End If
                Case Else
                    ' No other insert type moves rows. With -1, GetRowHandle gives no valid row
                    ' for the focus below.
                    dropIndex = -1
            End Select

            ' Focuses and selects the row now at dropIndex, so the moved row stays highlighted.
            sortedHandle = targetView.GetRowHandle(dropIndex)
            targetView.FocusedRowHandle = sortedHandle
            targetView.SelectRow(targetView.FocusedRowHandle)

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' The grid's own drop-position logic decides the insert type, indicator and action. The
    ''' results are copied onto the behavior's arguments, and DragDrop later switches on
    ''' e.InsertType.
    ''' </summary>
    Private Sub Behavior_DragOver(ByVal sender As Object, ByVal e As DragOverEventArgs)
        Try
            Dim args As DragOverGridEventArgs = DragOverGridEventArgs.GetDragOverGridEventArgs(e)

            e.InsertType = args.InsertType
            e.InsertIndicatorLocation = args.InsertIndicatorLocation
            e.Action = args.Action
            System.Windows.Forms.Cursor.Current = args.Cursor
            args.Handled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves each linked row's visible position as its order, keyed by store, group text, title
    ''' text and product code. Example: rows A, B and C in that order are saved with 0, 1 and 2.
    ''' Nothing is written when the grid is empty or the group text is empty.
    ''' </summary>
    Public Sub AlteraOrdemItensTitulo()
        Try

            If grdViewVinculados.RowCount > 0 Then
                If String.IsNullOrEmpty(cmbGruposAdicionais.Text) = False Then
                    For i As Integer = 0 To grdViewVinculados.RowCount - 1
                        cadastro.Produtos.AdicionaisGravaOrdenacao(CLng(licenca.Cliente(0).DadosFiscais.IdLoja), cmbGruposAdicionais.Text, cboTitulo.Text, CLng(grdViewVinculados.GetRowCellValue(i, "codigo_produto_adicional").ToString), i)
                    Next
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub
    ''' <summary>
    ''' IdLoja is set on the GrupoSubgrupo object before the query. DataSource is reset to Nothing
    ''' first so the grid rebinds to the newly returned table.
    ''' </summary>
    Public Sub CarregaGridGrupo()
        Try
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            grdControlGrupo.DataSource = Nothing
            grdControlGrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(False, True)
            grdViewGrupo.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Subgroups follow the focused group row, which is passed through GrupoSubgrupo.Grupo. With no
    ''' focused group, the subgroup grid keeps what it showed before.
    ''' </summary>
    Public Sub CarregaGridSubgrupo()
        Try
            Dim drGrupo As DataRow = grdViewGrupo.GetFocusedDataRow()
            If IsNothing(drGrupo) = False Then
                cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.GrupoSubgrupo.Grupo = drGrupo("grupo").ToString
                grdControlSubgrupo.DataSource = Nothing
                grdControlSubgrupo.DataSource = cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True, True)
                grdViewSubgrupo.BestFitColumns()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Products follow the focused subgroup. The grid uses checkbox row selection, and the checked
    ''' rows are what GravarAdicionais adds. If the load returns False, the grid stays empty. With
    ''' no focused subgroup, the grid is left untouched.
    ''' </summary>
    Public Sub CarregaGridProdutoSelecao()

        Try
            Dim drSubgrupo As DataRow = grdViewSubgrupo.GetFocusedDataRow()
            If IsNothing(drSubgrupo) = False Then

                cadastro.Produtos.DadosGerais.SubGrupo = drSubgrupo("subgrupo").ToString
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                grdViewProdutoSelecao.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
                grdViewProdutoSelecao.Columns("codigo").View.OptionsSelection.MultiSelect = True

                grdControlProdutoSelecao.DataSource = Nothing

                If cadastro.Produtos.CarregaProdutosPeloSubGrupo(CytaRio.TipoConexaoBancoDados.SERVIDOR, OrdenacaoProduto.CODIGO, True, True, False) = True Then
                    grdControlProdutoSelecao.DataSource = cadastro.Produtos.DtProdutosPesquisa
                End If

                grdViewProdutoSelecao.BestFitColumns()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub
    ''' <summary>
    ''' Saves the current group and title with two sets of products: those already in the linked
    ''' grid and those checked in the selection grid. A product present in both is added to the list
    ''' twice and written twice. Insert or alter affects only the log wording and action. For each
    ''' product, the save runs for the main store and then for each other store.
    ''' </summary>
    Public Sub GravarAdicionais()
        Try
            Dim logOperacao As String = ""
            Dim acao As OperacoesFormularioEnum
            Dim codigoTransacao As Integer = 0
            Dim listaAdicionais As New List(Of cls_produtos_dados_gerais)


            ' This guard also applies when the method is reached through F5, so keyboard saving
            ' respects the mode and the permissions.
            If btnGravar.Enabled = False Then Exit Sub

            If cmbGruposAdicionais.Text = "" Then
                MsgBox("Insira uma descrição para o grupo de adicionais!", vbExclamation, "Gw")
                cmbGruposAdicionais.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(cboTitulo.Text) Then
                MsgBox("Insira um título para o grupo de adicionais!", vbExclamation, "Gw")
                cboTitulo.Focus()
                Exit Sub
            End If

            ' An unset store id falls back to the store of the loaded license.
            If IdLojaCadastro <= 0 Then
                IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            ' The result of this check only picks the label "alterado" or "inserido" and the log
            ' action. The same save runs either way.
            If cadastro.Produtos.VerificaAdicionalObrigatorioVinculado(False) = True Then
                logOperacao = "alterado"
                acao = OperacoesFormularioEnum.ALTERAR
            Else
                logOperacao = "inserido"
                acao = OperacoesFormularioEnum.INSERIR
            End If

            cadastro.Produtos.CodigoOperadorLogado = Me.CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = Me.NomeOperadorLogado
            cadastro.Produtos.IdLoja = Me.IdLojaCadastro

            If IsNothing(grdControlVinculados.DataSource) = False Then
                Dim dtProdutosVinculados As DataTable = grdControlVinculados.DataSource
                For Each dr As DataRow In dtProdutosVinculados.Rows
                    Dim produto As New cls_produtos_dados_gerais
                    ' The group name is stored with accents removed. CarregaComboTitulo and
                    ' VerificaSeGrupoAdicionalExiste query with the same conversion.
                    produto.GrupoAdicional = utilitarios.RemoveAcentuacao(cmbGruposAdicionais.Text, False, True, 0, False, False, False, False, False)
                    produto.AdicionaisTitulo = utilitarios.RemoveAcentuacao(cboTitulo.Text, False, True, 200, False, False, False, False, False)
                    ' An empty box saves 0, and otherwise the text is converted on assignment.
                    ' Example: "" gives 0 and "3" gives 3.
                    produto.AdicionalQtdMaximaTitulo = IIf(String.IsNullOrEmpty(txtMaximo.Text) = True, 0, txtMaximo.Text)
                    produto.CodigoProduto = dr.Item("codigo_produto_adicional")
                    produto.DescricaoProduto = dr.Item("descricao_produto")
                    listaAdicionais.Add(produto)
                Next
            End If


            ' With CheckBoxRowSelect, these are the rows checked by the user, as row handles of
            ' the selection grid.
            Dim selecao() As Integer = grdViewProdutoSelecao.GetSelectedRows()
            If IsNothing(selecao) = False Then

                If selecao.Length > 0 Then
                    For i As Integer = 0 To selecao.Count - 1
                        Dim dr As DataRow = grdViewProdutoSelecao.GetDataRow(selecao(i))
                        Dim produto As New cls_produtos_dados_gerais
                        produto.GrupoAdicional = utilitarios.RemoveAcentuacao(cmbGruposAdicionais.Text, False, True, 0, False, False, False, False, False)
                        produto.AdicionaisTitulo = utilitarios.RemoveAcentuacao(cboTitulo.Text, False, True, 200, False, False, False, False, False)
                        produto.AdicionalQtdMaximaTitulo = IIf(String.IsNullOrEmpty(txtMaximo.Text) = True, 0, txtMaximo.Text)
                        produto.CodigoProduto = dr.Item("codigo")
                        produto.DescricaoProduto = dr.Item("descricao")
                        listaAdicionais.Add(produto)
                    Next
                End If
            End If


            pgbAdicionais.Minimum = 0
            ' The bar's maximum is the number of products to save. EditValue is set to i + 1 after
            ' each one, so the bar is full after the last product.
            pgbAdicionais.Maximum = listaAdicionais.Count
            pgBarControlAdicionais.AutoFillWidth = True
            pgBarControlAdicionais.EditWidth = 300
            pgBarControlAdicionais.Visibility = BarItemVisibility.Always
            lblStatusOperacao.Visibility = BarItemVisibility.Always

            ' One transaction code is shared by every log entry of this save, which groups them as
            ' a single operation.
            codigoTransacao = cadastro.Log.GerarCodigoTransacao()

            ' The form stays disabled during the loop. DoEvents lets the progress bar repaint, and
            ' the Me.Enabled guard in KeyDown ignores keys in the meantime. The Catch block
            ' re-enables the form.
            Me.Enabled = False

            Dim multilojasNaoMatriz As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)


            ' The number of writes grows with the number of stores. Example: 3 products and 2
            ' other stores give 9 calls to GravarProdutosAdicionais and 7 calls to
            ' GravarOrdemTitulo (one per store per product, plus one after the loop).
            For i As Integer = 0 To listaAdicionais.Count - 1
                cadastro.Produtos.IdLoja = IdLojaCadastro
                cadastro.Produtos.DadosGerais = listaAdicionais(i)
                cadastro.Produtos.GravarProdutosAdicionais(OpcaoProdutosEspeciais.HAMBURGUER)


                For c As Long = 0 To multilojasNaoMatriz.Count - 1
                    cadastro.Produtos.IdLoja = multilojasNaoMatriz(c).idloja
                    cadastro.Produtos.GravarProdutosAdicionais(OpcaoProdutosEspeciais.HAMBURGUER)
                    GravarOrdemTitulo()
                Next
                ' Points cadastro.Produtos back at the main store before logging and before the
                ' next product.
                cadastro.Produtos.IdLoja = IdLojaCadastro
                GravarLog("O produto " & listaAdicionais(i).DescricaoProduto & " foi " & logOperacao & " para o grupo de adicionais " & cmbGruposAdicionais.Text & " com sucesso!", acao, listaAdicionais(i).CodigoProduto, codigoTransacao)
                pgBarControlAdicionais.EditValue = i + 1
                Application.DoEvents()
            Next
            GravarOrdemTitulo()
            pgBarControlAdicionais.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True

            ' After a save the mode is INSERIR or ALTERAR, so Novo switches the form to CANCELAR
            ' and clears the group, title and maximum. The reloads that follow then run with empty
            ' group text, so the linked grid ends up cleared.
            Novo()

            CarregaCombos()
            CarregaComboTitulo()
            CarregaGridProdutosVinculados()
            grdControlProdutoSelecao.DataSource = Nothing
            CarregaGridProdutoSelecao()

            MsgBox("Adicional gravado com sucesso!", vbInformation, "Gw")
            cboTitulo.Focus()

        Catch ex As Exception
            pgBarControlAdicionais.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the products linked to the typed group and title for the license's store, and fills
    ''' the maximum quantity for that title. Empty group text clears the grid and stops.
    ''' </summary>
    Public Sub CarregaGridProdutosVinculados()
        Try
            If cmbGruposAdicionais.Text = "" Then
                grdControlVinculados.DataSource = Nothing
                Exit Sub
            End If

            cadastro.Produtos.DadosGerais.GrupoAdicional = cmbGruposAdicionais.Text
            cadastro.Produtos.DadosGerais.AdicionaisTitulo = cboTitulo.Text
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja


            grdViewVinculados.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            grdViewVinculados.Columns("codigo_produto_adicional").View.OptionsSelection.MultiSelect = True
            grdControlVinculados.DataSource = Nothing
            If cadastro.Produtos.CarregaDadosGrupoAdicionaisPorTituloEGrupo() = True Then
                grdControlVinculados.DataSource = cadastro.Produtos.DtProdutosAdicionais
                grdViewVinculados.BestFitColumns()
            End If


            ' This runs whenever DtProdutosAdicionais is not Nothing, whatever the load returned.
            ' With no matching row, txtMaximo keeps its previous value.
            If IsNothing(cadastro.Produtos.DtProdutosAdicionais) = False Then
                Dim drQtdMaxima As System.Data.DataRow()
                ' Single quotes in the title are doubled so the filter expression stays valid.
                ' Example: the title d'x becomes categoria_nome='d''x'.
                drQtdMaxima = cadastro.Produtos.DtProdutosAdicionais.Select("categoria_nome='" & cboTitulo.Text.Replace("'", "''") & "'")
                If IsNothing(drQtdMaxima) = False Then
                    If drQtdMaxima.Length > 0 Then
                        txtMaximo.Text = drQtdMaxima(0)("qtd_maxima")
                    End If
                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' The group list is cleared first. If the load returns False, the combo stays empty.
    ''' </summary>
    Public Sub CarregaCombos()
        Try
            cmbGruposAdicionais.Properties.Items.Clear()
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            If cadastro.Produtos.CarregaDadosGrupoAdicionais(True) = False Then Exit Sub
            cmbGruposAdicionais.Properties.Items.AddRange(cadastro.Produtos.ListaDeGruposAdicionais)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the titles of the current group, looked up with accents removed as they are saved.
    ''' </summary>
    Public Sub CarregaComboTitulo()
        Try
            cboTitulo.Properties.Items.Clear()
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            Dim ef As List(Of String) = cadastro.Produtos.CarregaTituloAdicionalPorGrupo(utilitarios.RemoveAcentuacao(cmbGruposAdicionais.Text, False, True, 0, False, False, False, False, False))
            cboTitulo.Properties.Items.AddRange(ef)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the group's titles as OrdemTitulo items whose id is the title's position in the list.
    ''' IndexOf returns the first match, so repeated titles share an id. Example: A, B, A gives ids
    ''' 0, 1, 0.
    ''' </summary>
    Public Sub CarregaGridOrdenacaoTitulo()
        Try
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            Dim lista As List(Of String) = cadastro.Produtos.CarregaTituloAdicionalPorGrupo(utilitarios.RemoveAcentuacao(cmbGruposAdicionais.Text, False, True, 0, False, False, False, False, False))
            grdControlTituloOrdenacao.DataSource = Nothing
            tlvTituloOrdenacao.OptionsSelection.MultiSelect = True
            tlvTituloOrdenacao.OptionsDragDrop.AllowDrag = True

            grdControlTituloOrdenacao.DataSource = lista.Select(Function(t) New OrdemTitulo With {
                                                           .titulo = t,
                                                           .id = lista.IndexOf(t)}).ToList

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves each title with its visible index, which reflects any dragging in the titles grid.
    ''' Every row is selected first so every title is written. The grid is disabled while writing.
    ''' The method also clears the checked rows of the linked grid.
    ''' </summary>
    Public Sub GravarOrdemTitulo()
        Try
            tlvTituloOrdenacao.SelectAll()
            Dim linhas As Integer() = tlvTituloOrdenacao.GetSelectedRows()
            grdControlTituloOrdenacao.Enabled = False
            For Each linha As Integer In linhas
                Dim dr As OrdemTitulo = tlvTituloOrdenacao.GetRow(linha)
                cadastro.Produtos.GravarOrdemTituloAdicional(dr.titulo, tlvTituloOrdenacao.GetVisibleIndex(linha))
            Next
            grdControlTituloOrdenacao.Enabled = True
            grdViewVinculados.ClearSelection()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the products checked in the linked grid, for the main store and then for the other
    ''' stores. Checking every row counts as deleting the whole group. Example: 3 rows with 3
    ''' checked gives "Grupo", and with 2 checked gives "Produto(s)".
    ''' </summary>
    Public Sub Excluir()
        Try
            Dim TipoExclusao As String = ""
            If btnExcluir.Enabled = False Then Exit Sub

            If grdViewVinculados.RowCount <= 0 Then
                MsgBox("Não há ítens na lista para exlusão!", vbExclamation, "Gw")
                Exit Sub
            End If

            Dim selecao() As Integer = grdViewVinculados.GetSelectedRows()
            If selecao.Count <= 0 Then
                MsgBox("Marque um produto vinculado para exclusão!", vbExclamation, "Gw")
                grdViewVinculados.Focus()
                Exit Sub
            End If

            ' The default button is No, so pressing Enter cancels the delete.
            If MsgBox("Deseja excluir o produto vinculado?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                Exit Sub
            End If

            If (selecao.Count = grdViewVinculados.RowCount) Then
                TipoExclusao = "Grupo"
            Else
                TipoExclusao = "Produto(s)"
            End If

            If IdLojaCadastro <= 0 Then
                IdLojaCadastro = licenca.Cliente(0).DadosFiscais.IdLoja
            End If

            cadastro.Produtos.IdLoja = IdLojaCadastro
            cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
            cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
            cadastro.Produtos.DadosGerais.GrupoAdicional = cmbGruposAdicionais.Text
            If TipoExclusao = "Grupo" Then
                ' A whole-group delete is refused when this check returns True, and nothing is
                ' deleted.
                If cadastro.Produtos.VerificaAdicionalObrigatorioVinculado(False) = True Then
                    MsgBox("Não foi possível excluir grupo adicional! Há produtos utilizando este grupo.", vbCritical, "Gw")
                    Exit Sub
                End If

            End If

            pgbAdicionais.Minimum = 0
            pgbAdicionais.Maximum = selecao.Count
            pgBarControlAdicionais.AutoFillWidth = True
            pgBarControlAdicionais.EditWidth = 300
            pgBarControlAdicionais.Visibility = BarItemVisibility.Always
            lblStatusOperacao.Visibility = BarItemVisibility.Always

            Me.Enabled = False
            Dim drlinha As DataRow


            Dim multilojasNaoMatriz As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, IdLojaCadastro, False, CodigoOperadorLogado)
            For i As Integer = 0 To selecao.Count - 1
                drlinha = grdViewVinculados.GetDataRow(selecao(i))
                cadastro.Produtos.IdLoja = IdLojaCadastro
                cadastro.Produtos.DadosGerais.CodigoProduto = drlinha.Item("codigo_produto_adicional")
                ' A failure in the main store restores the UI and stops the loop. Products already
                ' deleted stay deleted, and the rest are not processed.
                If cadastro.Produtos.ExcluirProdutoVinculadoAdicional() = False Then
                    pgBarControlAdicionais.Visibility = BarItemVisibility.Never
                    lblStatusOperacao.Visibility = BarItemVisibility.Never
                    Me.Enabled = True
                    Exit Sub
                End If
                ' An exception in one of the other stores is ignored, so the remaining stores and
                ' products still run.
                For h As Long = 0 To multilojasNaoMatriz.Count - 1
                    Try
                        cadastro.Produtos.IdLoja = multilojasNaoMatriz(h).idloja
                        cadastro.Produtos.ExcluirProdutoVinculadoAdicional()
                    Catch ex As Exception

                    End Try

                Next
                cadastro.Produtos.IdLoja = IdLojaCadastro
                pgBarControlAdicionais.EditValue = i + 1
                Application.DoEvents()
            Next

            pgBarControlAdicionais.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            CarregaGridProdutosVinculados()
            ' The group combo is reloaded only after a whole-group delete, since only then can the
            ' group name disappear.
            If TipoExclusao = "Grupo" Then
                CarregaCombos()
            End If
            MsgBox(TipoExclusao & " de adicionais excluido(s) com sucesso!", vbInformation, "Gw")

        Catch ex As Exception
            pgBarControlAdicionais.Visibility = BarItemVisibility.Never
            lblStatusOperacao.Visibility = BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the mode: INSERIR or ALTERAR goes to CANCELAR, and CANCELAR goes to INSERIR. This
    ''' matches btnNovo's caption flipping between "Cancelar" and "Inserir". Either way, the inputs
    ''' are cleared and the group, subgroup and title grids are reloaded for an empty group.
    ''' </summary>
    Public Sub Novo()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
            End If

            cmbGruposAdicionais.Text = ""
            cboTitulo.Text = ""
            txtMaximo.Text = "0"
            CarregaGridGrupo()
            CarregaGridSubgrupo()
            CarregaGridOrdenacaoTitulo()
            grdControlProdutoSelecao.DataSource = Nothing
            grdControlVinculados.DataSource = Nothing
            cmbGruposAdicionais.Focus()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the new mode and enables or locks the inputs to match. INSERIR and ALTERAR differ
    ''' only in the Gravar caption and image, and CANCELAR disables everything. VerificaPermissoes
    ''' runs last so the profile flags can override what was enabled here.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    txtMaximo.Enabled = True
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = True
                    btnExcluir.Enabled = True
                    cmbGruposAdicionais.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubgrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlVinculados.Enabled = True
                    cboTitulo.Enabled = True
                    grdControlTituloOrdenacao.Enabled = True
                Case OperacoesFormularioEnum.ALTERAR
                    txtMaximo.Enabled = True
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Enabled = True
                    btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnExcluir.Enabled = True
                    cmbGruposAdicionais.Enabled = True
                    grdControlGrupo.Enabled = True
                    grdControlSubgrupo.Enabled = True
                    grdControlProdutoSelecao.Enabled = True
                    grdControlVinculados.Enabled = True
                    cboTitulo.Enabled = True
                    grdControlTituloOrdenacao.Enabled = True
                Case OperacoesFormularioEnum.CANCELAR
                    txtMaximo.Enabled = False
                    btnNovo.Caption = "Inserir" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Enabled = False
                    btnExcluir.Enabled = False
                    cmbGruposAdicionais.Enabled = False
                    grdControlGrupo.Enabled = False
                    grdControlSubgrupo.Enabled = False
                    grdControlProdutoSelecao.Enabled = False
                    grdControlVinculados.Enabled = False
                    cboTitulo.Enabled = False
                    grdControlTituloOrdenacao.Enabled = False
            End Select
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Permissions can only disable buttons. Gravar is turned off when inserting without
    ''' PerfilGravar or when altering without PerfilEditar. Excluir is turned off in every mode when
    ''' PerfilExcluir is False.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            If PerfilGravar = False And acaoFormulario = OperacoesFormularioEnum.INSERIR Then btnGravar.Enabled = False
            If PerfilEditar = False And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then btnGravar.Enabled = False
            If PerfilExcluir = False Then btnExcluir.Enabled = False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Whether the typed group is found decides the mode. A found group enters ALTERAR and loads
    ''' its title order. An unknown group enters INSERIR and clears both product grids.
    ''' </summary>
    Public Sub VerificaSeGrupoAdicionalExiste()
        Try
            If cmbGruposAdicionais.Text = "" Then Exit Sub
            cadastro.Produtos.DadosGerais.GrupoAdicional = utilitarios.RemoveAcentuacao(cmbGruposAdicionais.Text, False, True, 0, False, False, False, False, False)
            If cadastro.Produtos.CarregaDadosGrupoAdicionais(False) = True Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                CarregaGridOrdenacaoTitulo()
            Else
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                grdControlVinculados.DataSource = Nothing
                grdControlProdutoSelecao.DataSource = Nothing
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The log's store is always the license's store, not IdLojaCadastro. Calls outside a save pass
    ''' 0 as the transaction code.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_GRUPO_ADICIONAIS
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            cadastro.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Private Sub frm_cadastro_produtos_adicionais_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible = True Then
            ' Under WinForms, Shown is raised on a form's first display, and later shows of the
            ' hidden instance don't raise it again.
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_produtos_adicionais_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled and handed to Fechar, which only hides the form. The same
        ' instance is hidden and shown again rather than disposed, so its state survives between
        ' uses.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' Any other close reason returned above and lets the form close normally.
        e.Cancel = True
        Me.Fechar()
    End Sub

    Private Sub frm_cadastro_produto_adicional_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while a save or delete loop has the form disabled. F5 and F6 go through
        ' methods that also check their button's Enabled state.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.Escape Then Me.Fechar()
        If e.KeyCode = Keys.F3 Then Me.Novo()
        If e.KeyCode = Keys.F5 Then Me.GravarAdicionais()
        If e.KeyCode = Keys.F6 Then Me.Excluir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Me.GravarAdicionais()
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Me.Excluir()
    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Me.Novo()
    End Sub
    Private Sub grdViewGrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewGrupo.RowClick
        ' Clicking a group row loads that group's subgroups.
        CarregaGridSubgrupo()
    End Sub

    Private Sub grdViewSubgrupo_RowClick(sender As Object, e As RowClickEventArgs) Handles grdViewSubgrupo.RowClick
        CarregaGridProdutoSelecao()
    End Sub
    ''' <summary>
    ''' Delete runs the same checks and confirmation as the Excluir button.
    ''' </summary>
    Private Sub grdViewVinculados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewVinculados.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.Excluir()
        End If
    End Sub


    Private Sub grdViewGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyDown
        ' Right moves to the subgroup grid and loads the products of its focused row. Left is
        ' swallowed, because the group grid is the first in the chain.
        If e.KeyCode = Keys.Right Then
            grdViewSubgrupo.Focus()
            CarregaGridProdutoSelecao()
            e.Handled = True
        End If
        If e.KeyCode = Keys.Left Then
            e.Handled = True
        End If
    End Sub

    Private Sub grdViewSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSubgrupo.KeyDown
        ' Right and Left step focus along the grids group, subgroup and product selection.
        If e.KeyCode = Keys.Right Then
            grdViewProdutoSelecao.Focus()
            e.Handled = True
        End If

        If e.KeyCode = Keys.Left Then
            grdViewGrupo.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub grdViewProdutoSelecao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewProdutoSelecao.KeyDown

        ' Left returns to the subgroup grid.
        If e.KeyCode = Keys.Left Then
            grdViewSubgrupo.Focus()
            e.Handled = True
        End If
    End Sub
    Private Sub grdViewGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewGrupo.KeyUp
        ' On key up, after the arrow has moved the focused row, the dependent grid is reloaded for
        ' the new row.
        If e.KeyCode = Keys.Up Then CarregaGridSubgrupo()
        If e.KeyCode = Keys.Down Then CarregaGridSubgrupo()
    End Sub
    Private Sub grdViewSubgrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewSubgrupo.KeyUp
        If e.KeyCode = Keys.Up Then CarregaGridProdutoSelecao()
        If e.KeyCode = Keys.Down Then CarregaGridProdutoSelecao()
    End Sub

    Private Sub cmbGruposAdicionais_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbGruposAdicionais.SelectedValueChanged
        ' A picked or typed group switches the form between INSERIR and ALTERAR through
        ' VerificaSeGrupoAdicionalExiste.
        VerificaSeGrupoAdicionalExiste()
    End Sub

    Private Sub cmbGruposAdicionais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGruposAdicionais.SelectedIndexChanged
        ' Picking a group from the list reloads its titles and the products linked to it.
        CarregaComboTitulo()
        CarregaGridProdutosVinculados()
    End Sub

    Private Sub cboTitulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTitulo.SelectedIndexChanged
        ' Linked products are filtered by both group and title, so a title change reloads them.
        CarregaGridProdutosVinculados()
    End Sub

    Private Sub txtMaximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMaximo.KeyPress
        ' Each typed character is replaced by what SomenteNumeros returns for this key press.
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub
End Class
