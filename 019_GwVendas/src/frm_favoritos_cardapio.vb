' Lets an operator build named favourite menus from the store's products, reorder them, and
' activate one for this register. Subgroup tiles drive which products appear in the product panel.
' Checked product tiles are saved under the title typed or picked in the titles combo, and the
' favourites panel shows what is stored for that title. Every write sets the shared
' vendasFuncoes.CardapioFavorito properties (register number, operator, product code, sequence,
' title) before calling its method, so those assignments must come first. The form-level fields
' subGrupoSelecionado and codigoProdutoSelecionado carry the current selection between loads and
' tile clicks.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwEnum
Imports GwUtil
Imports TorvaBex

Public Class frm_favoritos_cardapio
    ''' <summary>
    ''' Empty means no subgroup chosen yet. CarregaSubGruposCadastrados fills it from the first row
    ''' only while it is empty, and eventoSubGrupo overwrites it with the clicked tile's tag, so a
    ''' chosen subgroup survives a reload of the subgroup tiles.
    ''' </summary>
    Private subGrupoSelecionado As String = ""
    ''' <summary>
    ''' Reset to 0 whenever the product or favourites panel is reloaded, then set to the first
    ''' loaded row's code, and later to the code of whichever tile was last clicked.
    ''' </summary>
    Private codigoProdutoSelecionado As Double = 0
    ''' <summary>
    ''' Subgroups must load before products, because CarregaProdutosTile queries by the subgroup
    ''' that CarregaSubGruposCadastrados picks. Both read the store's product and subgroup lists
    ''' (cadastro.Produtos), loaded here as the touch products panel loads them. Any exception is
    ''' logged and the remaining steps are skipped.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            CarregaTeclado()
            funcoesLocais.CarregaCadastrosPadroes()
            CarregaSubGruposCadastrados()
            CarregaProdutosTile()
            ' Titles are loaded after the product panels, and the active-title label is refreshed
            ' only after the buttons are built.
            CarregaFavoritosCadastradosAgrupados()
            CriaBotoesMenu()
            DescricaoTituloAtivo()
            cboTitulos.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The captions advertise the same F3, F5, Del, F9 and F12 shortcuts that the KeyDown handler
    ''' dispatches, so changing a key means changing both places.
    ''' </summary>
    Public Sub CriaBotoesMenu()
        Try
            tituloForm.lblTituloBrancoSuperior.Text = "   Favorito"
            btnNovo.btn.ImageOptions.Image = My.Resources.novoPadrao32x32
            btnNovo.btn.Text = "Novo" & vbCrLf & "(F3)"

            btnGravar.btn.ImageOptions.Image = My.Resources.finalizaPadrao32x32
            btnGravar.btn.Text = "Gravar" & vbCrLf & "(F5)"

            btnExcluir.btn.ImageOptions.Image = My.Resources.DeletarPadrao32x32
            btnExcluir.btn.Text = "Excluir" & vbCrLf & "(Del)"

            btnAtivar.btn.ImageOptions.Image = My.Resources.finalizaPadrao32x32
            btnAtivar.btn.Text = "Ativar" & vbCrLf & "(F9)"

            btnGravarOrdenacao.btn.ImageOptions.Image = My.Resources.CalculoParcialPadrao
            btnGravarOrdenacao.btn.Text = "Gravar" & vbCrLf & "Ordenação(F12)"

            ' Runs after every image and caption is assigned, so the footer buttons are centred
            ' with their final content.
            funcoesLocais.CentralizaBotoesMenuNovo(Me, lcBaseRodape, EmptySpaceItem1)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the titles combo with one entry per row of the grouped listing. The items are cleared
    ''' first, so repeated calls after a save or delete do not duplicate titles.
    ''' </summary>
    Public Sub CarregaFavoritosCadastradosAgrupados()
        Try
            Dim dtFavorito As New DataTable

            dtFavorito = vendasFuncoes.CardapioFavorito.CarregaListagemFavorito(OpcaoFavoritoEnum.AGRUPADO_PELO_TITULO)
            cboTitulos.cbo.Properties.Items.Clear()

            For i As Integer = 0 To dtFavorito.Rows.Count - 1
                cboTitulos.cbo.Properties.Items.Add(dtFavorito.Rows(i)("titulo"))
            Next

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Embeds the shared alphanumeric keyboard form in pcTeclado and sets the keyboard sector so
    ''' typed input is attributed to this screen. An existing keyboard instance is reused rather
    ''' than recreated.
    ''' </summary>
    Public Sub CarregaTeclado()
        Try
            funcoesLocais.Teclado.SetorTeclado = SetorTecladoDigitado.FAVORITO_CARDAPIO
            If IsNothing(form_teclado_alfa_804_222) Then form_teclado_alfa_804_222 = New frm_teclado_alfanumerico
            ' A WinForms Form must have TopLevel set to False before it can be added to another
            ' control's Controls collection.
            form_teclado_alfa_804_222.TopLevel = False
            ' Clearing first keeps a second copy of the keyboard from stacking in the panel when
            ' the form loads again.
            pcTeclado.Controls.Clear()
            pcTeclado.Controls.Add(form_teclado_alfa_804_222)
            form_teclado_alfa_804_222.Show()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs in order: a favourites list is shown, at least one tile in it is checked, a
    ''' title is present, and the user confirms. Then each checked tile's stored favourite is
    ''' removed by product code under the current title. Afterwards the list for the title is
    ''' reloaded and the titles combo is refreshed.
    ''' </summary>
    Public Sub ExcluiItemFavorito()
        Try
            Dim validaMarcados As Boolean = False

            ' Each loader adds exactly one TileBarGroup, so group 0 holds all the tiles.
            If tcProdutosFavorito.Groups.Count <= 0 Then Exit Sub
            For x As Integer = 0 To tcProdutosFavorito.Groups(0).Items.Count - 1
                If tcProdutosFavorito.Groups(0).Items(x).Checked Then
                    validaMarcados = True
                    Exit For
                End If
            Next
            If validaMarcados = False Then
                MsgBox("Nenhum produto selecionado!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            If cboTitulos.cbo.Text = "" Then
                MsgBox("Necessário informar o título do favorito!", vbCritical + vbOKOnly, "Cydarel")
                cboTitulos.Focus()
                Exit Sub
            End If

            ' Yes is the default button, so pressing Enter confirms the deletion.
            If MsgBox("Você confirma a exclusão deste(s) produto(s)?", vbYesNo + vbDefaultButton1, "Cydarel") = vbNo Then Exit Sub

            ' The operator and register fields are reassigned on every iteration before the
            ' product code and title, so each ExcluiItemFavorito call sees a complete set of
            ' values.
            For i As Integer = 0 To tcProdutosFavorito.Groups(0).Items.Count - 1
                If tcProdutosFavorito.Groups(0).Items(i).Checked Then

                    vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                    vendasFuncoes.CardapioFavorito.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.CardapioFavorito.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura

                    vendasFuncoes.CardapioFavorito.CodigoProduto = CDbl(tcProdutosFavorito.Groups(0).Items(i).Tag)
                    vendasFuncoes.CardapioFavorito.Titulo = cboTitulos.cbo.Text
                    vendasFuncoes.CardapioFavorito.ExcluiItemFavorito()
                End If
            Next

            CarregaProdutosFavoritoPeloTitulo()
            CarregaFavoritosCadastradosAgrupados()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the subgroup column as a single vertical group with one wide tile per row of
    ''' DtSubGrupoPorOrdem. Each tile uses the subgroup name as both caption and tag, and takes its
    ''' colours from back_color and fore_color. Dragging and dropping are disabled here.
    ''' </summary>
    Sub CarregaSubGruposCadastrados()
        Try
            Dim iNavBar As Integer = 0, tileGroup As TileGroup

            tcSubGrupo.Groups.Clear()
            tcSubGrupo.Groups.Clear()

            tcSubGrupo.ItemSize = 60

            tcSubGrupo.Orientation = Orientation.Vertical
            tcSubGrupo.AllowDrop = False
            tcSubGrupo.AllowDrag = False

            iNavBar = tcSubGrupo.Groups.Add(New TileBarGroup())
            tileGroup = tcSubGrupo.Groups(iNavBar)

            For i As Integer = 0 To cadastro.Produtos.DtSubGrupoPorOrdem.Rows.Count - 1
                ' Example: with rows "A" and "B" and nothing selected, the field becomes "A". On a
                ' later reload after "B" was clicked, it stays "B".
                If subGrupoSelecionado = "" Then subGrupoSelecionado = cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i)("subgrupo")
                funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i)("subgrupo"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i)("subgrupo"), Nothing, tileGroup, i, SetorTileEvento.SUBGRUPOS, cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i)("back_color"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i)("fore_color"), TileItemSize.Wide)
                ' Index i matches the tile just added because the group was created empty and
                ' every row adds one tile.
                AddHandler tileGroup.Items(i).ItemClick, AddressOf eventoSubGrupo
            Next
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the products of subGrupoSelecionado, ordered by description, as multi-checkable tiles.
    ''' Clearing the group first means any checks made in a previously shown subgroup are discarded.
    ''' </summary>
    Public Sub CarregaProdutosTile()
        Try
            tcProdutoCardapio.Groups.Clear()
            codigoProdutoSelecionado = 0
            ' The subgroup is passed to the query through DadosGerais rather than as an argument,
            ' so it must be set before CarregaProdutosPeloSubGrupo is called.
            cadastro.Produtos.DadosGerais.SubGrupo = subGrupoSelecionado
            ' If the load returns False, the panel stays empty because the groups were already
            ' cleared above.
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(TipoConexaoBancoDados.LOCAL, OrdenacaoProduto.DESCRICAO, True, False, False) = True Then
                tcProdutoCardapio.ItemSize = 60
                tcProdutoCardapio.Orientation = Orientation.Vertical
                tcProdutoCardapio.AllowDrop = False
                tcProdutoCardapio.AllowDrag = False
                tcProdutoCardapio.ItemCheckMode = TileItemCheckMode.Multiple
                Dim iNavBar As Integer = tcProdutoCardapio.Groups.Add(New TileBarGroup()), tileGroup As TileGroup = tcProdutoCardapio.Groups(iNavBar)

                For i As Integer = 0 To cadastro.Produtos.DtProdutosPesquisa.Rows.Count - 1
                    If codigoProdutoSelecionado = 0 Then codigoProdutoSelecionado = cadastro.Produtos.DtProdutosPesquisa.Rows(i)("codigo")
                    ' The caption puts the description on the first line and the price, formatted
                    ' as Brazilian currency, after a <br> on the second. The product code goes in
                    ' as the tag that later saves convert with CDbl.
                    funcoesLocais.TileAdicionaGrupoItem(cadastro.Produtos.DtProdutosPesquisa.Rows(i)("descricao") & "<br>R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DtProdutosPesquisa.Rows(i)("valor_venda")), cadastro.Produtos.DtProdutosPesquisa.Rows(i)("codigo"), Nothing, tileGroup, i, SetorTileEvento.PRODUTOS, cadastro.Produtos.DtProdutosPesquisa.Rows(i)("cor_fundo"), cadastro.Produtos.DtProdutosPesquisa.Rows(i)("cor_fonte"), TileItemSize.Wide)
                    AddHandler tileGroup.Items(i).ItemClick, AddressOf eventoProdutos
                Next
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the favourites stored for the title in the combo. Each row's product is looked up in
    ''' the local database to get its tile colours. With an empty title the panel is just left
    ''' cleared.
    ''' </summary>
    Public Sub CarregaProdutosFavoritoPeloTitulo()
        Try
            Dim dt As New DataTable

            tcProdutosFavorito.Groups.Clear()
            If cboTitulos.cbo.Text = "" Then Exit Sub

            vendasFuncoes.CardapioFavorito.Titulo = cboTitulos.cbo.Text
            codigoProdutoSelecionado = 0
            dt = vendasFuncoes.CardapioFavorito.CarregaListagemFavorito(OpcaoFavoritoEnum.TITULO_SELECIONADO)

            If dt.Rows.Count > 0 Then
                tcProdutosFavorito.ItemSize = 60
                tcProdutosFavorito.Orientation = Orientation.Vertical
                tcProdutosFavorito.AllowDrop = False
                ' Only this panel allows dragging, so the user can reorder favourites before
                ' GravarFavoritoOrdenacao saves them by position.
                tcProdutosFavorito.AllowDrag = True
                tcProdutosFavorito.ItemCheckMode = TileItemCheckMode.Multiple
                Dim iNavBar As Integer = tcProdutosFavorito.Groups.Add(New TileBarGroup()), tileGroup As TileGroup = tcProdutosFavorito.Groups(iNavBar)

                For i As Integer = 0 To dt.Rows.Count - 1
                    If codigoProdutoSelecionado = 0 Then codigoProdutoSelecionado = dt.Rows(i)("codigo_produto")
                    ' The store id is set before each lookup because
                    ' PesquisaProdutoVendaPeloCodigoProduto reads it from the shared
                    ' cadastro.Produtos object.
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                    cadastro.Produtos.DadosGerais.CodigoProduto = dt.Rows(i)("codigo_produto")
                    ' Rows whose product lookup fails are skipped, so they get no tile.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.LOCAL, True, True, False, False, "", False) Then
                        funcoesLocais.TileAdicionaGrupoItem(dt.Rows(i)("nome_produto"), dt.Rows(i)("codigo_produto"), Nothing, tileGroup, i, SetorTileEvento.PRODUTOS, cadastro.Produtos.DadosGerais.CorDeFundo, cadastro.Produtos.DadosGerais.CorDaFonte, TileItemSize.Wide)
                        ' Because skipped rows leave gaps, the handler goes on the last tile added
                        ' rather than index i. Example: rows A, B, C with B not found give tiles A
                        ' and C, and C's handler attaches at index 1.
                        AddHandler tileGroup.Items(tileGroup.Items.Count - 1).ItemClick, AddressOf eventoProdutosFavorito
                    End If
                Next
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new favourite by clearing the favourites panel and the title. The product panel and
    ''' its checks are left as they are.
    ''' </summary>
    Public Sub NovoFavorito()
        Try
            tcProdutosFavorito.Groups.Clear()
            cboTitulos.cbo.Text = ""
            cboTitulos.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves every tile in the favourites panel, checked or not, with a sequence equal to its
    ''' current position. Example: after dragging C above A and B, the calls run with C=1, A=2, B=3.
    ''' </summary>
    Public Sub GravarFavoritoOrdenacao()
        Try
            If tcProdutosFavorito.Groups.Count <= 0 Then Exit Sub
            If cboTitulos.cbo.Text = "" Then
                MsgBox("Necessário informar o título do favorito!", vbCritical + vbOKOnly, "Cydarel")
                cboTitulos.Focus()
                Exit Sub
            End If
            If tcProdutosFavorito.RowCount <= 0 Then
                MsgBox("Nenhum produto selecionado!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            If MsgBox("Você confirma a ordenação deste(s) produto(s)?", vbYesNo + vbDefaultButton1, "Cydarel") = vbNo Then Exit Sub

            ' The status bar counts every tile. In both the success and error paths, BarraFechar
            ' is called to close it.
            For i As Integer = 0 To tcProdutosFavorito.Groups(0).Items.Count - 1

                funcoesLocais.BarraStatus(Me, i + 1, tcProdutosFavorito.Groups(0).Items.Count, "Ordenando aguarde...")
                vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                vendasFuncoes.CardapioFavorito.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.CardapioFavorito.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.CardapioFavorito.CodigoProduto = CDbl(tcProdutosFavorito.Groups(0).Items(i).Tag)
                vendasFuncoes.CardapioFavorito.Sequencia = i + 1
                vendasFuncoes.CardapioFavorito.Titulo = cboTitulos.cbo.Text
                vendasFuncoes.CardapioFavorito.GravaFavorito()

            Next

            CarregaProdutosFavoritoPeloTitulo()
            funcoesLocais.BarraFechar()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the checked product-panel tiles under the title in the combo. The list is then
    ''' reloaded so the favourites panel and the titles combo include the new entries, which makes a
    ''' newly typed title appear in the combo.
    ''' </summary>
    Public Sub GravarFavorito()
        Try
            Dim validaMarcados As Boolean = False
            If tcProdutoCardapio.Groups.Count <= 0 Then Exit Sub

            If cboTitulos.cbo.Text = "" Then
                MsgBox("Necessário informar o título do favorito!", vbCritical + vbOKOnly, "Cydarel")
                cboTitulos.Focus()
                Exit Sub
            End If

            If tcProdutoCardapio.RowCount <= 0 Then
                MsgBox("Nenhum produto selecionado!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            For x As Integer = 0 To tcProdutoCardapio.Groups(0).Items.Count - 1
                If tcProdutoCardapio.Groups(0).Items(x).Checked Then
                    validaMarcados = True
                    Exit For
                End If
            Next

            If validaMarcados = False Then
                MsgBox("Nenhum produto selecionado!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            If MsgBox("Você confirma a gravação deste(s) produto(s)?", vbYesNo + vbDefaultButton1, "Cydarel") = vbNo Then Exit Sub

            ' The progress bar advances over all tiles, including unchecked ones that are skipped.
            For i As Integer = 0 To tcProdutoCardapio.Groups(0).Items.Count - 1
                funcoesLocais.BarraStatus(Me, i + 1, tcProdutoCardapio.Groups(0).Items.Count, "Gravando aguarde...")
                If tcProdutoCardapio.Groups(0).Items(i).Checked Then
                    vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
                    vendasFuncoes.CardapioFavorito.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                    vendasFuncoes.CardapioFavorito.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                    vendasFuncoes.CardapioFavorito.CodigoProduto = CDbl(tcProdutoCardapio.Groups(0).Items(i).Tag)
                    ' Sequence comes from the tile's position in the product panel, not in the
                    ' favourites list. Example: checking the 2nd and 5th tiles stores sequences 2
                    ' and 5.
                    vendasFuncoes.CardapioFavorito.Sequencia = i + 1
                    vendasFuncoes.CardapioFavorito.Titulo = cboTitulos.cbo.Text
                    vendasFuncoes.CardapioFavorito.GravaFavorito()
                End If

            Next

            CarregaProdutosFavoritoPeloTitulo()
            CarregaFavoritosCadastradosAgrupados()
            funcoesLocais.BarraFechar()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Requires a title and a favourites panel that has been filled for it. It then sends the
    ''' title, operator and register number to AtivaCardapio and refreshes the active-title label.
    ''' </summary>
    Public Sub AtivarCardapio()
        Try
            If cboTitulos.cbo.Text = "" Then
                MsgBox("Necessário selecionar o título do cardápio favorito!", vbCritical + vbOKOnly, "Cydarel")
                cboTitulos.Focus()
                Exit Sub
            End If
            If tcProdutosFavorito.Groups.Count <= 0 Then
                MsgBox("Nenhum produto no cardápio!", vbCritical + vbOKOnly, "Cydarel")
                Exit Sub
            End If

            ' No is the default button here, so pressing Enter cancels the activation.
            If MsgBox("Você confirma a ativação deste cardápio como favorito?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then Exit Sub

            vendasFuncoes.CardapioFavorito.Titulo = cboTitulos.cbo.Text
            vendasFuncoes.CardapioFavorito.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.CardapioFavorito.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            vendasFuncoes.CardapioFavorito.AtivaCardapio()

            DescricaoTituloAtivo()
            MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Cydarel")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Queries the active title for this register number. An empty result leaves the label without
    ''' the active-title suffix.
    ''' </summary>
    Public Sub DescricaoTituloAtivo()
        Try
            Dim tituloAtivo As String = ""

            vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            tituloAtivo = vendasFuncoes.CardapioFavorito.ObterNomeTituloFavorito

            If tituloAtivo <> "" Then
                lciTituloFavoritoNew.Text = "Título Favorito Ativo ( " & tituloAtivo & " )"
            Else
                lciTituloFavoritoNew.Text = "Título Favorito"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hiding instead of closing keeps the instance and its loaded panels, so Load does not run
    ''' again when the form is shown later.
    ''' </summary>
    Public Sub Fechar()
        Me.Hide()
    End Sub

    Private Sub frm_favoritos_cardapio_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clears the title and favourites list so each opening starts as a new favourite.
        If Me.Visible = True Then NovoFavorito()
    End Sub

    Private Sub frm_favoritos_cardapio_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Each key is tested on its own, and shortcuts are ignored while the form is disabled.
    ''' </summary>
    Private Sub frm_favoritos_cardapio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovoFavorito()
        If e.KeyCode = Keys.F5 Then GravarFavorito()
        If e.KeyCode = Keys.Delete Then ExcluiItemFavorito()
        If e.KeyCode = Keys.F9 Then AtivarCardapio()
        If e.KeyCode = Keys.F12 Then GravarFavoritoOrdenacao()
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub
    ''' <summary>
    ''' Tile clicks toggle the check state explicitly and record the clicked product's code.
    ''' Multiple check mode lets several tiles stay checked at once.
    ''' </summary>
    Private Sub eventoProdutosFavorito(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            codigoProdutoSelecionado = CDbl(e.Item.Tag)
            If e.Item.Checked Then
                e.Item.Checked = False
            Else
                e.Item.Checked = True
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    Private Sub eventoProdutos(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            codigoProdutoSelecionado = CDbl(e.Item.Tag)
            If e.Item.Checked Then
                e.Item.Checked = False
            Else
                e.Item.Checked = True
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Switching subgroups reloads the product panel, so products checked in the previous subgroup
    ''' must be saved with GravarFavorito before switching. Errors here are shown in a message box
    ''' instead of being logged.
    ''' </summary>
    Private Sub eventoSubGrupo(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        Try
            subGrupoSelecionado = e.Item.Tag
            CarregaProdutosTile()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Cydarel")
        End Try
    End Sub
    Private Sub btnGravarFavorito_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GravarFavorito()
    End Sub

    Private Sub btnExcluirProdutoFavorito_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ExcluiItemFavorito()
    End Sub

    Private Sub btnNovoFavorito_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        NovoFavorito()
    End Sub

    Private Sub btnAtivarCardapio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        AtivarCardapio()
    End Sub

    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Fechar()
    End Sub

    Private Sub cboTitulo_SelectedIndexChanged(sender As Object, e As EventArgs)
        CarregaProdutosFavoritoPeloTitulo()
    End Sub

    Private Sub btnGravaOrdenacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        GravarFavoritoOrdenacao()
    End Sub
    ''' <summary>
    ''' These buttons call the same routines as the keyboard shortcuts.
    ''' </summary>
    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        NovoFavorito()
    End Sub
    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        GravarFavorito()
    End Sub
    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        ExcluiItemFavorito()
    End Sub
    Private Sub btnAtivar_Click(sender As Object, e As EventArgs) Handles btnAtivar.Click
        AtivarCardapio()
    End Sub
    Private Sub btnGravarOrdenacao_Click(sender As Object, e As EventArgs) Handles btnGravarOrdenacao.Click
        GravarFavoritoOrdenacao()
    End Sub
    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Fechar()
    End Sub
    ''' <summary>
    ''' Clicking the combo reloads the favourites list for whatever text it currently holds.
    ''' </summary>
    Private Sub cboTitulos_Click(sender As Object, e As EventArgs) Handles cboTitulos.Click
        CarregaProdutosFavoritoPeloTitulo()
    End Sub
End Class
