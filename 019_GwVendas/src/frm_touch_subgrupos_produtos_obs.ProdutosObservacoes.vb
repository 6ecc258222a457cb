' Fills two touch tile panels on this form: a list of product tiles and a list of observation
' tiles for one product. Each of the three product loaders (favorites, text search, subgroup)
' clears both panels and resets the selected product and observation. It then builds a single
' TileBarGroup of product tiles through TileAdicionaGrupo, keeps the first listed product code,
' and finally calls CarregaObservacaoTile to show that product's observations. The loaders share
' cadastro.Produtos and its DadosGerais, which every lookup overwrites. The remaining methods
' reload the sold items list and open dialogs for a typed observation or a product search.
Imports System.Threading
Imports DevExpress.Data.Helpers
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.TileControlHelpers

Partial Public Class frm_touch_subgrupos_produtos_obs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the product tiles for a favorite list whose title is the current subGrupoSelecionado.
    ''' CarregaProdutosTile calls it after removing the favorite marker from that value.
    ''' </summary>
    Public Sub CarregaProdutosTileFavorito()
        Try
            Dim dt As New DataTable
            Dim grupoTile As TileGroup
            Dim grupoNovo As Integer
            Dim caminhoCompletoImagem As String = ""
            Dim corBrushes As Integer = 0

            ' Both panels are emptied and the selection is reset before loading, so an empty
            ' favorite list leaves nothing stale on screen. Resetting the code to 0 also lets the
            ' loop below pick up the first row's code.
            tcProdutos.Groups.Clear()
            tcObservacao.Groups.Clear()

            observacaoSelecionada = ""
            codigoProdutoSelecionado = 0

            vendasFuncoes.CardapioFavorito.Titulo = subGrupoSelecionado
            dt = vendasFuncoes.CardapioFavorito.CarregaListagemFavorito(TorvaBex.OpcaoFavoritoEnum.PRODUTOS)
            If dt.Rows.Count > 0 Then
                tcProdutos.ItemSize = 60
                tcProdutos.Orientation = System.Windows.Forms.Orientation.Vertical
                tcProdutos.AllowDrop = False
                tcProdutos.AllowDrag = False

                ' Groups.Add returns the new group's index, which is used to fetch the group that
                ' every product tile is added to.
                grupoNovo = tcProdutos.Groups.Add(New TileBarGroup())
                grupoTile = tcProdutos.Groups(grupoNovo)

                For x As Integer = 0 To dt.Rows.Count - 1
                    ' Only the first row sets the selected code, so the observation panel opens on
                    ' the first favorite product.
                    If codigoProdutoSelecionado = 0 Then
                        codigoProdutoSelecionado = dt.Rows(x).Item("codigo_produto")
                    End If

                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.DadosGerais.CodigoProduto = dt.Rows(x).Item("codigo_produto")
                    ' Each favorite row triggers its own product lookup, and the tile text, price,
                    ' colors and image are read from DadosGerais after it. A row whose lookup
                    ' returns False gets no tile.
                    If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Mysql, True, True, False, False, "", False) = True Then

                        caminhoCompletoImagem = ""
                        If cadastro.Produtos.DadosGerais.ImagemCaminho <> "" Then
                            caminhoCompletoImagem = utilitarios.CaminhoCompletoServidorWamp & cadastro.Produtos.DadosGerais.ImagemCaminho
                        End If

                        ' The label is the description, an HTML line break and the price formatted
                        ' with two decimals after "R$ ". The product code becomes the tile tag.
                        TileAdicionaGrupo(cadastro.Produtos.DadosGerais.DescricaoProduto & "<br>" & "R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DadosGerais.PrecoVenda, True, 2), cadastro.Produtos.DadosGerais.CodigoProduto, Nothing, grupoTile, corBrushes, SetorTileEvento.PRODUTOS, cadastro.Produtos.DadosGerais.CorDeFundo, cadastro.Produtos.DadosGerais.CorDaFonte, TileItemSize.Large, TileItemBorderVisibility.Never, caminhoCompletoImagem)
                        ' corBrushes is passed as the tile index and counts only tiles actually
                        ' added, so it stays equal to the new tile's position in the group. For
                        ' example, if the lookup for row 1 fails, row 2 is added with index 1, and
                        ' TileAdicionaGrupo wires its click handler to that position.
                        corBrushes = corBrushes + 1
                    End If
                Next

                ' Observations are loaded only when the favorite list has rows. Otherwise the
                ' observation panel stays cleared.
                CarregaObservacaoTile()
            End If

            ' Runs whether or not tiles were added, so the up and down scroll buttons follow the
            ' current content of the product panel.
            ControleEnableDisableBotoesCimaBaixo(tcProdutos, pctBtnScrollCimaProdutos, pctBtnScrollBaixoProdutos)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Lists products whose description matches the text in txtBtnPesquisa. An empty search box
    ''' leaves both panels empty.
    ''' </summary>
    Public Sub ConsultaProdutoPesquisa()
        Try
            Dim dtProdutos As New DataTable
            Dim grupoTile As TileGroup
            Dim grupoNovo As Integer
            Dim imagem As String = ""

            tcProdutos.Groups.Clear()
            tcObservacao.Groups.Clear()

            observacaoSelecionada = ""
            codigoProdutoSelecionado = 0

            If txtBtnPesquisa.Text <> "" Then
                cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.DescricaoProduto = txtBtnPesquisa.Text

                ' The search runs by description, ordered by product description, and its rows are
                ' read from cadastro.Produtos.DtProdutos.
                If cadastro.Produtos.CarregaCadastroProdutosVendas(GwCadastro.OpcaoPesquisaProduto.DESCRICAO, txtBtnPesquisa.Text, False, False, False, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO_PRODUTO, False, False) Then
                    dtProdutos = cadastro.Produtos.DtProdutos
                    If dtProdutos.Rows.Count > 0 Then
                        tcProdutos.ItemSize = 60
                        tcProdutos.Orientation = System.Windows.Forms.Orientation.Vertical
                        tcProdutos.AllowDrop = False
                        tcProdutos.AllowDrag = False

                        grupoNovo = tcProdutos.Groups.Add(New TileBarGroup())
                        grupoTile = tcProdutos.Groups(grupoNovo)

                        For x As Integer = 0 To dtProdutos.Rows.Count - 1
                            If codigoProdutoSelecionado = 0 Then
                                codigoProdutoSelecionado = dtProdutos.Rows(x).Item("codigo")
                            End If

                            imagem = ""
                            ' Here the image path from the row is appended directly to the server
                            ' base path. The subgroup loader instead builds a download endpoint
                            ' URL.
                            If dtProdutos.Rows(x).Item("caminho_img") <> "" Then
                                imagem = utilitarios.CaminhoCompletoServidorWamp & dtProdutos.Rows(x).Item("caminho_img")
                            End If

                            ' The row number x is passed as the tile index, because every row in
                            ' this loop produces one tile call.
                            TileAdicionaGrupo(dtProdutos.Rows(x).Item("descricao") & "<br>" & "R$ " & utilitarios.FormataMoedaBrasil(dtProdutos.Rows(x).Item("valor_venda"), True, 2), dtProdutos.Rows(x).Item("codigo"), Nothing, grupoTile, x, SetorTileEvento.PRODUTOS, dtProdutos.Rows(x).Item("cor_fundo"), dtProdutos.Rows(x).Item("cor_fonte"), TileItemSize.Large, TileItemBorderVisibility.Never, imagem)
                        Next

                        CarregaObservacaoTile()
                    End If
                End If
            End If

            ControleEnableDisableBotoesCimaBaixo(tcProdutos, pctBtnScrollCimaProdutos, pctBtnScrollBaixoProdutos)
        Catch ex As Exception
            ' This is the only loader in this file that passes True to the error logger.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Main entry point when a subgroup is chosen. It clears the search box and either redirects to
    ''' the favorite loader or lists the subgroup's products.
    ''' </summary>
    Public Sub CarregaProdutosTile()
        Try
            Dim grupoTile As TileGroup
            Dim grupoNovo As Integer
            Dim imagem As String = ""

            tcProdutos.Groups.Clear()
            tcObservacao.Groups.Clear()

            observacaoSelecionada = ""
            codigoProdutoSelecionado = 0

            txtBtnPesquisa.Text = ""

            ' A subGrupoSelecionado that contains the marker text means a favorite list. The
            ' marker is removed so that, for example, the marker followed by "X" becomes "X", and
            ' that value is used as the favorite title.
            If InStr(subGrupoSelecionado, "FAVORITO_TEXTO_PARA_PESQUISA_NA_TABELA") > 0 Then
                subGrupoSelecionado = Replace(subGrupoSelecionado, "FAVORITO_TEXTO_PARA_PESQUISA_NA_TABELA", "")
                CarregaProdutosTileFavorito()
                Exit Sub
            End If

            ' The subgroup is set on the shared DadosGerais before the load. The resulting rows
            ' are read from DtProdutosPesquisa.
            cadastro.Produtos.DadosGerais.SubGrupo = subGrupoSelecionado
            If cadastro.Produtos.CarregaProdutosPeloSubGrupo(CytaRio.TipoConexaoBancoDados.Mysql, GwCadastro.OrdenacaoProduto.DESCRICAO, True, False, False) = True Then
                tcProdutos.ItemSize = 60
                tcProdutos.Orientation = System.Windows.Forms.Orientation.Vertical
                tcProdutos.AllowDrop = False
                tcProdutos.AllowDrag = False

                grupoNovo = tcProdutos.Groups.Add(New TileBarGroup())
                grupoTile = tcProdutos.Groups(grupoNovo)

                For x As Integer = 0 To cadastro.Produtos.DtProdutosPesquisa.Rows.Count - 1
                    If codigoProdutoSelecionado = 0 Then
                        codigoProdutoSelecionado = cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("codigo")
                    End If

                    imagem = ""
                    If cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("caminho_img") <> "" Then
                        ' The image URL is the server base, the download endpoint and the stored
                        ' file path passed as the arquivo query value.
                        imagem = utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=" & cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("caminho_img").ToString
                    End If

                    TileAdicionaGrupo(cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("descricao") & "<br>" & "R$ " & utilitarios.FormataMoedaBrasil(cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("valor_venda"), True, 2), cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("codigo"), Nothing, grupoTile, x, SetorTileEvento.PRODUTOS, cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("cor_fundo"), cadastro.Produtos.DtProdutosPesquisa.Rows(x).Item("cor_fonte"), TileItemSize.Large, TileItemBorderVisibility.Never, imagem)
                Next

                ' Observations are loaded after the whole loop, so the product lookup they make
                ' cannot disturb the rows being turned into tiles.
                CarregaObservacaoTile()

            End If

            ControleEnableDisableBotoesCimaBaixo(tcProdutos, pctBtnScrollCimaProdutos, pctBtnScrollBaixoProdutos)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the observation tiles for codigoProdutoSelecionado. It looks the product up again to
    ''' read its observation group name, then loads the observations stored under that title.
    ''' </summary>
    Public Sub CarregaObservacaoTile()
        Try

            Dim dt As New DataTable
            Dim grupoTile As TileGroup
            Dim grupoNovo As Integer

            tcObservacao.Groups.Clear()

            ' With no product selected the method returns here, after clearing the panel, so the
            ' scroll button update at the end is skipped on this path.
            If codigoProdutoSelecionado <= 0 Then
                Exit Sub
            End If

            ' This lookup overwrites cadastro.Produtos.DadosGerais, which is why the loaders call
            ' this method only after they finish building product tiles.
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProdutoSelecionado
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Mysql, True, True, False, False, "", False) = True Then
                ' A product with an empty observation group gets no observation tiles.
                If cadastro.Produtos.DadosGerais.grupoObservacao <> "" Then
                    cadastro.Produtos.Observacao.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                    cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
                    dt = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()

                    If dt.Rows.Count > 0 Then
                        tcObservacao.ItemSize = 60
                        tcObservacao.Orientation = System.Windows.Forms.Orientation.Vertical
                        tcObservacao.AllowDrop = False
                        tcObservacao.AllowDrag = False
                        ' Unlike the product panel, the observation panel is set to scroll through
                        ' buttons.
                        tcObservacao.ScrollMode = TileControlScrollMode.ScrollButtons

                        grupoNovo = tcObservacao.Groups.Add(New TileBarGroup())
                        grupoTile = tcObservacao.Groups(grupoNovo)

                        For x As Integer = 0 To dt.Rows.Count - 1
                            ' The observation text serves as both label and tag. No colors are
                            ' passed, so the white background and black text defaults in
                            ' TileAdicionaGrupo apply.
                            TileAdicionaGrupo(dt.Rows(x).Item("obs"), dt.Rows(x).Item("obs"), Nothing, grupoTile, x, SetorTileEvento.OBSERVACOES, "", "", TileItemSize.Wide, TileItemBorderVisibility.Never, "")
                        Next
                    End If
                End If
            End If

            ControleEnableDisableBotoesCimaBaixo(tcObservacao, pctBtnScrollCimaObs, pctBtnScrollBaixoObs)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one TileItem, adds it to the given group and wires its click handler according to
    ''' setor. indice must equal the new item's position in grupo.Items, because the handler is
    ''' attached through that index rather than to the item object.
    ''' </summary>
    Public Sub TileAdicionaGrupo(textoGrupo As String, tagGrupo As String, ddContainer As TileBarDropDownContainer, grupo As TileGroup, indice As Integer, setor As SetorTileEvento, Optional corBackColor As String = "", Optional corForeColor As String = "", Optional tamanho As TileItemSize = TileItemSize.Wide, Optional borda As TileItemBorderVisibility = TileItemBorderVisibility.Never, Optional caminhoImagem As String = "")
        Try
            Dim imgItem As New TileItemElement()

            Dim tileItem As New TileItem()

            Dim tileBarItem As New TileBarItem()

            Dim tileImageSize As New Size()
            tileImageSize.Width = 32
            tileImageSize.Height = 32

            ' ProperCase capitalizes the first letter of each word and lowercases the rest, for
            ' example "PASTEL DE CARNE" becomes "Pastel De Carne". Both tile and bar item use this
            ' converted text.
            textoGrupo = StrConv(textoGrupo, VbStrConv.ProperCase)

            imgItem.Text = textoGrupo
            tileItem.Tag = tagGrupo

            Dim imgGroupItem As TileItemElement

            ' Downloads the image only when the URL passes ValidaUrl. Any download or decoding
            ' failure is swallowed by the inner Try, and the tile is then built with text only.
            If caminhoImagem <> "" Then
                Try
                    imgGroupItem = New TileItemElement
                    Using webClient As System.Net.WebClient = New System.Net.WebClient()
                    webClient.Proxy = Nothing

                    If ValidaUrl(caminhoImagem) Then
                        Dim bImage As Bitmap = Image.FromStream(New IO.MemoryStream(webClient.DownloadData(caminhoImagem)))

                        ' The image element is fixed at 128 by 70, squeezed to fit, centered at
                        ' the top and moved 9 pixels up.
                        imgGroupItem.ImageSize = New Size(128, 70)
                        imgGroupItem.Image = bImage
                        imgGroupItem.ImageAlignment = TileItemContentAlignment.TopCenter
                        imgGroupItem.ImageScaleMode = TileItemImageScaleMode.Squeeze
                        imgGroupItem.ImageLocation = New Point(0, -9)
                        imgGroupItem.Appearance.Normal.BackColor = Color.Black

                        tileItem.Elements.Add(imgGroupItem)
                    End If
                    End Using
                Catch ex As Exception

                End Try
            End If

            tileItem.ItemSize = tamanho
            tileItem.TextAlignment = TileItemContentAlignment.MiddleLeft
            imgItem.TextAlignment = TileItemContentAlignment.MiddleLeft

            tileBarItem.ShowItemShadow = DevExpress.Utils.DefaultBoolean.False

            tileBarItem.ItemSize = tamanho
            tileBarItem.Tag = tagGrupo
            tileBarItem.Text = textoGrupo

            ' A color string starting with a digit is read as "R;G;B" split on semicolons and
            ' needs at least three parts, so "255;128;0" gives Color.FromArgb(255, 128, 0). Any
            ' other string is taken as a known color name. Parse errors leave the appearance
            ' unchanged, and an empty string gives a white background.
            If corBackColor <> "" Then
                If IsNumeric(Mid(corBackColor, 1, 1)) Then
                    Dim corSplit() As String
                    corSplit = Split(corBackColor, ";")
                    If corSplit.Length > 2 Then
                        Try
                            tileItem.AppearanceItem.Normal.BackColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileItem.AppearanceItem.Pressed.BackColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileBarItem.AppearanceItem.Normal.BackColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileBarItem.AppearanceItem.Pressed.BackColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileBarItem.AppearanceItem.Normal.BorderColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileBarItem.AppearanceItem.Selected.BackColor = Color.White

                        Catch ex As Exception
                        End Try
                    End If
                Else
                    Try
                        tileItem.AppearanceItem.Normal.BackColor = Color.FromName(corBackColor)
                        tileItem.AppearanceItem.Pressed.BackColor = Color.FromName(corBackColor)


                        tileBarItem.AppearanceItem.Normal.BackColor = Color.FromName(corBackColor)
                        tileBarItem.AppearanceItem.Pressed.BackColor = Color.FromName(corBackColor)
                        tileBarItem.AppearanceItem.Pressed.BorderColor = Color.FromName(corBackColor)
                    Catch ex As Exception
                    End Try
                End If
            Else
                tileItem.AppearanceItem.Normal.BackColor = Color.White
                tileItem.AppearanceItem.Pressed.BackColor = Color.White

            End If

            ' Text color follows the same rules as the background: semicolon RGB when it starts
            ' with a digit, a color name otherwise, and black when empty.
            If corForeColor <> "" Then
                If IsNumeric(Mid(corForeColor, 1, 1)) Then
                    Dim corSplit() As String
                    corSplit = Split(corForeColor, ";")
                    If corSplit.Length > 2 Then
                        Try
                            tileItem.AppearanceItem.Normal.ForeColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileItem.AppearanceItem.Pressed.ForeColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))

                            tileBarItem.AppearanceItem.Normal.ForeColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                            tileBarItem.AppearanceItem.Pressed.ForeColor = Color.FromArgb(corSplit(0), corSplit(1), corSplit(2))
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    Try
                        tileItem.AppearanceItem.Normal.ForeColor = Color.FromName(corForeColor)
                        tileItem.AppearanceItem.Pressed.ForeColor = Color.FromName(corForeColor)

                        tileBarItem.AppearanceItem.Normal.ForeColor = Color.FromName(corForeColor)
                        tileBarItem.AppearanceItem.Pressed.ForeColor = Color.FromName(corForeColor)
                    Catch ex As Exception
                    End Try
                End If
            Else

                tileItem.AppearanceItem.Normal.ForeColor = Color.Black
                tileItem.AppearanceItem.Pressed.ForeColor = Color.Black
            End If

            ' The text element is added after any image element, so it comes last in the tile's
            ' element list.
            tileItem.Elements.Add(imgItem)
            tileItem.BorderVisibility = borda
            tileItem.AppearanceItem.Normal.BorderColor = Color.LightGray

            grupo.Items.Add(tileItem)

            ' Pauses half a second only when the group holds fewer items than indice. After the
            ' third tile is added, Count is 3, so an indice of 2 does not pause.
            If grupo.Items.Count < indice Then
                Thread.Sleep(500)
            End If

            ' The handler goes on the item found at indice. The product and observation loaders
            ' pass PRODUTOS or OBSERVACOES, and a setor outside the three cases gets no click
            ' handler.
            Select Case setor
                Case SetorTileEvento.SUBGRUPOS
                    AddHandler grupo.Items(indice).ItemClick, AddressOf eventoSubGrupo
                    Exit Select
                Case SetorTileEvento.PRODUTOS
                    AddHandler grupo.Items(indice).ItemClick, AddressOf eventoProdutos
                    Exit Select
                Case SetorTileEvento.OBSERVACOES
                    AddHandler grupo.Items(indice).ItemClick, AddressOf eventoObservacao
                    Exit Select
            End Select
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the sold items list through the main sale form, then resets the subgroup, product
    ''' and observation selection and returns the default quantity to "1".
    ''' </summary>
    Public Sub CarregaListagemProdutosVendidos(Optional somenteProdutosNaoFinalizados As Boolean = False)
        Try
            form_mesa_cartao_balcao_touch.CarregaListagemProdutosVendidos(somenteProdutosNaoFinalizados)

            subGrupoSelecionado = ""
            codigoProdutoSelecionado = 0
            observacaoSelecionada = ""
            lblQtdPadrao.Text = "1"

            ' The observation, clear observation and sales summary buttons are enabled only when
            ' the sold items view has at least one row.
            If form_mesa_cartao_balcao_touch.ltViewProdutos.RowCount > 0 Then
                btnNovaObservacao.Enabled = True
                btnZeraObservacaoProduto.Enabled = True
                btnResumoVendas.Enabled = True
            Else
                btnNovaObservacao.Enabled = False
                btnZeraObservacaoProduto.Enabled = False
                btnResumoVendas.Enabled = False
            End If

            Call PosicaoScrollCarrinho(False)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a typed observation and stores it on a product. It does nothing when the product
    ''' view on the main sale form has no rows.
    ''' </summary>
    Public Sub AbreFormularioObs()
        Try
            If form_mesa_cartao_balcao_touch.tvProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            ' The dialog is created on first use and reused afterwards. observacaoInformada is
            ' cleared before each display, so a dialog closed without text skips the save.
            If IsNothing(form_observacao) = True Then form_observacao = New frm_observacao

            form_observacao.observacaoInformada = ""
            form_observacao.ShowDialog()

            If form_observacao.observacaoInformada <> "" Then
                observacaoSelecionada = form_observacao.observacaoInformada
                GravaObservacaoNoProduto()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product search dialog, created on first use and reused, and registers the chosen
    ''' product in the sale when a code above zero comes back.
    ''' </summary>
    Public Sub AbreFormProcuraProdutos()
        Try
            If IsNothing(form_procura_produtos) = True Then form_procura_produtos = New frm_pesquisa_produtos

            form_procura_produtos.ShowDialog()

            If form_procura_produtos.codigoSelecionado > 0 Then
                codigoProdutoSelecionado = form_procura_produtos.codigoSelecionado

                ' The chosen code is stored as the selected product first, then the scale check
                ' runs, and only after it the product is recorded in the sale.
                BalancaVerificaProduto()
                GravaProdutoVenda()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

End Class
