' Drives a tile-grid screen where an operator picks a product group and subgroup, loads its
' products as tiles, drags them into a new order and, in the point-of-sale view, sets their
' background and font colours, then saves the order (and colours) back through the shared
' Operacoes object. Startup (NovoFormLoad) loads licence and store data, fills the group combo,
' and sets the save button from the operator profile. Group selection fills the subgroup combo.
' Filtering or changing the view mode binds cadastro.Produtos.DtProdutos to the grid, where
' PintaQuadro paints each tile from its colour columns. When CardapioTabletMesa is set, the form
' switches to a reduced tablet-menu mode with its own menu source and save call. Option Compare
' Text makes the string comparisons below, such as the empty-text checks, case-insensitive.
Option Compare Text

Public Class frm_cadastro_produto_ordenacao

    '-------PROPRIEDADES EXTERNAS
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Must be loaded by ObterDadosLicenca before Cliente(0) is read; GravarLog and the combo
    ''' loaders take the store id from here rather than from idLojaCadastro.
    ''' </summary>
    Dim licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Shared by every method: filters such as Grupo, SubGrupo, IdLoja and SetorCardapio are set on
    ''' cadastro.Produtos just before each load or save call, and DtProdutos stays bound to the grid
    ''' between calls.
    ''' </summary>
    Dim cadastro As New Operacoes

    ''' <summary>
    ''' Both profile flags must be True for the save button to stay enabled; see VerificaPermissoes.
    ''' </summary>
    Public PerfiLGravar As Boolean = False
    Public PerfilEditar As Boolean = False

    Public NomeOperadorLogado As String = ""
    Public CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' Set by the caller before the form is shown; used to select the store, filter products and as
    ''' the first store each save writes to.
    ''' </summary>
    Public idLojaCadastro As Integer = 0
    Public PerfilLogado As String = ""

    '-------PROPRIEDADES INTERNAS
    Private acaoFormulario As OperacoesFormularioEnum

    ''' <summary>
    ''' The auto-properties below are read through their implicit backing fields (_setorCardapio,
    ''' _cardapioTabletMesa), which VB matches case-insensitively.
    ''' </summary>
    Public Property SetorCardapio As String
    Public Property CardapioTabletMesa As Boolean

    Private grupoAtual As String = ""
    Private novoGrupo As String = ""

    ''' <summary>
    ''' Menu table loaded in tablet mode by StyleCardapioTablet and later filtered by
    ''' CarregaComboSubgrupo, so the subgroup combo depends on this having been filled first.
    ''' </summary>
    Dim dtDadosMenu As New DataTable

    '-------AÇÕES INICIAIS DO FORMULÁRIO
    Sub NovoFormLoad()
        Try
            ' Licence data has to be loaded before AlteraDadosEmpresa and the Cliente(0) reads
            ' below.
            licenca.ObterDadosLicenca()

            'DADOS DA LOJA
            If Not licenca.AlteraDadosEmpresa(idLojaCadastro) Then
                MsgBox("Não foi possível obter dados da loja informada!", MsgBoxStyle.Critical, "Gw")
                ' Returning here skips the access log, the combos and the button setup, so the
                ' form stays with empty combos.
                Exit Sub
            End If

            GravarLog("O operador " & NomeOperadorLogado & " acessou o cadastro de produtos ordenação.", OperacoesFormularioEnum.ACESSO)
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia

            'CASO SEJA CARDÁPIO DE TABLET NÃO ACIONA O BOTÃO NOVO
            StyleCardapioTablet()

            CarregaComboGrupo()
            cmbSubgrupo.Text = ""
            clrCorDaFonte.EditValue = Nothing
            clrCorDeFundo.EditValue = Nothing

            ' Enables the save button, after which VerificaPermissoes may disable it again for the
            ' current profile.
            AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub StyleCardapioTablet()
        Try

            ' Outside tablet mode nothing changes, so this is safe to call again from Novo.
            If _cardapioTabletMesa Then
                RibbonControl1.Visible = False

                lciBtnPintarProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCorDaFonte.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCorDeFundo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciRdoVisualizar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                lcBaseGrpProdutoOrdenacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)

                Me.FormBorderStyle = FormBorderStyle.None

                lciGrupo.Text = "Menu"
                lciSubgrupo.Text = "Submenu"

                cmbGrupo.Text = ""
                ' Items are cleared before refilling, so repeated calls do not duplicate menus.
                cmbGrupo.Properties.Items.Clear()

                cadastro.Produtos.IdLoja = idLojaCadastro
                ' Each row pairs a menu with a submenu, so the same menu appears once per submenu;
                ' the loop below keeps a single combo entry for each distinct menu.
                dtDadosMenu = cadastro.Produtos.GetMenuSubmenuTabletMEsa(_setorCardapio)

                If dtDadosMenu.Rows.Count > 0 Then
                    For Each itemList In dtDadosMenu.Rows
                        If Not (cmbGrupo.Properties.Items.Contains(itemList("menu").ToString)) Then
                            cmbGrupo.Properties.Items.Add(itemList("menu"))
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    'AÇÕES DE FECHAMENTO DO FORMULÁRIO
    Sub Fechar()
        Try
            If Me.Visible Then
                If MsgBox("Deseja sair?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    GravarLog("o operador " & NomeOperadorLogado & " fechou o cadastro de produtos ordenação.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()

                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub CarregaGridProdutosOrdenacao(Optional ByVal ordem As GwEnum.Enuns.OrdenacaoCadastrosGerais = GwEnum.Enuns.OrdenacaoCadastrosGerais.GRUPO_SUBGRUPO)
        Try

            ' Both combos must hold text; otherwise the grid is left as it was and nothing is
            ' loaded.
            If cmbGrupo.Text = "" Then
                MsgBox("Selecione um grupo!", MsgBoxStyle.Exclamation, "Gw")
                cmbGrupo.Focus()
                Exit Sub
            End If

            If cmbSubgrupo.Text = "" Then
                MsgBox("Selecione um subgrupo!", MsgBoxStyle.Exclamation, "Gw")
                cmbSubgrupo.Focus()
                Exit Sub
            End If

            cadastro.Produtos.DadosGerais.Grupo = cmbGrupo.Text
            cadastro.Produtos.DadosGerais.SubGrupo = cmbSubgrupo.Text
            cadastro.Produtos.IdLoja = idLojaCadastro
            ' Unbinds first so the tile view does not keep showing the previous table while the
            ' new one is loaded.
            grdControlProdutoOrdenacao.DataSource = Nothing

            tlViewProdutoOrdenacao.OptionsSelection.MultiSelect = True
            ' Drag is enabled so tiles can be reordered; Gravar later takes each tile's visual
            ' position as its order.
            tlViewProdutoOrdenacao.OptionsDragDrop.AllowDrag = True

            If _cardapioTabletMesa Then

                cadastro.Produtos.SetorCardapio = _setorCardapio
                If Not cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TABLET_MESA, ,) Then
                    Exit Sub
                End If

                ' Tablet rows are reset to empty colours and unchecked; an empty
                ' cor_fundo/cor_fonte makes PintaQuadro fall back to its default green and white.
                If cadastro.Produtos.DtProdutos.Rows.Count > 0 Then
                    For cont As Integer = 0 To cadastro.Produtos.DtProdutos.Rows.Count - 1
                        cadastro.Produtos.DtProdutos.Rows(cont).Item("cor_fundo") = ""
                        cadastro.Produtos.DtProdutos.Rows(cont).Item("cor_fonte") = ""
                        cadastro.Produtos.DtProdutos.Rows(cont).Item("check") = 0
                    Next
                End If

                grdControlProdutoOrdenacao.DataSource = cadastro.Produtos.DtProdutos

            Else

                ' True means the point-of-sale view, False the e-commerce view, the same meaning
                ' used by PintaQuadro, Gravar and the tile click handler.
                If rdoVisualizar.EditValue = True Then

                    If Not cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.GRUPO_SUBGRUPO, , True, True, , , ordem) Then
                        Exit Sub
                    End If
                Else
                    ' Only the default ordering is swapped for ORDEM_APP, so the e-commerce view
                    ' opens in app order. The description sorts from btnOrdemAsc/btnOrdemDesc pass
                    ' through unchanged.
                    If ordem = GwEnum.Enuns.OrdenacaoCadastrosGerais.GRUPO_SUBGRUPO Then
                        ordem = GwEnum.Enuns.OrdenacaoCadastrosGerais.ORDEM_APP
                    End If

                    If Not cadastro.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.ECOMMERCE, , True, True, , , ordem) Then
                        Exit Sub
                    End If

                End If

                ' Adds the Boolean column that holds each tile's checked state; assigning 0 below
                ' stores False.
                cadastro.Produtos.DtProdutos.Columns.Add("check", GetType(Boolean))
                For cont As Integer = 0 To cadastro.Produtos.DtProdutos.Rows.Count - 1
                    cadastro.Produtos.DtProdutos.Rows(cont).Item("check") = 0
                Next

                grdControlProdutoOrdenacao.DataSource = cadastro.Produtos.DtProdutos

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called for each tile as it is drawn. It reads the tile's DataRow and sets its normal back
    ''' and fore colours.
    ''' </summary>
    Sub PintaQuadro(ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItem)

        Try

            If IsNothing(e) Then Exit Sub

            Dim corEscolhidaFundo As String = ""
            Dim corEscolhidaFonte As String = ""

            Dim cor As Color

            Dim row As DataRow = tlViewProdutoOrdenacao.GetDataRow(e.RowHandle)

            If IsNothing(row) Then Exit Sub

            ' The e-commerce view always uses the fixed green and white, whatever is stored in the
            ' colour columns.
            If rdoVisualizar.EditValue = False Then 'ECOMMERCE
                e.AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                e.AppearanceItem.Normal.ForeColor = Color.White
            Else 'PDV
                If row.Item("cor_fundo") <> "" Then

                    corEscolhidaFundo = row.Item("cor_fundo").ToString

                    ' A leading digit marks an "r;g;b" value. For example "0; 100; 0" splits into
                    ' "0", " 100", " 0" and CInt trims the spaces, giving Color.FromArgb(0, 100,
                    ' 0). Any other text is treated as a colour name such as "White".
                    If IsNumeric(Mid(corEscolhidaFundo, 1, 1)) Then
                        Dim vetor() As String = Split(corEscolhidaFundo, ";", , CompareMethod.Text)
                        ' With fewer than three parts cor is not reassigned, so it keeps its
                        ' current value (Color.Empty on the background step).
                        If vetor.Length > 2 Then
                            cor = Color.FromArgb(CInt(vetor(0)), CInt(vetor(1)), CInt(vetor(2)))
                        End If
                    Else
                        cor = Color.FromName(row.Item("cor_fundo").ToString)
                    End If
                    e.AppearanceItem.Normal.BackColor = cor

                Else
                    e.AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                End If

                ' Same parsing as for the background. When this branch assigns nothing, cor still
                ' holds the value from the background step.
                If row.Item("cor_fonte") <> "" Then

                    If IsNumeric(Mid(row.Item("cor_fonte").ToString, 1, 1)) Then
                        Dim vetor() As String = Split(row.Item("cor_fonte").ToString, ";", , CompareMethod.Text)
                        If vetor.Length > 2 Then
                            cor = Color.FromArgb(CInt(vetor(0)), CInt(vetor(1)), CInt(vetor(2)))
                        End If
                    Else
                        cor = Color.FromName(row.Item("cor_fonte").ToString)
                    End If
                    e.AppearanceItem.Normal.ForeColor = cor

                Else
                    e.AppearanceItem.Normal.ForeColor = Color.White
                End If

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the two colour pickers' text into every checked tile's colour columns, in the same
    ''' name-or-"r;g;b" text that PintaQuadro parses. An empty picker writes an empty string, which
    ''' PintaQuadro paints with the defaults.
    ''' </summary>
    Sub DefinirCores()

        Try

            Dim produtosSelecionados As Integer() = tlViewProdutoOrdenacao.GetCheckedRows

            If produtosSelecionados.Length > 0 Then

                For cont As Integer = 0 To produtosSelecionados.Length - 1

                    tlViewProdutoOrdenacao.SetRowCellValue(produtosSelecionados(cont), "cor_fundo", clrCorDeFundo.Text.ToString)
                    tlViewProdutoOrdenacao.SetRowCellValue(produtosSelecionados(cont), "cor_fonte", clrCorDaFonte.Text.ToString)
                    ' Unchecks each painted tile, so the next colour choice starts from an empty
                    ' selection.
                    tlViewProdutoOrdenacao.SetRowCellValue(produtosSelecionados(cont), "check", False)

                Next

            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub SelecionaVisualizacao()

        Try

            ' Colour pickers are only usable in the point-of-sale view, matching the tile click
            ' handler, which only toggles checks there.
            If rdoVisualizar.EditValue = True Then 'PDV
                clrCorDaFonte.Enabled = True
                clrCorDeFundo.Enabled = True
            Else
                clrCorDaFonte.Enabled = False
                clrCorDeFundo.Enabled = False
            End If

            ' Reloads so the grid reflects the newly chosen view's data and ordering; without a
            ' subgroup the grid is simply cleared.
            If cmbSubgrupo.Text <> "" Then
                CarregaGridProdutosOrdenacao()
            Else
                grdControlProdutoOrdenacao.DataSource = Nothing
            End If

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    Sub Gravar()

        Try

            'CASO ESTEJA SELECIONADO O TABLET_MESA  REALIZA OPERACAO DE GRAVAR DIFERENTE
            If _cardapioTabletMesa Then

                ' Needed because the F5 shortcut calls Gravar directly without checking the button
                ' state.
                If Not btnGravar.Enabled Then Exit Sub

                Try

                    ' The form is disabled during the write loop, which also makes the KeyDown
                    ' handler ignore shortcuts. Both the catch and the line after it re-enable it.
                    Me.Enabled = False
                    cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
                    cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
                    cadastro.Produtos.IdLoja = idLojaCadastro
                    cadastro.Produtos.SetorCardapio = _setorCardapio

                    Dim rowProduto As DataRow

                    For cont As Integer = 0 To tlViewProdutoOrdenacao.RowCount - 1

                        rowProduto = tlViewProdutoOrdenacao.GetDataRow(cont)

                        If Not IsNothing(rowProduto) Then

                            cadastro.Produtos.DadosGerais.CodigoProduto = rowProduto("codigo")
                            ' The tile's current index is its new position. For example, the third
                            ' tile after dragging is saved with order 2.
                            cadastro.Produtos.DadosGerais.OrdemProduto = cont

                            cadastro.Produtos.GravarOrdenacaoProdutoTableMesa()

                        End If

                    Next

                    ' Reloads so the tiles show the order as it was stored.
                    CarregaGridProdutosOrdenacao()

                    MessageBox.Show("Concluído com sucesso!", "GW",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

                Catch ex As Exception
                    Me.Enabled = True
                    utilitarios.GravaErroGeral(ex)
                End Try

                Me.Enabled = True

                Exit Sub

            End If

            'CASO NÃO SEJA CARDAPIO DE TABLET

            If Not btnGravar.Enabled Then Exit Sub

            ' With no tiles loaded, nothing is asked or written.
            If tlViewProdutoOrdenacao.RowCount > 0 Then

                If MsgBox("Deseja alterar a configurações de cor e/ou ordem dos produtos?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then

                    Exit Sub
                End If

                Me.Enabled = False

                pgrBarProdutoOrdenacao.EditWidth = 250
                pgrBarProdutoOrdenacao.AutoFillWidth = True
                lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                pgrBarProdutoOrdenacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                ' The bar runs from 0 to the tile count and is advanced to cont + 1 after each
                ' product.
                rpPgrBarProdutoOrdenacao.Maximum = tlViewProdutoOrdenacao.RowCount
                rpPgrBarProdutoOrdenacao.Minimum = 0

                cadastro.Produtos.NomeOperadorLogado = NomeOperadorLogado
                cadastro.Produtos.CodigoOperadorLogado = CodigoOperadorLogado
                cadastro.Produtos.IdLoja = idLojaCadastro

                Dim coluna As String = ""
                Dim myRow As DataRow
                Dim idTransacao As Integer = 0

                ' One transaction id is shared by every log entry of this save, so the whole batch
                ' can be traced as one operation.
                idTransacao = cadastro.Log.GerarCodigoTransacao

                tlViewProdutoOrdenacao.SelectAll()
                Dim produtosSelecionados As Integer = tlViewProdutoOrdenacao.SelectedRowsCount
                ' Extra stores the order and colours are copied to. The result depends on the
                ' operator's profile and the current store.
                Dim listaLoja As List(Of gw_perfil_empresas) = cadastro.MultilojaSelecao(PerfilLogado, idLojaCadastro, False, CodigoOperadorLogado)
                For cont As Integer = 0 To tlViewProdutoOrdenacao.RowCount - 1

                    myRow = tlViewProdutoOrdenacao.GetDataRow(cont)

                    ' A missing row stops the loop at that point with no message. Products already
                    ' written keep their new values.
                    If IsNothing(myRow) Then
                        pgrBarProdutoOrdenacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                        lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                        Me.Enabled = True
                        Exit Sub
                    End If

                    cadastro.Produtos.DadosGerais.CodigoProduto = myRow.Item("codigo")

                    If rdoVisualizar.EditValue = True Then
                        cadastro.Produtos.DadosGerais.CorDaFonte = myRow.Item("cor_fonte").ToString
                        cadastro.Produtos.DadosGerais.CorDeFundo = myRow.Item("cor_fundo").ToString
                        ' The index in the tile view is saved as the point-of-sale order, along
                        ' with the tile's colour text. The False flag selects this mode in
                        ' GravaOrdemECoresProdutos.
                        cadastro.Produtos.DadosGerais.OrdemProduto = cont
                        cadastro.Produtos.GravaOrdemECoresProdutos(False)
                        ' Repeats the same write for each extra store by changing IdLoja on the
                        ' shared object.
                        For contador As Long = 0 To listaLoja.Count - 1
                            cadastro.Produtos.IdLoja = CInt(listaLoja.Item(contador).idloja)
                            cadastro.Produtos.GravaOrdemECoresProdutos(False)
                        Next
                        ' Restores the form's store so the next product's first write targets it
                        ' again.
                        cadastro.Produtos.IdLoja = idLojaCadastro
                        coluna = "Ordem e cores"
                        GravarLog("O operador " & NomeOperadorLogado & " inseriu a ordem e cores para o produto de código " & myRow.Item("codigo"), OperacoesFormularioEnum.INSERIR, myRow.Item("codigo"), idTransacao)
                    Else
                        ' The e-commerce view saves only the app order, passing True to
                        ' GravaOrdemECoresProdutos.
                        cadastro.Produtos.DadosGerais.OrdemApp = cont
                        cadastro.Produtos.GravaOrdemECoresProdutos(True)
                        For contador As Long = 0 To listaLoja.Count - 1
                            cadastro.Produtos.IdLoja = CInt(listaLoja.Item(contador).idloja)
                            cadastro.Produtos.GravaOrdemECoresProdutos(True)
                        Next
                        cadastro.Produtos.IdLoja = idLojaCadastro
                        coluna = "Ordem"
                        GravarLog("O operador " & NomeOperadorLogado & " alterou a ordem e cores para o produto de código " & myRow.Item("codigo"), OperacoesFormularioEnum.ALTERAR, myRow.Item("codigo"), idTransacao)
                    End If

                    pgrBarProdutoOrdenacao.EditValue = cont + 1

                    ' Lets the progress bar repaint during the loop; the disabled form blocks
                    ' input in the meantime.
                    Application.DoEvents()

                Next

                pgrBarProdutoOrdenacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                Me.Enabled = True

                ' coluna holds the label of whichever branch ran, so the message names what was
                ' saved.
                MsgBox(coluna & " dos Produtos alterada com sucesso!", MsgBoxStyle.Information, "Gw")
            End If

        Catch ex As Exception
            pgrBarProdutoOrdenacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            lblStatusOperacao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.Enabled = True
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub Novo()
        Try

            'Caso não existe produtos no grid é cancelada a operação
            If tlViewProdutoOrdenacao.RowCount <= 0 Then
                Exit Sub
            End If

            'Restaura as cores dos quadros dos produtos
            For cont As Integer = 0 To tlViewProdutoOrdenacao.RowCount - 1

                ' Writes go into the bound DataTable just before it is unbound below.
                tlViewProdutoOrdenacao.SetRowCellValue(cont, "cor_fundo", "0; 100; 0")
                tlViewProdutoOrdenacao.SetRowCellValue(cont, "cor_fonte", "White")

            Next

            cmbGrupo.Text = ""
            cmbSubgrupo.Text = ""
            grdControlProdutoOrdenacao.DataSource = Nothing
            clrCorDaFonte.EditValue = Nothing
            clrCorDeFundo.EditValue = Nothing
            ' Returns to the point-of-sale view, the mode in which colours can be edited.
            rdoVisualizar.EditValue = True

            ' In tablet mode this reloads the menu list that the cleared group combo depends on.
            StyleCardapioTablet()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try

    End Sub

    '-------AÇÕES DOS BOTÕES DE OPERACAO 
    Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try
            ' Only INSERIR has a case, so any other operation just records acaoFormulario and
            ' rechecks permissions.
            acaoFormulario = opcao

            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    btnGravar.Enabled = True
            End Select

            VerificaPermissoes()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub VerificaPermissoes()
        Try
            ' The button is disabled unless both flags are True. For example, PerfiLGravar = True
            ' with PerfilEditar = False still disables it. The check never enables the button.
            If Not PerfiLGravar Or Not PerfilEditar Then
                btnGravar.Enabled = False
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    '-------AÇÕES DAS OPERAÇÕES
    Sub CarregaComboGrupo()
        Try

            ' Tablet mode fills the group combo from the menu table in StyleCardapioTablet
            ' instead.
            If _cardapioTabletMesa Then Exit Sub

            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The combo is replaced only when the load returns a result; otherwise the previous
            ' items remain.
            If Not IsNothing(cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv) Then
                cmbGrupo.Text = ""
                cmbGrupo.Properties.Items.Clear()
                cmbGrupo.Properties.Items.AddRange(cadastro.Produtos.GrupoSubgrupo.ListaGrupoSubgrupo)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    Sub CarregaComboSubgrupo()
        Try

            ' An empty group clears the subgroup choices so no stale subgroup can be filtered.
            If cmbGrupo.Text = "" Then
                cmbSubgrupo.Properties.Items.Clear()
                Exit Sub
            End If

            If _cardapioTabletMesa Then

                If dtDadosMenu.Rows.Count > 0 Then

                    cmbSubgrupo.Text = ""
                    cmbSubgrupo.Properties.Items.Clear()

                    ' Single quotes are doubled for the DataTable.Select expression. For example,
                    ' a menu named Chef's becomes menu='Chef''s'.
                    Dim row As DataRow() = dtDadosMenu.Select("menu='" & cmbGrupo.Text.Replace("'", "''") & "'")

                    For Each value In row
                        ' Takes the second column of each matching menu row as a subgroup entry.
                        cmbSubgrupo.Properties.Items.Add(value.ItemArray(1))
                    Next
                End If

                Exit Sub
            End If

            cadastro.Produtos.GrupoSubgrupo.Grupo = cmbGrupo.Text
            cadastro.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The True argument, together with Grupo set above, makes ListaGrupoSubgrupo return
            ' the subgroups of the chosen group; it is read only when the call returns something.
            If Not IsNothing(cadastro.Produtos.GrupoSubgrupo.CarregaGrupoSubgruposQueAparecemNoPdv(True)) Then
                cmbSubgrupo.Text = ""
                cmbSubgrupo.Properties.Items.Clear()
                cmbSubgrupo.Properties.Items.AddRange(cadastro.Produtos.GrupoSubgrupo.ListaGrupoSubgrupo)
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    'LOG
    Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional codigoReferencia As Long = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            ' The log records the store from the licence data, not idLojaCadastro.
            cadastro.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Log.CodigoOperador = CodigoOperadorLogado
            cadastro.Log.NomeOperador = NomeOperadorLogado
            cadastro.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_ORDENACAO_PRODUTO
            cadastro.Log.Acao = operacao
            cadastro.Log.DescricaoOperacao = descricaoOcorrencia
            cadastro.Log.CodigoReferencia = codigoReferencia
            ' idTransacao is 0 for single events; Gravar passes its shared id to group a batch.
            cadastro.Log.GravaLogSistema(idTransacao)

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex)
        End Try
    End Sub

    '-------EVENTOS DE CONTROLE DE ACÕES DO FORMULÁRIO
    Private Sub frm_cadastro_produto_ordenacao_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' NovoFormLoad is also called from the Load handler. The combo loaders clear their items
        ' before refilling, so repeated calls do not duplicate entries.
        NovoFormLoad()
    End Sub

    Private Sub frm_cadastro_produto_ordenacao_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing by the user is cancelled. Fechar only hides the form after the operator confirms, so
        ' the same instance and its state survive for the next show.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    Private Sub frm_cadastro_produto_ordenacao_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts are ignored while a save has the form disabled.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Fechar()
        If e.KeyCode = Keys.F3 Then Novo()
    End Sub

    '-------CONTROLE DE EVENTOS DA TILE VIEW E COMPONENTES VINCULADOS
    Private Sub tlViewProdutoOrdenacao_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tlViewProdutoOrdenacao.ItemCustomize
        PintaQuadro(e.Item)
    End Sub

    Private Sub tlViewProdutoOrdenacao_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tlViewProdutoOrdenacao.ItemClick

        If IsNothing(e.Item) Then Exit Sub
        ' Checking tiles only matters for colouring, so it is blocked in the e-commerce view.
        If rdoVisualizar.EditValue = False Then Exit Sub

        e.Item.Checked = Not e.Item.Checked

    End Sub

    Private Sub btnPintarProduto_Click(sender As Object, e As EventArgs) Handles btnPintarProduto.Click
        DefinirCores()
    End Sub

    Private Sub rdoVisualizar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdoVisualizar.SelectedIndexChanged
        SelecionaVisualizacao()
    End Sub

    '-------EVENTOS DOS BOTÕES DE COMANDO
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    '-------EVENTOS DOS COMPONENTES DA TELA

    Private Sub cmbGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrupo.SelectedIndexChanged
        CarregaComboSubgrupo()
    End Sub

    Private Sub btnFiltrarProdutos_Click(sender As Object, e As EventArgs) Handles btnFiltrarProdutos.Click
        CarregaGridProdutosOrdenacao()
    End Sub

    Private Sub btnOrdemAsc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdemAsc.ItemClick
        ' In the e-commerce view the description sort is kept, because only the default ordering
        ' is replaced with ORDEM_APP.
        CarregaGridProdutosOrdenacao(GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO)
    End Sub

    Private Sub btnOrdemDesc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdemDesc.ItemClick
        CarregaGridProdutosOrdenacao(GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO_DESC)
    End Sub

    Private Sub frm_cadastro_produto_ordenacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs the same startup as the Shown handler, so every startup step is executed on both
        ' events.
        NovoFormLoad()
    End Sub
End Class
