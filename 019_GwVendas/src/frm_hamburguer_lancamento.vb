Public Class frm_hamburguer_lancamento
#Region "Variaveis"
    ''' <summary>
    ''' Code of the base product; when greater than zero and not editing, NovoFormLoad launches it
    ''' as the BASE item, and it is also the product whose items receive obsProdutoPrincipal in
    ''' FinalizaPedido.
    ''' </summary>
    Public codigoProdutoPrincipal As Double
    ''' <summary>
    ''' Quantity applied to every item launched by GravaItemLancamentoHamburguer; NovoFormLoad turns
    ''' 0 into 1, and any value at or below zero makes the launch abort with a message.
    ''' </summary>
    Public qtdBaseProduto As Double
    Public opcaoProduto As GwCadastro.OpcaoProdutosEspeciais 'SE ESTIVER PARA EDITAR *EDITAR *NOVO
    ''' <summary>
    ''' Id of a saved launch being edited; when greater than zero its items are reloaded on load,
    ''' and the old launch is cancelled after finalizing.
    ''' </summary>
    Public idLancamentoEdicao As Double = 0
    ''' <summary>
    ''' Observation copied by FinalizaPedido into items of the base product whose own observation is
    ''' empty.
    ''' </summary>
    Public obsProdutoPrincipal As String = ""

    'Grupos dos item obrigatorios
    Dim grupoObrigatorio As String = ""
    ''' <summary>
    ''' Additional group of the base product; when empty, GravaProdutoTeclado accepts any unlinked
    ''' code as an additional instead of rejecting it.
    ''' </summary>
    Dim grupoAdicional As String = ""
#End Region

#Region "Rotinas Genericas"
    ''' <summary>
    ''' Creates the form and makes sure the shared lancamento and adicionais child forms exist,
    ''' since later methods call into them without checking for Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' InitializeComponent must run first so the designer controls exist before anything else
        ' touches the form.
        If IsNothing(form_pizza_lancamento_touch) Then
            form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
        End If
        If IsNothing(form_pizza_adicionais_touch) Then
            form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
        End If
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Runs each time the form is shown. The order matters: the edit reload must fill the product
    ''' tables before the menu reads their row counts to hide tiles, the pages must exist before the
    ''' base item is launched, and the group lookup runs last because it overwrites
    ''' cadastro.Produtos.DadosGerais.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"

            'Se a quantidade for zero entao atribui 1
            If qtdBaseProduto = 0 Then qtdBaseProduto = 1

            'Carrega os produtos para edicao
            If idLancamentoEdicao > 0 Then
                ' Replays the saved items into the current list, so the base item is already
                ' present and the new-order launch below is skipped.
                CarregaProdutosEdicao()
            End If

            'Menu de Operacoes
            AdicionaMenuOperacoes()

            ' Pages are cleared and added again on every load, so repeated Shown events do not
            ' stack duplicate pages.
            navFrame.Pages.Clear()
            IncluiFormulariosPagFrame()

            ' Only a new order with a known base product launches the base item here; an edit
            ' already launched it in CarregaProdutosEdicao.
            If codigoProdutoPrincipal > 0 And idLancamentoEdicao = 0 Then
                'Nao foi incluido ainda o item base
                'Executa o lancamento do produto base
                vendasFuncoes.LancamentoDados.CodigoProduto = codigoProdutoPrincipal
                ' The -1 title is converted to the string "-1", which ExcluiItemGrid skips and
                ' AjustaValoresProdutoCombo uses to find the base item.
                GravaItemLancamentoHamburguer("BASE", -1)
            End If

            'Carrega o grupo de produtos adicional e obrigatorios
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoPrincipal
            ' Looks the base product up again so its additional and obligatory group names can be
            ' read below; earlier lookups may have left another product in DadosGerais.
            Call cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, True)
            grupoAdicional = cadastro.Produtos.DadosGerais.GrupoAdicional
            grupoObrigatorio = cadastro.Produtos.DadosGerais.GrupoObrigatorio

            ' Draws the grid and colours the tiles once, even when nothing was launched, so the
            ' total label and button states start in step with the list.
            CarregaProdutosLancados()

            'Fora da tela touch apresenta o codigo
            If vendasFuncoes.Abertura.ETelaTouch = False Then
                ' Without a touch screen the keyboard entry fields are shown and the code box
                ' receives focus for typing; the touch branch hides them all.
                lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciObservacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciUnd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' Select and Focus are called on both the wrapper control and its inner text box
                ' so the caret lands in the editable field.
                txtCodigo.Select()
                txtCodigo.txt.Select()
                txtCodigo.Focus()
            Else
                lciCodigo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciObservacao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciDescricao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciUnd.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciPrecoVenda.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            navFrame.Refresh()
        Catch ex As Exception
            ' Any failure during setup is passed to funcoesLocais.GravaErroGeral and the form
            ' stays open in whatever state it reached.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the item list of the saved launch idLancamentoEdicao from its three stored sectors,
    ''' in the order base, obligatory, additional.
    ''' </summary>
    Public Sub CarregaProdutosEdicao()
        Try
            Dim dtLocal As New DataTable

            'Obtem os itens bases
            dtLocal = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.BASE)

            'Lista os itens da montagem
            For i As Integer = 0 To dtLocal.Rows.Count - 1
                ' Only the first base row loads the HAMBURGUER special product tables, which the
                ' obligatory marking loop below reads.
                If i = 0 Then
                    'Caso nao tenha sido lancado o PRINCIPAL
                    cadastro.Produtos.DadosGerais.CodigoProduto = dtLocal.Rows(i)("codigo_produto")
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER)
                End If

                ' With several base rows, codigoProdutoPrincipal ends as the last one's code, and
                ' each replaces the previous base item because GravaItemLancamentoHamburguer
                ' removes any item already titled "-1".
                codigoProdutoPrincipal = dtLocal.Rows(i)("codigo_produto")
                vendasFuncoes.LancamentoDados.CodigoProduto = dtLocal.Rows(i)("codigo_produto")

                GravaItemLancamentoHamburguer("BASE", -1)
            Next

            'Lista os itens obrigatorios
            dtLocal = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.OBRIGATORIO)
            ' For each saved obligatory row, the matching option in DtProdutosObrigatorios is
            ' checked by title and code, then the item is launched through the lancamento child
            ' form rather than through GravaItemLancamentoHamburguer.
            For i As Integer = 0 To dtLocal.Rows.Count - 1
                vendasFuncoes.LancamentoDados.CodigoProduto = dtLocal.Rows(i)("codigo_produto")

                'Marca o item obrigatorio
                For h As Integer = 0 To cadastro.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                    ' Only the first row matching both title and code is marked; a saved row with
                    ' no match is still launched.
                    If cadastro.Produtos.DtProdutosObrigatorios.Rows(h)("titulo") = dtLocal.Rows(i)("titulo_especial") And cadastro.Produtos.DtProdutosObrigatorios.Rows(h)("codigo") = dtLocal.Rows(i)("codigo_produto") Then
                        cadastro.Produtos.DtProdutosObrigatorios.Rows(h)("check") = 1
                        Exit For
                    End If
                Next
                ' The child form is created here if it is missing, because it may have been
                ' released since the constructor ran.
                If IsNothing(form_pizza_lancamento_touch) Then form_pizza_lancamento_touch = New frm_pizza_lancamento_touch
                form_pizza_lancamento_touch.GravaItemLancamentoPizza("OBRIGATORIO", dtLocal.Rows(i)("titulo_especial"))

            Next

            'Itens adicionais
            dtLocal = vendasFuncoes.CarregaItensMontagem(idLancamentoEdicao, TorvaBex.SetorProdutoEspecial.ADICIONAL)
            ' Saved additional rows are replayed with an empty title, the same way a typed
            ' additional is launched.
            For i As Integer = 0 To dtLocal.Rows.Count - 1
                vendasFuncoes.LancamentoDados.CodigoProduto = dtLocal.Rows(i)("codigo_produto")
                GravaItemLancamentoHamburguer("ADICIONAL", "")
            Next

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Embeds the obligatory and additional child forms as non-top-level forms inside their
    ''' navFrame pages, then picks the first page to show.
    ''' </summary>
    Public Sub IncluiFormulariosPagFrame()
        Try
            navFrame.Pages.Add(pagAdicionais)
            navFrame.Pages.Add(pagObrigatorio)

            ' The previous child forms are disposed before the page is cleared, so each load
            ' leaves one live child form per page.
            DescartaControlesPagina(pagObrigatorio)
            pagObrigatorio.Controls.Clear()
            navFrame.SelectedPage = pagObrigatorio

            ' A new obligatory form is created on every call and set to HAMBURGUER so it lists
            ' this product type's options.
            form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
            form_pizza_obrigatorio_touch.TopLevel = False
            form_pizza_obrigatorio_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
            pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
            form_pizza_obrigatorio_touch.Show()

            DescartaControlesPagina(pagAdicionais)
            pagAdicionais.Controls.Clear()
            form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
            form_pizza_adicionais_touch.TopLevel = False
            form_pizza_adicionais_touch.formularioSetor = FormularioObsEnum.HAMBURGUER_MONTAGEM
            form_pizza_adicionais_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
            pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
            form_pizza_adicionais_touch.Show()

            ' Opens on the obligatory page when the product has obligatory options; otherwise the
            ' additionals page is shown whether or not any additionals exist.
            If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then
                navFrame.SelectedPage = pagObrigatorio
            ElseIf cadastro.Produtos.DtProdutosAdicionais.Rows.Count > 0 Then
                navFrame.SelectedPage = pagAdicionais
            Else
                navFrame.SelectedPage = pagAdicionais
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Disposes every child control of a page. The collection is copied to a list first because
    ''' disposing a control removes it from its parent's Controls, which would skip items if
    ''' iterated directly.
    ''' </summary>
    Private Sub DescartaControlesPagina(pagina As Control)
        For Each controle As Control In pagina.Controls.Cast(Of Control)().ToList()
            controle.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Builds the tile menu as three single-item groups in a fixed order: obligatory at index 0,
    ''' additionals at 1 and finalize at 2. VerificaStatusBotoes addresses them by these indexes, so
    ''' the order must not change.
    ''' </summary>
    Public Sub AdicionaMenuOperacoes()
        Try
            ' holds index of the TileGroup in the TileControl.Groups
            Dim indexGrupo As Integer = 0

            ' Groups are cleared first so repeated loads rebuild the menu instead of appending
            ' more tiles.
            tbMenu.Groups.Clear()

            tbMenu.ItemSize = 60
            tbMenu.WideTileWidth = 150

            'Grupo Obrigatorios
            Call TileAdicionaGrupo("OBRIGATÓRIO", "OBRIGATÓRIO", Nothing)
            tbMenu.Groups(indexGrupo).Items(0).Image = My.Resources.btnMais30
            tbMenu.Groups(indexGrupo).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
            ' The obligatory tile is hidden when the table is missing or has no rows, so a product
            ' without obligatory options shows no such button.
            If IsNothing(cadastro.Produtos.DtProdutosObrigatorios) = False Then
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count <= 0 Then
                    tbMenu.Groups(indexGrupo).Items(0).Visible = False
                End If
            Else
                tbMenu.Groups(indexGrupo).Items(0).Visible = False
            End If

            indexGrupo += 1

            'Grupo Adicionais
            Call TileAdicionaGrupo("ADICIONAIS", "ADICIONAIS", Nothing)
            tbMenu.Groups(indexGrupo).Items(0).Image = My.Resources.btnMais30
            tbMenu.Groups(indexGrupo).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft

            ' Same rule for the additionals tile, driven by DtProdutosAdicionais.
            If IsNothing(cadastro.Produtos.DtProdutosAdicionais) = False Then
                If cadastro.Produtos.DtProdutosAdicionais.Rows.Count <= 0 Then
                    tbMenu.Groups(indexGrupo).Items(0).Visible = False
                End If
            Else
                tbMenu.Groups(indexGrupo).Items(0).Visible = False
            End If

            indexGrupo += 1

            'Grupo Finalizar
            Call TileAdicionaGrupo("FINALIZAR (F5)", "FINALIZAR", Nothing)
            tbMenu.Groups(indexGrupo).Items(0).Image = My.Resources.icons8_checkmark_30
            tbMenu.Groups(indexGrupo).Items(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft

            indexGrupo += 1

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a group holding one wide tile whose Text is the caption and whose Tag is the key
    ''' eventoMenuTile switches on, so a tag passed here must match a Case there. The click handler
    ''' is attached to Items(0), which is the single tile just added.
    ''' </summary>
    Public Sub TileAdicionaGrupo(textoGrupo As String, tagGrupo As String, ddContainer As DevExpress.XtraBars.Navigation.TileBarDropDownContainer)
        Try
            Dim itemGrupo As DevExpress.XtraBars.Navigation.TileBarGroup = New DevExpress.XtraBars.Navigation.TileBarGroup
            'Recupera o grupo Pai
            Dim groupIndex As Integer = tbMenu.Groups.Add(itemGrupo)
            Dim itemPai As DevExpress.XtraEditors.TileGroup = tbMenu.Groups(groupIndex)
            'Cria um novo item dentro deste grupo
            Dim tileItemLocal As DevExpress.XtraBars.Navigation.TileBarItem = New DevExpress.XtraBars.Navigation.TileBarItem

            'Coloca o titulo
            tileItemLocal.Text = textoGrupo
            ' Text and Tag differ on purpose: the finalize tile shows "FINALIZAR (F5)" but is
            ' dispatched by the shorter tag.
            tileItemLocal.Tag = tagGrupo

            'Define o tipo minimo
            tileItemLocal.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide

            'Define o menu acima
            If IsNothing(ddContainer) = False Then tileItemLocal.DropDownControl = ddContainer

            'Adiciona o subitem no item pai
            itemPai.Items.Add(tileItemLocal)

            'Adiciona o evento
            AddHandler itemPai.Items(0).ItemClick, AddressOf eventoMenuTile
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the edit id and base product so the next opening starts a new order, then resets the
    ''' shared sale data through funcoesLocais.LimpaVariaveisVenda.
    ''' </summary>
    Public Sub LimpaVariaveis()
        Try
            idLancamentoEdicao = 0
            codigoProdutoPrincipal = 0

            'Limpa as variaveis de vendas
            Call funcoesLocais.LimpaVariaveisVenda(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the screen by hiding it, so the same instance and its controls are reused on the next
    ''' opening.
    ''' </summary>
    Public Sub FecharForm(Optional verificarPedidoPendente As Boolean = False)
        Try
            ' With the check requested and items already in the list, answering No keeps the form
            ' open; the default button is No.
            If verificarPedidoPendente = True Then
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                    If MessageBox.Show("Existe um lançamento pendente, você deseja finalizar mesmo assim?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            'Limpa as variaveis de controle
            grupoAdicional = ""
            grupoObrigatorio = ""

            Call LimpaVariaveis()

            Me.Hide()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the product in vendasFuncoes.LancamentoDados.CodigoProduto and appends it to the
    ''' launch list with setorLancamento as its sector and tituloObrigatorios as its title, then
    ''' redraws the grid and opens the observation panel for that product. Price and quantity come
    ''' from the lookup and qtdBaseProduto; for example a 12.50 product at quantity 2 gets subtotal
    ''' and total 25.00.
    ''' </summary>
    Public Sub GravaItemLancamentoHamburguer(setorLancamento As String, tituloObrigatorios As String)
        Try
            Dim lancamentoItemPizza As New TorvaBex.cls_lancamento_itens
            Dim obsLancamento As String = ""
            Dim qtdProduto As Double = qtdBaseProduto

            'Pesquisa o item selecionado
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
            ' If the lookup fails, nothing is launched and the list is unchanged.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, False) <> True Then
                MsgBox("Não foi possível obter os dados do proudto!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            'Trata o lancamento
            If setorLancamento = "MONTAGEM" Then
                obsLancamento = "It: "
            ElseIf setorLancamento = "ADICIONAL" Then
                obsLancamento = "Ad: "
            Else
                ' An item already carrying the same title is removed first, so each obligatory
                ' title and the "-1" base title hold at most one item and a new choice replaces
                ' the old.
                If tituloObrigatorios <> "" And IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) = False Then
                    'Procura se já existe um item com o mesmo titulo
                    For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = tituloObrigatorios Then
                            vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(vendasFuncoes.LancamentoDados.ListagemLancamento(i))
                            Exit For
                        End If
                    Next
                End If
                obsLancamento = "Ob: "
            End If

            If qtdProduto <= 0 Then
                MsgBox("Quantidade inválida do produto!", MsgBoxStyle.Critical, "Cydarel")
                Exit Sub
            End If

            ' The list is created on first use, so every later method can assume it exists once an
            ' item has been launched.
            If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) Then vendasFuncoes.LancamentoDados.ListagemLancamento = New List(Of TorvaBex.cls_lancamento_itens)

            lancamentoItemPizza.Acrescimo = 0
            lancamentoItemPizza.CodigoProduto = vendasFuncoes.LancamentoDados.CodigoProduto
            lancamentoItemPizza.Desconto = 0
            lancamentoItemPizza.Descricao = obsLancamento & cadastro.Produtos.DadosGerais.DescricaoProduto
            lancamentoItemPizza.PrecoVenda = cadastro.Produtos.DadosGerais.PrecoVenda

            lancamentoItemPizza.Quantidade = qtdProduto
            lancamentoItemPizza.QtdTexto = CStr(qtdProduto)
            lancamentoItemPizza.SetorLancamento = setorLancamento
            lancamentoItemPizza.SubTotal = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * qtdProduto, True, 2)
            lancamentoItemPizza.Titulo = tituloObrigatorios
            lancamentoItemPizza.Total = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda * qtdProduto, True, 2)
            lancamentoItemPizza.Unidade = cadastro.Produtos.DadosGerais.UnidadeVenda

            vendasFuncoes.LancamentoDados.ListagemLancamento.Add(lancamentoItemPizza)

            ' The grid is redrawn after each launch so the total and tile colours follow the new
            ' item.
            CarregaProdutosLancados()

            'Carrega a observacao
            CarregaObservacao(vendasFuncoes.LancamentoDados.CodigoProduto)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Seleciona o item no grid
    ''' </summary>
    Public Sub SelecionaItemObs()
        Try
            If tvProdutos.RowCount <= 0 Then Exit Sub

            Dim dRow As DataRow = tvProdutos.GetFocusedDataRow

            If IsNothing(dRow) Then Exit Sub

            'Carrega a observacao
            CarregaObservacao(dRow.Item("codigo".ToString()))
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Chama o form das observacoes
    ''' </summary>
    ''' <param name="codigoProdutoObs"></param>
    Public Sub CarregaObservacao(codigoProdutoObs As Integer)
        Try
            If codigoProdutoObs > 0 Then
                form_pizza_adicionais_touch.IncluiFormObservacao(codigoProdutoObs)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Zera as observacoes anteriores
    ''' </summary>
    Public Sub ZeraObservacaoProduto()
        Try
            Dim drGrid As DataRow

            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                drGrid = tvProdutos.GetFocusedDataRow

                If IsNothing(drGrid) Then Exit Sub

                'Apresenta a observacao caso tenha no lctoAtual
                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = CDbl(drGrid.Item("codigo").ToString()) Then
                    vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao = ""
                    Exit For
                End If
            Next
            CarregaProdutosLancados()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Grava a observacao no produto
    ''' </summary>
    ''' <param name="obsSelecionada">Preenche o parametro codigoProduto se necessario preencher de outra forma que nao seja pela linha posicionada</param>
    Public Sub GravaObservacao(obsSelecionada As String, Optional codigoProdutoObs As Long = 0)
        Try
            Dim drGrid As DataRow

            ' On an empty list nothing is changed, but the grid is still redrawn below.
            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                'Caso tenha sido passado o codigo
                If codigoProdutoObs > 0 Then
                    ' The focus moves to the first row holding the code, so with the same product
                    ' launched twice only the first gets the observation.
                    For i As Integer = 0 To tvProdutos.RowCount - 1
                        If CInt(tvProdutos.GetRowCellValue(i, "codigo").ToString()) = codigoProdutoObs Then
                            tvProdutos.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

                drGrid = tvProdutos.GetFocusedDataRow

                If IsNothing(drGrid) Then Exit Sub

                For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    'Apresenta a observacao caso tenha no lctoAtual
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = CDbl(drGrid.Item("codigo").ToString()) Then
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao = "" Then
                            vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao = obsSelecionada
                        Else
                            vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao += " " & obsSelecionada
                        End If
                        Exit For
                    End If
                Next
            End If
            ' Redrawing shows the new observation in the obs column.
            CarregaProdutosLancados()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega as informacoes do lancamento no Grid
    ''' </summary>
    Public Sub CarregaProdutosLancados()
        Try
            Dim total As Double = 0
            ' Sequence used to sort rows by sector: base -1, montage 0, obligatory 1, additional
            ' 2, so the base item is listed first.
            Dim seqProduto As Integer = 0 'Carrega a variavel para auxiliar no agrupamento dos itens
            ' Remembers the focused row before the data source is replaced, falling back to 0 on
            ' an empty grid.
            Dim focusRow As Integer = IIf(tvProdutos.RowCount > 0, tvProdutos.FocusedRowHandle, 0)
            Dim dt As New DataTable

            dt.Columns.Add("codigo", GetType(Double))
            dt.Columns.Add("descricao", GetType(String))
            dt.Columns.Add("precoUnitario", GetType(Double))
            dt.Columns.Add("qtd", GetType(Double))
            dt.Columns.Add("total", GetType(Double))
            dt.Columns.Add("titulo", GetType(String))
            dt.Columns.Add("sequencia", GetType(Integer))
            dt.Columns.Add("obs", GetType(String))

            'Carrega as informacoes na grid
            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                ' Montage items are listed but left out of the total; base, obligatory and
                ' additional items add their Total. For example a 20.00 base, a 3.00 obligatory
                ' and a 2.50 additional show 25.50.
                Select Case (vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento)
                    Case "BASE"
                        seqProduto = -1
                        total += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total
                    Case "MONTAGEM"
                        seqProduto = 0
                    Case "OBRIGATORIO"
                        seqProduto = 1
                        total += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total
                    Case "ADICIONAL"
                        seqProduto = 2
                        total += vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total
                End Select

                'Inclui na tablela
                dt.Rows.Add(vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).Descricao _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).PrecoVenda _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).QtdTexto _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).Total _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo _
                                , seqProduto _
                                , vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao)
            Next

            ' Assigning a new table resets the view, so the sort on sequencia is applied again
            ' after every rebuild.
            grdControlProdutos.DataSource = dt
            tvProdutos.Columns("sequencia").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

            If dt.Rows.Count > 0 Then tvProdutos.FocusedRowHandle = dt.Rows.Count - 1

            ' The label shows the total in Brazilian currency format with two trailing spaces as
            ' padding.
            lblTotal.Text = "R$ " & utilitarios.FormataMoedaBrasil(total, True, 2) & Space(2)

            ' The earlier focus is restored after the rebuild so removing or editing an item does
            ' not jump the selection.
            If tvProdutos.RowCount > 0 Then tvProdutos.FocusedRowHandle = focusRow

            ' Tile colours are recomputed on every redraw, so they always reflect the current
            ' list.
            Call VerificaStatusBotoes()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Carrega se os itens obrigatorios foram selecionados
    ''' </summary>
    Public Sub VerificaStatusBotoes()
        Try
            Dim verAdicional As Boolean = False

            'Obrigatorio
            Dim qtdObrigatorio As Integer = 0 'Quantidade de itens a serem preenchidos
            Dim qtdObrigatorioPreenchidoContador As Integer = 0 'Quantidade de itens preenchidos
            Dim verificaMontagem As Boolean = True
            Dim verificaObrigatorio As Boolean = True

            'Zera a cor dos botes
            tbMenu.Groups(0).Items(0).Image = My.Resources.obrigatorioDeSelecionadoBranco30x30
            tbMenu.Groups(1).Items(0).Image = My.Resources.maisDeSelecionadoBranco30x30
            tbMenu.Groups(2).Items(0).Image = My.Resources.icons8_checkmark_30

            'Verifica se ja foram selecionado alguma montagem.
            If cadastro.Produtos.DtProdutosMontagem.Rows.Count > 0 Then
                verificaMontagem = True
            End If

            qtdObrigatorio = 0
            qtdObrigatorioPreenchidoContador = 0

            'Verifica os botoes de obrigatorio
            If IsNothing(cadastro.Produtos.DtProdutosObrigatorios) = False Then
                ' Titles are counted distinct, so several options under one title need a single
                ' launched item. With titles A and B and only A launched, 2 is compared with 1 and
                ' the check fails.
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then
                    'Verifica a quantidade de itens que devem ser marcados
                    Dim dtGrupos As IEnumerable(Of Object) =
                      (From dr In cadastro.Produtos.DtProdutosObrigatorios
                       Select [string] = dr("titulo")).Distinct
                    'Verifica a quantidade de itens de acordo com o titulo
                    For Each dr As String In dtGrupos
                        'Verifica a quantidade de itens a serem preenchidos na montagem
                        For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = dr Then
                                qtdObrigatorioPreenchidoContador += 1
                                Exit For
                            End If
                        Next
                        qtdObrigatorio += 1
                    Next
                    ' Without obligatory options the check stays true, so the obligatory tile is
                    ' green and finalize is enabled from the start.
                    If qtdObrigatorio <> qtdObrigatorioPreenchidoContador Then
                        verificaObrigatorio = False
                    End If
                End If
            End If

            'Verifica se os itens obrigatorios estao completos, definindo a cor ao fundo
            If verificaObrigatorio = True Then
                tbMenu.Groups(0).Items(0).Image = My.Resources.obrigatorioSelecionadoBranco30x30
                tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(83, 155, 51)
            Else 'Caso carrega cinza
                tbMenu.Groups(0).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
                tbMenu.Groups(0).Items(0).AppearanceItem.Selected.BackColor = Color.Gray
            End If

            'Adicionais
            If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento = "ADICIONAL" Then
                        verAdicional = True
                        Exit For
                    End If
                Next
            End If

            If verAdicional = True Then tbMenu.Groups(1).Items(0).Image = My.Resources.maisSelecionadoBranco30x30

            ' The additionals tile is always orange; only its icon reflects whether something was
            ' added.
            tbMenu.Groups(1).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(250, 137, 0)
            tbMenu.Groups(1).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(250, 137, 0)
            If verificaMontagem = True And verificaObrigatorio = True Then
                tbMenu.Groups(2).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(0, 153, 207)
                tbMenu.Groups(2).Items(0).AppearanceItem.Selected.BackColor = Color.FromArgb(0, 153, 207)
            Else
                tbMenu.Groups(2).Items(0).AppearanceItem.Normal.BackColor = Color.LightGray
                tbMenu.Groups(2).Items(0).AppearanceItem.Selected.BackColor = Color.LightGray
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region
#Region "Rotinas Lançamento"

    ''' <summary>
    ''' Exclui um item do grid
    ''' </summary>
    Public Sub ExcluiItemGrid(ByVal linhaGrid As Integer)
        Try
            If tvProdutos.RowCount > 0 Then
                If linhaGrid < 0 Then
                    linhaGrid = tvProdutos.FocusedRowHandle
                End If
                tvProdutos.FocusedRowHandle = linhaGrid

                Dim dRow As DataRow = tvProdutos.GetFocusedDataRow
                Dim dRowDoProduto As New TorvaBex.cls_lancamento_itens
                If IsNothing(dRow) = False Then
                    'Exclui da classe principal
                    For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                        ' Items titled "-1" are skipped, so the base product cannot be removed
                        ' from the grid.
                        If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo <> "-1" Then
                            'Procura o item dentro do produto
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = dRow.Item("titulo").ToString And vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = CDbl(dRow.Item("codigo").ToString) Then
                                'Carrega o item encontrado
                                dRowDoProduto = vendasFuncoes.LancamentoDados.ListagemLancamento(i)
                                ' Only the first item matching both title and code is removed; a
                                ' duplicate stays.
                                vendasFuncoes.LancamentoDados.ListagemLancamento.Remove(dRowDoProduto)

                                'Procura e desmarca o item da classe de Produtos da montagem
                                For j As Integer = 0 To cadastro.Produtos.DtProdutosMontagem.Rows.Count - 1
                                    ' The montage row is found by group name and code and its qtd
                                    ' reset to 0, so a montage item removed here no longer counts
                                    ' as chosen in the montage table.
                                    If cadastro.Produtos.DtProdutosMontagem.Rows(j)("grupo") = dRow.Item("titulo").ToString And cadastro.Produtos.DtProdutosMontagem.Rows(j)("codigo") = dRow.Item("codigo").ToString Then
                                        cadastro.Produtos.DtProdutosMontagem.Rows(j)("qtd") = 0
                                        Exit For
                                    End If
                                Next
                                Exit For
                            End If
                        End If
                    Next
                    CarregaProdutosLancados()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
#End Region

#Region "Rotinas de Lançamento"

    ''' <summary>
    ''' Opens the product search; a selected product must be a combo. When no base product is set
    ''' yet, it becomes the base and the form is rebuilt for it; otherwise it is launched as a
    ''' montage item.
    ''' </summary>
    Public Sub AbreFormProcuraProdutos()
        Try
            If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
            ' The selection is reset before the dialog so a cancelled search reads 0 and does
            ' nothing.
            form_procura_produtos.codigoSelecionado = 0
            form_procura_produtos.ShowDialog()
            If form_procura_produtos.codigoSelecionado > 0 Then
                vendasFuncoes.LancamentoDados.CodigoProduto = form_procura_produtos.codigoSelecionado
                'Pesquisa o produto para verificar se é um combo

                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = form_procura_produtos.codigoSelecionado

                ' The combo check runs only when the lookup succeeds; if the lookup fails, the
                ' product goes on to the base or montage step unchecked.
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, True) Then
                    If cadastro.Produtos.DadosGerais.Combo = False Then
                        MsgBox("Este item não esta configurado como combo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Exit Sub
                    End If
                End If

                ' The first product chosen becomes the base: the COMBO special tables are loaded
                ' and NovoFormLoad rebuilds menu, pages and grid and launches it as BASE.
                If codigoProdutoPrincipal = 0 Then
                    codigoProdutoPrincipal = form_procura_produtos.codigoSelecionado
                    'Carrega os dados do produto para exibicao
                    cadastro.Produtos.CarregaProdutosEspeciais(GwCadastro.OpcaoProdutosEspeciais.COMBO)
                    NovoFormLoad()
                Else
                    GravaItemLancamentoHamburguer("MONTAGEM", "")
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try

    End Sub


#End Region
#Region "Finalização"
    ''' <summary>
    ''' Validates and saves the order. Confirmation is asked only outside the touch screen and when
    ''' perguntarAoUsuario is True. The form is disabled while saving, so the KeyDown handler
    ''' ignores keys until it is re-enabled on every exit path.
    ''' </summary>
    Public Sub FinalizaPedido(Optional perguntarAoUsuario As Boolean = True)
        'Verifica se todos os itens obrigatórios foram marcados
        Try
            'Obrigatorio
            Dim qtdObrigatorio As Integer = 0 'Quantidade de itens a serem preenchidos
            Dim qtdObrigatorioPreenchidoContador As Integer = 0 'Quantidade de itens preenchidos

            'Solicita a confirmacao da finalizacao
            If vendasFuncoes.Abertura.ETelaTouch = False And perguntarAoUsuario Then
                If MessageBox.Show("Você confirma a finalização deste produto?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then Exit Sub
            End If

            Me.Enabled = False

            ' The status bar is opened only when asking, which is why the early-exit path closes
            ' it under the same condition.
            If perguntarAoUsuario = True Then funcoesLocais.BarraStatus(Me, 2, 1, "Gravando aguarde...")

            qtdObrigatorio = 0
            qtdObrigatorioPreenchidoContador = 0


            'Valida os itens obrigatorios
            If IsNothing(cadastro.Produtos.DtProdutosObrigatorios) = False Then
                ' Same distinct-title count as VerificaStatusBotoes. While scanning for a title,
                ' each item of the base product visited before the match gets obsProdutoPrincipal
                ' if its own observation is empty.
                If cadastro.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then

                    'Verifica a quantidade de itens que devem ser marcados
                    Dim dtGrupos As IEnumerable(Of Object) =
                      (From dr In cadastro.Produtos.DtProdutosObrigatorios
                       Select [string] = dr("titulo")).Distinct
                    'Verifica a quantidade de itens de acordo com o titulo
                    For Each dr As String In dtGrupos
                        'Verifica a quantidade de itens a serem preenchidos na montagem
                        For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                            If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = dr Then
                                qtdObrigatorioPreenchidoContador += 1
                                Exit For
                            Else
                                'Verifica se há alguma observação a partir de um item montado
                                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).CodigoProduto = codigoProdutoPrincipal Then
                                    If String.IsNullOrEmpty(vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao) Then
                                        vendasFuncoes.LancamentoDados.ListagemLancamento(i).Observacao = obsProdutoPrincipal
                                    End If
                                End If
                            End If
                        Next
                        qtdObrigatorio += 1
                    Next

                    ' A missing obligatory title stops the save and switches to the obligatory
                    ' page so the user can pick it; nothing is sent.
                    If qtdObrigatorio <> qtdObrigatorioPreenchidoContador Then
                        Me.Enabled = True
                        If perguntarAoUsuario = True Then funcoesLocais.BarraFechar()
                        navFrame.SelectedPage = pagObrigatorio
                        Exit Sub
                    End If
                End If
            End If

            ' The new list is handed on before the edited launch is cancelled, so the old launch
            ' is cancelled only after the replacement has been processed.
            Call vendasFuncoes.TratamentoProdutosEdicao(TorvaBex.TipoProdutoVenda.HAMBURGUER)

            If idLancamentoEdicao > 0 Then
                'Cancela o lancamento que estava em edicao
                vendasFuncoes.CancelaLancamentoProdutoEspecial(idLancamentoEdicao, "ERROR NO LANÇAMENTO DOS ITENS")
            End If

            Me.Enabled = True
            If perguntarAoUsuario = True Then funcoesLocais.BarraFechar()

            ' Hides without the pending-item question, since the items were just processed.
            FecharForm()

        Catch ex As Exception
            ' On failure the form is re-enabled and the status bar closed unconditionally, then
            ' the error is passed to funcoesLocais.GravaErroGeral.
            Me.Enabled = True
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, False)
            Exit Sub
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Applies combo pricing: the base item (title "-1", sector BASE) gets
    ''' valorDescontoProdutoPrincipal as its discount, and each montage item with quantity above
    ''' zero whose title is a group of the montage table gets a discount that leaves 0.01 to pay.
    ''' For example 8.00 at quantity 2 gets 15.99 off.
    ''' </summary>
    Public Sub AjustaValoresProdutoCombo(qtdItensDesconto As Integer, valorDescontoProdutoPrincipal As Double)
        Try
            Dim dtGrupos As IEnumerable(Of Object)

            For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = "-1" And vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento = "BASE" Then
                    vendasFuncoes.LancamentoDados.ListagemLancamento(i).Desconto = valorDescontoProdutoPrincipal
                    Exit For
                End If
            Next

            'Verifica a quantidade de itens que devem ser marcados
            dtGrupos = (From dr In cadastro.Produtos.DtProdutosMontagem
                        Select [string] = dr("grupo")).Distinct

            'Verifica a quantidade de itens de acordo com o titulo
            For Each dr As String In dtGrupos
                For i As Integer = 0 To vendasFuncoes.LancamentoDados.ListagemLancamento.Count - 1
                    If vendasFuncoes.LancamentoDados.ListagemLancamento(i).Titulo = dr And vendasFuncoes.LancamentoDados.ListagemLancamento(i).SetorLancamento = "MONTAGEM" And vendasFuncoes.LancamentoDados.ListagemLancamento(i).Quantidade > 0 Then
                        vendasFuncoes.LancamentoDados.ListagemLancamento(i).Desconto = (vendasFuncoes.LancamentoDados.ListagemLancamento(i).PrecoVenda * vendasFuncoes.LancamentoDados.ListagemLancamento(i).Quantidade) - 0.01
                    End If
                Next
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the launch with the given id through vendasFuncoes, with a fixed reason text; ids at
    ''' or below zero are ignored.
    ''' </summary>
    Public Sub CancelaOperacao(numeroPizza As Double)
        Try
            If numeroPizza > 0 Then
                vendasFuncoes.CancelaLancamentoProdutoEspecial(numeroPizza, "ERROR NO LANÇAMENTO DOS ITENS")
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on each key release in the code box. Blank text clears the entry fields, numeric text
    ''' is looked up directly, and any other text opens the search dialog prefilled with the
    ''' accent-stripped text, writing back the chosen code.
    ''' </summary>
    Public Sub PesquisaProduto()
        Try
            If Trim(txtCodigo.txt.Text) = "" Then
                'Efetua a nova consulta em branco
                Call NovaConsultaProduto(True, True)
            ElseIf IsNumeric(txtCodigo.txt.Text) = True Then 'Pesquisa o produto
                Call ConsultaProduto(txtCodigo.txt.Text)
            Else
                If IsNothing(form_procura_produtos) Then form_procura_produtos = New frm_pesquisa_produtos
                txtCodigo.txt.Text = Trim(utilitarios.RemoveAcentuacao(txtCodigo.txt.Text))
                form_procura_produtos.teclandoManual = True

                'Caso tenha pesquisado o produto e nao achou entao joga o que o usuario digitou no form da pesquisa
                form_procura_produtos.gwTxtPesquisa.txt.Text = txtCodigo.txt.Text
                ' The box is emptied before the dialog opens, so a cancelled search leaves it
                ' blank.
                txtCodigo.txt.Text = ""
                form_procura_produtos.ShowDialog()
                If form_procura_produtos.codigoSelecionado > 0 Then
                    txtCodigo.txt.Text = form_procura_produtos.codigoSelecionado
                    If ConsultaProduto(form_procura_produtos.codigoSelecionado) = True Then
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the keyboard entry fields to empty, price 0,00; limparCodigo False keeps the typed
    ''' code so the user can correct it.
    ''' </summary>
    Public Sub NovaConsultaProduto(Optional ByVal habilitarFocusCodigo As Boolean = True, Optional ByVal limparCodigo As Boolean = True)
        Try
            If limparCodigo = True Then txtCodigo.txt.Text = ""
            cboObservacao.cbo.Text = ""
            lblDescricao.Text = ""
            lblUnidade.Text = ""
            lblPrecoVenda.Text = "0,00"

            If habilitarFocusCodigo = True Then txtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up a typed code and fills description, price, unit, the history suggestion in the
    ''' title and the observation list. Returns False only for codes at or below zero or on an
    ''' exception; an unknown code clears the labels and still returns True.
    ''' </summary>
    Public Function ConsultaProduto(ByVal codigoProdutoInformado As Double) As Boolean
        Try
            If codigoProdutoInformado <= 0 Then
                'Efetua a nova consulta em branco
                Call NovaConsultaProduto(False)
                Return False
            End If

            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoInformado
            ' The same number is set as product code and reference code before the lookup.
            cadastro.Produtos.DadosGerais.CodigoDeReferencia = codigoProdutoInformado

            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, True) Then
                ' An empty description after this call is what ValidaProdutoLancamentoTeclado
                ' treats as "product not found".
                lblDescricao.Text = StrConv(cadastro.Produtos.DadosGerais.DescricaoProduto, vbProperCase)
                lblPrecoVenda.Text = utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda, True, 2)
                lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda

                'Carrega as observacao cadastrada
                CarregaHistoricoObsProduto()

                CarregaObservacaoCadastrada()

                'Move o cursos para o final do codigo para facilitar o uso dos comandos
                txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
            Else
                Call NovaConsultaProduto(False, False)
                cboObservacao.cbo.Properties.Items.Clear()
            End If

            Return True
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Puts the first history row's order observation into the form title, prefixed with two
    ''' spaces; the title reverts to "   Montagem" when that observation is empty or the code is not
    ''' numeric. CarregaObsSelecao later reads the title back as an observation.
    ''' </summary>
    Public Function CarregaHistoricoObsProduto() As Boolean
        Try
            Dim dt As New DataTable
            If IsNumeric(txtCodigo.txt.Text) Then
                dt = vendasFuncoes.DeliveryCarregaProdutosHistorico(CInt(txtCodigo.txt.Text), True)
                If dt.Rows.Count > 0 Then
                    If dt.Rows(0).Item("observacao_pedido") <> "" Then
                        tituloForm.lblTituloBrancoSuperior.Text = "  " & dt.Rows(0).Item("observacao_pedido")
                    Else
                        tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
                    End If
                End If
            Else
                tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Function

    ''' <summary>
    ''' Fills the observation combo with the entries of the product's observation group; the list is
    ''' cleared first so a product without a group shows none.
    ''' </summary>
    Public Sub CarregaObservacaoCadastrada()
        Try
            Dim dt As New DataTable

            cboObservacao.cbo.Properties.Items.Clear()

            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If IsNumeric(txtCodigo.txt.Text) = True Then
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                ' The lookup is repeated here so the observation group read below belongs to the
                ' typed code.
                cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
                'Verifica se há alguma observacao no produto
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, True) Then
                    If cadastro.Produtos.DadosGerais.grupoObservacao <> "" Then
                        cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
                        'Obtem o codigo da observacao
                        dt = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo

                        If dt.Rows.Count > 0 Then
                            For i As Integer = 0 To dt.Rows.Count - 1
                                cboObservacao.cbo.Properties.Items.Add(dt.Rows(i).Item("obs"))
                            Next
                        End If
                    Else
                        cboObservacao.cbo.Properties.Items.Clear()
                    End If
                End If
            End If

            cboObservacao.cbo.Text = ""
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Finalizes only when the code box is empty and the list has items, so Enter on an empty box
    ''' saves the order.
    ''' </summary>
    Public Sub PreFinalizacao()
        Try
            If IsNothing(vendasFuncoes.LancamentoDados.ListagemLancamento) = False And txtCodigo.txt.Text = "" Then
                If vendasFuncoes.LancamentoDados.ListagemLancamento.Count > 0 Then
                    'Efetua a finalizacao
                    FinalizaPedido()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Valida o se estao corretas as informacoes do lancamento
    ''' </summary>
    ''' <returns></returns>
    Public Function ValidaProdutoLancamentoTeclado() As Boolean
        Try
            If txtCodigo.txt.Text = "" Then
                Call NovaConsultaProduto()
                Return False
            ElseIf lblDescricao.Text = "" Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Launches the typed code. A non-numeric code first tries to finalize. The product is then
    ''' classed as obligatory when linked to grupoObrigatorio, as additional when linked to
    ''' grupoAdicional or when the product has no additional group, and is rejected otherwise. A
    ''' chosen observation is then attached and the fields reset.
    ''' </summary>
    Public Sub GravaProdutoTeclado()
        Try
            'Caso o codigo não seja numerico finaliza
            If IsNumeric(txtCodigo.txt.Text) = False Then
                PreFinalizacao()
            End If

            If ValidaProdutoLancamentoTeclado() = False Then Exit Sub

            cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigo.txt.Text
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.NAO_DEFINIDO, True, True) = False Then
                MessageBox.Show("Produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
                Exit Sub
            End If

            vendasFuncoes.LancamentoDados.CodigoProduto = txtCodigo.txt.Text


            'Verifica do produto é um Obrigatório
            If cadastro.Produtos.VerificaItemObrigatorioVinculado(txtCodigo.txt.Text, grupoObrigatorio) = True Then
                ' The obligatory title comes from the group, so typing a second option of the same
                ' title replaces the first.
                GravaItemLancamentoHamburguer("OBRIGATORIO", cadastro.Produtos.ObterTituloGrupoObrigatorio(txtCodigo.txt.Text, grupoObrigatorio))
            ElseIf cadastro.Produtos.VerificaItemAdcionalVinculado(txtCodigo.txt.Text, grupoAdicional) = True Then
                GravaItemLancamentoHamburguer("ADICIONAL", "")
            Else
                If grupoAdicional = "" Then
                    GravaItemLancamentoHamburguer("ADICIONAL", "")
                Else
                    MessageBox.Show("Item não vinculado para a montagem!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            'Verifica se foi selecionado alguma observacao
            If cboObservacao.cbo.Text <> "" Then
                'Verifica se foi selecionado alguma observação
                GravaObservacao(cboObservacao.cbo.Text, txtCodigo.txt.Text)
            End If

            ' Fields are cleared after a launch so the next code can be typed straight away.
            NovaConsultaProduto()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Sub
        End Try
    End Sub

#Region "Observação"
    ''' <summary>
    ''' Asks for a free-text observation and attaches it to the focused row's product; an empty
    ''' answer changes nothing.
    ''' </summary>
    Public Sub AbreFormularioObs()
        Try
            If tvProdutos.RowCount <= 0 Then Exit Sub

            Dim drGrid As DataRow
            drGrid = tvProdutos.GetFocusedDataRow

            If IsNothing(drGrid) Then Exit Sub

            If IsNothing(form_observacao) Then form_observacao = New frm_observacao
            form_observacao.observacaoInformada = ""
            form_observacao.ShowDialog()
            If form_observacao.observacaoInformada <> "" Then
                'Inclui a observacao
                GravaObservacao(form_observacao.observacaoInformada, CLng(drGrid.Item("codigo").ToString()))
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' When the observation combo gains focus with no numeric code typed, focus moves to the first
    ''' grid row instead.
    ''' </summary>
    Public Sub FocaCampoCodigoProduto()
        Try
            If IsNumeric(txtCodigo.txt.Text) = False Then
                If tvProdutos.RowCount > 0 Then
                    tvProdutos.FocusedRowHandle = 0
                    tvProdutos.Focus()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' On the * key, a numeric code with a history observation in the title copies that text into
    ''' the observation combo, then every * is removed from the code.
    ''' </summary>
    Public Sub CarregaObsSelecao()
        Try
            If IsNumeric(txtCodigo.txt.Text) Then
                If tituloForm.lblTituloBrancoSuperior.Text <> "   Montagem" Then
                    cboObservacao.cbo.Text = Trim(tituloForm.lblTituloBrancoSuperior.Text)
                Else
                    tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
                End If
            Else
                tituloForm.lblTituloBrancoSuperior.Text = "   Montagem"
            End If
            txtCodigo.txt.Text = Replace(txtCodigo.txt.Text, "*", "")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#Region "Eventos"
    ''' <summary>
    ''' NovoFormLoad runs on each Shown while visible, so reopening the hidden form reloads the
    ''' order.
    ''' </summary>
    Private Sub frm_combo_lancamento_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Me.Visible = True Then Call NovoFormLoad()
    End Sub

    Private Sub frm_hamburguer_lancamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The inner-control handlers are attached once; the shared flag
        ' funcoesLocais.CarregaEventoHamburguer is set afterwards, so later Load events do not
        ' attach them again.
        If funcoesLocais.CarregaEventoHamburguer = False Then
            'Códigos
            AddHandler txtCodigo.txt.KeyUp, AddressOf eventoKeyUpCodigo
            AddHandler cboObservacao.cbo.KeyDown, AddressOf cboObservacao_KeyDown
            AddHandler cboObservacao.cbo.GotFocus, AddressOf cboObservacao_GotFocus

            'Conclui o carregamento de eventos
            funcoesLocais.CarregaEventoHamburguer = True
        End If

    End Sub

    Private Sub frm_hamburguer_lancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' While FinalizaPedido has the form disabled, keys are ignored; Escape closes and F5
        ' finalizes.
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Escape Then FecharForm()
        If e.KeyCode = Keys.F5 Then FinalizaPedido()
    End Sub

    ''' <summary>
    ''' Dispatches tile clicks by Tag. The obligatory tile rebuilds its child form each time; the
    ''' additionals tile reuses the existing child form, creating it only if missing.
    ''' </summary>
    Private Sub eventoMenuTile(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            ' find the TileBarItem's tag
            Select Case e.Item.Tag
                Case "PROCURA"
                    AbreFormProcuraProdutos()
                Case "FINALIZAR"
                    FinalizaPedido()
                Case "FECHAR"
                    FecharForm()
                Case "MONTAGEM"
                Case "OBRIGATÓRIO"
                    ' The old obligatory form is disposed and a fresh one is filled to the page,
                    ' so it shows the current options.
                    DescartaControlesPagina(pagObrigatorio)
                    pagObrigatorio.Controls.Clear()
                    navFrame.SelectedPage = pagObrigatorio

                    form_pizza_obrigatorio_touch = New frm_pizza_obrigatorio_touch
                    form_pizza_obrigatorio_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                    form_pizza_obrigatorio_touch.TopLevel = False
                    form_pizza_obrigatorio_touch.Dock = DockStyle.Fill
                    pagObrigatorio.Controls.Add(form_pizza_obrigatorio_touch)
                    form_pizza_obrigatorio_touch.Show()
                    navFrame.SelectedPage = pagObrigatorio
                Case "ADICIONAIS"
                    pagAdicionais.Controls.Clear()
                    If IsNothing(form_pizza_adicionais_touch) Then form_pizza_adicionais_touch = New frm_pizza_adicionais_touch
                    form_pizza_adicionais_touch.TopLevel = False
                    form_pizza_adicionais_touch.Dock = DockStyle.Fill
                    form_pizza_adicionais_touch.formularioSetor = FormularioObsEnum.HAMBURGUER_MONTAGEM
                    form_pizza_adicionais_touch.opcaoProduto = GwCadastro.OpcaoProdutosEspeciais.HAMBURGUER
                    pagAdicionais.Controls.Add(form_pizza_adicionais_touch)
                    form_pizza_adicionais_touch.Show()
                    navFrame.SelectedPage = pagAdicionais
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' The grid's delete context button removes the item of the clicked row.
    ''' </summary>
    Private Sub tvProdutos_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles tvProdutos.ContextButtonClick
        Try
            Select Case e.Item.Name
                Case "btnExcluir"
                    ExcluiItemGrid(e.DataItem.RowHandle)
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        FecharForm()
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        SelecionaItemObs()
    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        ' Arrow keys move the focused row, so the observation panel follows the selection.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            'Selecione o item para apresentar a observacao
            SelecionaItemObs()
        End If
    End Sub

    ''' <summary>
    ''' The * key deletes the last character of the code and skips the lookup; any other key
    ''' triggers PesquisaProduto.
    ''' </summary>
    Sub eventoKeyUpCodigo(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Multiply Then
            e.Handled = True
            If txtCodigo.txt.Text.Length > 0 Then
                txtCodigo.txt.Text = txtCodigo.txt.Text.Remove(txtCodigo.txt.Text.Length - 1)
                txtCodigo.txt.SelectionStart = txtCodigo.txt.Text.Length
            End If
            Exit Sub
        End If
        PesquisaProduto()
    End Sub

    ''' <summary>
    ''' Enter launches the typed product; * loads the history observation through CarregaObsSelecao.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        'Apresenta o modal do produto
        If e.KeyCode = Keys.Return Then
            'Lanca o produto
            GravaProdutoTeclado()
        End If
        If e.KeyCode = Keys.Multiply Then
            CarregaObsSelecao()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the observation combo launches the typed product with the chosen observation.
    ''' </summary>
    Private Sub cboObservacao_KeyDown(sender As Object, e As KeyEventArgs)
        'Apresenta o modal do produto
        If e.KeyCode = Keys.Return Then
            'Lanca o produto
            GravaProdutoTeclado()
        End If
    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        ' Delete removes the focused item (-1 means focused row); * opens the free-text
        ' observation dialog.
        If e.KeyCode = Keys.Delete Then
            ExcluiItemGrid(-1)
        ElseIf e.KeyCode = Keys.Multiply Then
            'Abre o form para lancar observacao
            AbreFormularioObs()
        End If
    End Sub
    Private Sub cboObservacao_GotFocus(sender As Object, e As EventArgs)
        FocaCampoCodigoProduto()
    End Sub

#End Region
End Class
