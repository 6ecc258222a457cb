' Builds and drives the touch sales screen's tile panels: the subgroup list in tcSubGrupos and
' tbMenu, the products and observations tile controls, and the up and down scroll buttons for
' those controls and for the cart card view on form_mesa_cartao_balcao_touch. NovoFormLoad loads
' the subgroup tiles, putting favorites first and then the ordered subgroup table, with each entry
' added to both tcSubGrupos and tbMenu. It then resets the sale state. Button states for the tile
' controls come from each control's scroll offset, read partly through reflection. Cart button
' states come from which cards of the layout view are visible. Errors are logged through
' funcoesLocais.GravaErroGeral and never rethrown.
Imports System.Reflection

Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports GW_TABELAS_GERAIS.geral
Imports TorvaBex

Partial Public Class frm_touch_subgrupos_produtos_obs
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"
    ''' <summary>
    ''' Tag of the current subgroup. After loading it is the first favorite's prefixed tag if any
    ''' favorite exists, otherwise the first name in the ordered subgroup table. NovaVenda empties
    ''' it.
    ''' </summary>
    Public subGrupoSelecionado As String = ""
    ''' <summary>
    ''' Zero means no product is chosen; NovaVenda sets it back to zero.
    ''' </summary>
    Public codigoProdutoSelecionado As Double = 0
    Dim observacaoSelecionada As String = ""
    Dim linhaSelecionada As Integer = 0
    Dim tecladoAtivo As Boolean = True

#End Region

    Public Sub New()
        InitializeComponent()
        configuracao.MelhoraPerfomance(Me)
    End Sub

#Region "GERENCIA VENDA"

    ''' <summary>
    ''' Steps run in sequence: defaults, subgroup tiles, products, table-position visibility, then
    ''' NovaVenda, which measures the built tile controls to set their scroll buttons. An exception
    ''' in any step skips the later steps and is only logged.
    ''' </summary>
    Sub NovoFormLoad()
        Try

            funcoesLocais.CarregaCadastrosPadroes()
            ''1° ETAPA: CARREGA SUB GRUPOS
            CarregaSubGruposTile()

            ''2° ETAPA: EVENTO CLICK PARA CARREGAR TILES DE PRODUTOS
            CarregaProdutosTile()
            OcultaVisualizaPosicaoMesaCartao()

            ''5° ETAPA: AO INICIAR O FORM, é ACRESCENTADO UMA NOVA VENDA
            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)

        End Try
    End Sub

    Public Sub OcultaVisualizaPosicaoMesaCartao()
        Try
            ' The item is hidden first and shown only when configuracao.Geral.MesaPosicaoMesa is
            ' true, so it ends hidden whenever the setting is off, even if it was visible before.
            lciPosicaoMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If configuracao.Geral.MesaPosicaoMesa Then lciPosicaoMesaCartao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub MudaIconeScroll(paraBaixo As Boolean)
        Try
            Dim _fieldUpGlyph As FieldInfo
            Dim _viewInfo As TileBarViewInfo
            ' Selects which non-public glyph field of the tbMenu TileBarViewInfo is looked up by
            ' reflection: scrollForwardGlyph by default, scrollBackGlyph when paraBaixo is True.
            ' GetField returns Nothing rather than throwing when the field does not exist.
            Dim fieldGlyphName As String = "scrollForwardGlyph"

            If paraBaixo Then fieldGlyphName = "scrollBackGlyph"

            _viewInfo = DirectCast(tbMenu, ITileControl).ViewInfo
            _fieldUpGlyph = _viewInfo.GetType().GetField(fieldGlyphName, BindingFlags.Instance Or BindingFlags.NonPublic)

            If paraBaixo Then
            Else

            End If





        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the selection state, puts the quantity label back to 1 and empties the search text.
    ''' It then recomputes the buttons of all three tile controls and of the cart.
    ''' PosicaoScrollCarrinho is called only for its effect on the cart buttons; its returned row
    ''' handle is discarded.
    ''' </summary>
    Public Sub NovaVenda()
        Try
            subGrupoSelecionado = ""

            codigoProdutoSelecionado = 0
            observacaoSelecionada = ""
            lblQtdPadrao.Text = "1"
            txtBtnPesquisa.Text = ""
            ControleEnableDisableBotoesCimaBaixo(tcSubGrupos, pctBtnScrollCimaSubgrupos, pctBtnScrollBaixoSubgrupos)
            ControleEnableDisableBotoesCimaBaixo(tcProdutos, pctBtnScrollCimaProdutos, pctBtnScrollBaixoProdutos)
            ControleEnableDisableBotoesCimaBaixo(tcObservacao, pctBtnScrollCimaObs, pctBtnScrollBaixoObs)

            PosicaoScrollCarrinho()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

#End Region

#Region "SUB GRUPO FAVORITO"

    Public Sub CarregaSubGrupoFavorito()

        Try
            ''CARREGA GRUPOS
            Dim grupoLst As TileGroup
            Dim contItemTile As Integer = 0
            Dim dt As New DataTable
            Dim textoPesquisa As String = ""


            ' Needs tcSubGrupos to already hold a group at index 0, which CarregaSubGruposTile
            ' creates right before calling this. On an empty control Groups(0) fails and the
            ' exception is only logged. The ItemSize of 60 set here replaces the 75 set by the
            ' caller.
            tcSubGrupos.ItemSize = 60
            tcSubGrupos.Orientation = System.Windows.Forms.Orientation.Vertical
            tcSubGrupos.AllowDrop = False
            tcSubGrupos.AllowDrag = False

            ''ECONTRA O PRIMEIRO GRUPO
            grupoLst = tcSubGrupos.Groups(contItemTile)
            ' Reset here so the first favorite row becomes the selected subgroup. The caller's
            ' loop then keeps it, because that loop only fills an empty selection.
            subGrupoSelecionado = ""

            vendasFuncoes.CardapioFavorito.NumeroCaixa = licenca.Cliente(0).DadosFiscais.NumeroCaixa
            dt = vendasFuncoes.CardapioFavorito.CarregaListagemFavorito(OpcaoFavoritoEnum.menu_touch)

            For favorito As Integer = 0 To dt.Rows.Count - 1
                If subGrupoSelecionado = "" Then
                    ' The prefix marks the tag as a favorite entry rather than a plain subgroup
                    ' name; for example, title "Lunch" gives the prefix followed by "Lunch".
                    subGrupoSelecionado = "FAVORITO_TEXTO_PARA_PESQUISA_NA_TABELA" & dt.Rows(favorito).Item("titulo")
                End If

                textoPesquisa = ""
                ' Each favorite goes into both the tcSubGrupos group and tbMenu with the same text
                ' and tag. The empty colour strings make TileAdicionaSubGrupo fall back to its
                ' default colours.
                TileAdicionaGrupo(dt.Rows(favorito).Item("titulo"), "FAVORITO_TEXTO_PARA_PESQUISA_NA_TABELA" & dt.Rows(favorito).Item("titulo"), Nothing, grupoLst, favorito, SetorTileEvento.SUBGRUPOS, "", "", DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemBorderVisibility.Always, "")
                TileAdicionaSubGrupo(dt.Rows(favorito).Item("titulo"), "FAVORITO_TEXTO_PARA_PESQUISA_NA_TABELA" & dt.Rows(favorito).Item("titulo"), Nothing, "", "", "")

            Next


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#End Region

#Region "TILE BAR"

    ''' <summary>
    ''' Adds one wide TileBarItem to tbMenu inside its own new TileBarGroup, so Items(0) of that
    ''' group index is always the item just added. Colours may be given as "R;G;B" text or as a
    ''' colour name.
    ''' </summary>
    Public Sub TileAdicionaSubGrupo(textoGrupo As String, tagGrupo As String, ddContainer As TileBarDropDownContainer, Optional corBackColor As String = "", Optional corForeColor As String = "", Optional caminhoImagem As String = "")

        Try
            Dim indiceTileGroup As Integer = 0
            indiceTileGroup = tbMenu.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup())
            Dim grupoBarLst As TileGroup = tbMenu.Groups(indiceTileGroup)
            Dim tileIt As New TileBarItem
            tileIt.Text = textoGrupo
            tileIt.Tag = tagGrupo
            tileIt.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide

            If Not IsNothing(ddContainer) Then
                tileIt.DropDownControl = ddContainer
            End If

            grupoBarLst.Items.Add(tileIt)

            Dim listaCores() As String

            ' Text starting with a digit is read as "R;G;B", so "200;30;30" gives FromArgb(200,
            ' 30, 30); with fewer than three parts, nothing is set. Any other text goes to
            ' Color.FromName, for example "Red". Conversion errors, such as a component above 255,
            ' are swallowed and leave the item's colour unchanged.
            If corBackColor <> "" Then
                If IsNumeric(Mid(corBackColor, 1, 1)) Then
                    listaCores = Split(corBackColor, ";")
                    If listaCores.Length > 2 Then
                        Try
                            tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(listaCores(0), listaCores(1), listaCores(2))
                            tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.BackColor = Color.FromArgb(listaCores(0), listaCores(1), listaCores(2))

                        Catch ex2 As Exception

                        End Try
                    End If
                Else
                    Try
                        tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.BackColor = Color.FromName(corBackColor)
                        tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.BackColor = Color.FromName(corBackColor)
                    Catch ex3 As Exception

                    End Try
                End If
            Else
                ' Empty text means the fixed default back colour. Normal and Pressed get the same
                ' value, so pressing the tile does not change its colour.
                tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.BackColor = Color.FromArgb(83, 155, 51)
                tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.BackColor = Color.FromArgb(83, 155, 51)
            End If

            ' The foreground follows the same parsing rules, with white as the default.
            If corForeColor <> "" Then
                If IsNumeric(Mid(corForeColor, 1, 1)) Then
                    listaCores = Split(corForeColor, ";")
                    If listaCores.Length > 2 Then
                        Try
                            tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.ForeColor = Color.FromArgb(listaCores(0), listaCores(1), listaCores(2))
                            tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.ForeColor = Color.FromArgb(listaCores(0), listaCores(1), listaCores(2))

                        Catch ex2 As Exception

                        End Try
                    End If
                Else
                    Try
                        tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.ForeColor = Color.FromName(corForeColor)
                        tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.ForeColor = Color.FromName(corForeColor)
                    Catch ex3 As Exception

                    End Try
                End If
            Else
                tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Normal.ForeColor = Color.White
                tbMenu.Groups(indiceTileGroup).Items(0).AppearanceItem.Pressed.ForeColor = Color.White
            End If


            ' The handler is attached to each item as it is created, so every tbMenu item added
            ' here raises eventoSubGrupo on click.
            AddHandler grupoBarLst.Items(0).ItemClick, AddressOf eventoSubGrupo
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the subgroup list from scratch. It also clears the products and observations
    ''' controls, so no tiles from an earlier subgroup remain.
    ''' </summary>
    Public Sub CarregaSubGruposTile()
        Try
            ''CARREGA GRUPOS
            Dim grupoLst As TileGroup
            Dim contItemTile As Integer = 0

            tcProdutos.Groups.Clear()
            tcObservacao.Groups.Clear()
            tcSubGrupos.Groups.Clear()

            tcSubGrupos.ItemSize = 75
            tcSubGrupos.Orientation = System.Windows.Forms.Orientation.Vertical
            tcSubGrupos.AllowDrop = False
            tcSubGrupos.AllowDrag = False

            ''CRIA O PRIMEIRO GRUPO
            contItemTile = tcSubGrupos.Groups.Add(New DevExpress.XtraBars.Navigation.TileBarGroup())

            ''ECONTRA O PRIMEIRO GRUPO
            grupoLst = tcSubGrupos.Groups(contItemTile)

            ''AO CARREGAR A PRIMEIRA VEZ, COMO SUB GRUPO DE FAVORITO, QUE SÃO TODOS OS PRODUTOS QUE ESTÃO 
            ''DENTRO DAS FAVORITO 
            CarregaSubGrupoFavorito()
            ' Favorites are added before ordinary subgroups. Rows of DtSubGrupoPorOrdem follow in
            ' table order, each with its own back_color and fore_color. The first row becomes
            ' selected only when no favorite already took the selection.
            For i As Integer = 0 To cadastro.Produtos.DtSubGrupoPorOrdem.Rows.Count - 1
                If subGrupoSelecionado = "" Then
                    subGrupoSelecionado = cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("subgrupo")
                End If
                TileAdicionaGrupo(cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("subgrupo"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("subgrupo"), Nothing, grupoLst, i, SetorTileEvento.SUBGRUPOS, cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("back_color"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("fore_color"), DevExpress.XtraEditors.TileItemSize.Wide, DevExpress.XtraEditors.TileItemBorderVisibility.Always, "")
                TileAdicionaSubGrupo(cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("subgrupo"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("subgrupo"), Nothing, cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("back_color"), cadastro.Produtos.DtSubGrupoPorOrdem.Rows(i).Item("fore_color"), "")
            Next


            ' Recomputed after all tiles are added, because whether the list overflows depends on
            ' the total tile count.
            ControleEnableDisableBotoesCimaBaixo(tcSubGrupos, pctBtnScrollCimaSubgrupos, pctBtnScrollBaixoSubgrupos)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Up is disabled when row 0 has focus. Down needs RowCount above tamanhoCada and focus not on
    ''' the last row. With no rows, both buttons are disabled.
    ''' </summary>
    Public Sub ControleStatusBotoesEnableDisableProdutosVendidos()
        Try


            btnMenos.Focus()
            Dim tamanhoGridView As Integer = form_mesa_cartao_balcao_touch.ObterTamanhoCardsVisiveis

            Dim tamanhoScrollView As Integer = form_mesa_cartao_balcao_touch.grdControlProdutosCv.Height


            ' Grid height divided by the number of visible cards, with the divisor forced to 1
            ' when that count is zero or less. For example, 600 with 4 visible cards gives 150.
            ' The Double result is rounded when stored in the Integer.
            Dim tamanhoCada As Integer = tamanhoScrollView / IIf(tamanhoGridView <= 0, 1, tamanhoGridView)

            If form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount > 0 Then
                ''VERIFICA OS BOTÕES DE SCROLL
                If form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = 0 Then
                    pctBtnScrollCimaVendidos.Enabled = False
                Else
                    pctBtnScrollCimaVendidos.Enabled = True
                End If

                If form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount > tamanhoCada Then
                    pctBtnScrollBaixoVendidos.Enabled = True
                    If form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount - 1 Then
                        pctBtnScrollBaixoVendidos.Enabled = False
                    Else
                        pctBtnScrollBaixoVendidos.Enabled = True
                    End If
                Else
                    pctBtnScrollBaixoVendidos.Enabled = False
                End If
            Else
                pctBtnScrollCimaVendidos.Enabled = False
                pctBtnScrollBaixoVendidos.Enabled = False
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the cart focus by tamanhoCada rows in the chosen direction, clamped to the valid row
    ''' range, then refreshes the cart buttons. A negative focused handle, meaning nothing is
    ''' focused, is first set to row 0.
    ''' </summary>
    Public Sub ControleBotaoScrollCimaBaixoGridView(paraCima As Boolean)
        Try
            Dim tamanhoGridView As Integer = form_mesa_cartao_balcao_touch.ObterTamanhoCardsVisiveis
            Dim tamanhoScrollView As Integer = form_mesa_cartao_balcao_touch.grdControlProdutosCv.Height
            Dim tamanhoCada As Integer = tamanhoScrollView / IIf(tamanhoGridView <= 0, 1, tamanhoGridView)
            Dim indexItemSelecionado As Integer = 0

            'SELECIONA O ULTIMO ITEM INSERIDO CASO NÃO TENHA ITEMS SELECIONADO
            If form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle < 0 Then form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = 0

            If form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount > 0 Then
                If Not paraCima Then
                    'INCREMENTA INDEX EDIÇÃO CADASTRO
                    indexItemSelecionado = form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle + tamanhoCada

                    ' Down clamp example: focus 2, step 150 and 10 rows gives 152, which clamps to
                    ' 9.
                    If indexItemSelecionado > form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount - 1 Then indexItemSelecionado = form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount - 1

                    form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = indexItemSelecionado
                Else
                    'DECREMENTA INDEX EDIÇÃO CADASTRO
                    If form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle > 0 Then
                        ' Moving up happens only from a row above 0 and stops at 0; for example,
                        ' from row 9 with step 150 the focus goes to 0.
                        indexItemSelecionado = form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle - tamanhoCada
                        If indexItemSelecionado < 0 Then indexItemSelecionado = 0
                        form_mesa_cartao_balcao_touch.ltViewProdutos.FocusedRowHandle = indexItemSelecionado
                    End If
                End If

                form_mesa_cartao_balcao_touch.ltViewProdutos.Focus()
            End If

            ' The buttons are recomputed even when there are no rows, so both end disabled.
            PosicaoScrollCarrinho()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the cart buttons from the layout view's visible cards and returns the row handle to
    ''' select next. That is the card just past the visible range in the given direction, or the
    ''' edge card itself when the neighbour is invalid or the edge card is only partly shown.
    ''' Returns 0 when there are no rows, when all rows fit fully, or on error, such as First on an
    ''' empty VisibleCards.
    ''' </summary>
    Function PosicaoScrollCarrinho(Optional ByVal paraCima As Boolean = False) As Integer
        Try
            Dim qtd As Integer
            Dim index, count, posicaoLinha As Integer
            Dim selecionaPos As Integer

            Dim index2 As Integer
            Dim index3 As Integer

            qtd = form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount

            If qtd <= 0 Then
                pctBtnScrollCimaVendidos.Enabled = False
                pctBtnScrollBaixoVendidos.Enabled = False
                Return 0
            End If


            ' Handle of the last row, used to tell when the last visible card is the end of the
            ' list.
            index = form_mesa_cartao_balcao_touch.ltViewProdutos.GetRowHandle(qtd - 1)
            Dim vi2 As LayoutViewInfo
            vi2 = form_mesa_cartao_balcao_touch.ltViewProdutos.GetViewInfo

            count = vi2.VisibleCards.Count
            index2 = vi2.VisibleCards.First.RowHandle


            index3 = vi2.VisibleCards.Last.RowHandle

            posicaoLinha = qtd - count

            ' A positive posicaoLinha means more rows exist than visible cards. When all rows fit
            ' but an edge card is cut off, it is forced to 1 so scrolling stays possible.
            If posicaoLinha <= 0 Then
                If vi2.VisibleCards.Last.IsPartiallyVisible _
                Or vi2.VisibleCards.First.IsPartiallyVisible Then
                    posicaoLinha = 1
                End If
            End If

            ''ESCONDE OS BOTÕES DE SCROLL UP E DOWN 
            If count = qtd And vi2.VisibleCards.Last.IsPartiallyVisible = False Then
                pctBtnScrollCimaVendidos.Enabled = False
                pctBtnScrollBaixoVendidos.Enabled = False
            End If

            ' Up is disabled when the first visible card is row 0, and down when the last visible
            ' card is the last row. A partly visible edge card turns its button back on.
            If posicaoLinha > 0 Then
                If index2 = 0 Then
                    pctBtnScrollCimaVendidos.Enabled = False
                    pctBtnScrollBaixoVendidos.Enabled = True
                Else
                    pctBtnScrollCimaVendidos.Enabled = True
                    pctBtnScrollBaixoVendidos.Enabled = True
                End If
                If index3 = index Then
                    pctBtnScrollBaixoVendidos.Enabled = False
                End If

                If vi2.VisibleCards(0).IsPartiallyVisible Then
                    pctBtnScrollCimaVendidos.Enabled = True
                End If
                If vi2.VisibleCards.Last.IsPartiallyVisible Then
                    pctBtnScrollBaixoVendidos.Enabled = True
                End If

                ' Example: 10 rows with cards for handles 3 to 6 fully shown. With paraCima False,
                ' handle 7 is valid and card 6 is complete, so 7 is returned. With paraCima True,
                ' 2 is returned.
                If paraCima = True Then
                    If form_mesa_cartao_balcao_touch.ltViewProdutos.IsValidRowHandle(index2 - 1) And vi2.VisibleCards.First.IsPartiallyVisible = False Then
                        selecionaPos = index2 - 1
                    Else
                        selecionaPos = index2
                    End If
                Else
                    If form_mesa_cartao_balcao_touch.ltViewProdutos.IsValidRowHandle(index3 + 1) And vi2.VisibleCards.Last.IsPartiallyVisible = False Then
                        selecionaPos = index3 + 1
                    Else
                        selecionaPos = index3
                    End If
                End If
            End If

            Return selecionaPos
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Refresh runs first so the view info matches the current tiles. MaxOffset is non-public and
    ''' read by reflection. Up is enabled when Offset is not 0, and down when Offset differs from
    ''' MaxOffset, so content that fits (both 0) disables both. If the property is not found,
    ''' GetValue on Nothing throws; the exception is logged and the buttons stay as they were.
    ''' </summary>
    Public Sub ControleEnableDisableBotoesCimaBaixo(tcBase As TileControl, btnCima As PictureEdit, btnBaixo As PictureEdit)
        Try
            Dim tileViewPro As TileControlViewInfo
            Dim maxOffSet As Integer = 0
            tcBase.Refresh()
            tileViewPro = DirectCast(tcBase, ITileControl).ViewInfo
            Dim propMaxOff As PropertyInfo = tileViewPro.GetType.GetProperty("MaxOffset", BindingFlags.NonPublic Or BindingFlags.Instance)

            maxOffSet = propMaxOff.GetValue(tileViewPro, Nothing)

            If tileViewPro.Offset = 0 Then
                btnCima.Enabled = False
            Else
                btnCima.Enabled = True
            End If

            If tileViewPro.Offset = maxOffSet Then
                btnBaixo.Enabled = False
            Else
                btnBaixo.Enabled = True
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

    Public Sub ControleBotaoScrollCimaBaixo(paraCima As Boolean, tcBase As TileControl, btnCima As PictureEdit, btnBaixo As PictureEdit)
        Try
            Dim tileViewPro As TileControlViewInfo
            Dim tamanhoCada As Integer = 0
            Dim teste As Rectangle = New Rectangle

            tileViewPro = DirectCast(tcBase, ITileControl).ViewInfo

            If tcBase.Groups.Count > 0 Then
                If tcBase.Groups(0).Items.Count > 0 Then
                    teste = tileViewPro.Groups(0).Items(0).OuterBounds


                    ' The scroll step depends only on the control's name: 69 for tcSubGrupos, 64
                    ' for tcObservacao and 137 for any other. The step stays 0, so nothing moves,
                    ' when there are no groups or the first group is empty.
                    If tcBase.Name = "tcSubGrupos" Then
                        tamanhoCada = 69
                    ElseIf tcBase.Name = "tcObservacao" Then
                        tamanhoCada = 64
                    Else
                        tamanhoCada = 137
                    End If

                End If
            End If

            ' Example: Position 200 scrolled down on tcSubGrupos calls SetPosition(269). The
            ' buttons are recomputed afterwards from the new offset.
            If paraCima Then
                tileViewPro.SetPosition(tcBase.Position - tamanhoCada)
            Else
                tileViewPro.SetPosition(tcBase.Position + tamanhoCada)
            End If

            ControleEnableDisableBotoesCimaBaixo(tcBase, btnCima, btnBaixo)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

#End Region

End Class
