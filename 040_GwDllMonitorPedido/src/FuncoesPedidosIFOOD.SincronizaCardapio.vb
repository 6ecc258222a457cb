' Publishes the local product registry to a remote menu. SincronizarCardapio loads licence data
' when needed, sends every category from the group/subgroup table, then walks the sales products.
' For each product flagged for e-commerce it sends the item, links it to its category and builds
' its option groups. The three GravaGrupoOption methods read the product currently loaded in
' Me.cadastros.Produtos.DadosGerais, so they depend on SincronizarCardapio having loaded that
' product and called CarregaProdutosEspeciais first. Each option group id is the parent product
' code concatenated with a row id, and that same string links items to the group and the group to
' the product.
Imports GwCadastro
Imports System.Data.SqlClient
Imports GwUtil
Imports MireVel
Imports GwEnum
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Windows.Forms

Partial Public Class FuncoesPedidosIFOOD

    ''' <summary>
    ''' Returns True when the run completes; failures surface as exceptions, not as False. No Await
    ''' appears in the body, so every remote call blocks through GetAwaiter().GetResult(), and the
    ''' Application.DoEvents calls keep the WinForms message loop pumping during the long loops.
    ''' </summary>
    Public Async Function SincronizarCardapio() As Task(Of Boolean)
        Try

            Dim dtCategoria As New DataTable
            Dim strCategoria As String = ""
            Dim cadastroItem As New Operacoes

            ' Licence data is fetched only when the client list is empty, because everything below
            ' reads the store id from Cliente(0).
            If Me.licenca.Cliente.Count = 0 Then
                licenca.ObterDadosLicencaAsync().GetAwaiter().GetResult()
            End If

            ' The store id is set on each registry before any load, so products and groups are
            ' read for that one store.
            cadastroItem.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)
            Me.cadastros.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)
            Me.cadastros.Produtos.GrupoSubgrupo.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)

            ' Loads all sales products ordered by PLU code into DtProdutos. When no rows come
            ' back, categories and items are both skipped and the method still returns True.
            Me.cadastros.Produtos.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.TODOS, "", False, False, False, True, Enuns.OrdenacaoCadastrosGerais.PorCodigoPlu, False, False)

            If Me.cadastros.Produtos.DtProdutos.Rows.Count > 0 Then

                dtCategoria = Me.cadastros.Produtos.GrupoSubgrupo.CarregaGridGrupoSubgrupo(Enuns.OrdenacaoCadastrosGerais.PorCodigoPlu, False)

                'Cadastra todas as categorias 
                For c = 0 To dtCategoria.Rows.Count - 1
                    ' Prefers categoria_ecommerce and falls back to subgrupo when it is empty. For
                    ' example, categoria_ecommerce "" with subgrupo "Bebidas" gives "Bebidas".
                    ' Rows where both are empty are not sent.
                    strCategoria = IIf(dtCategoria.Rows(c).Item("categoria_ecommerce") <> "", dtCategoria.Rows(c).Item("categoria_ecommerce"), dtCategoria.Rows(c).Item("subgrupo"))

                    If strCategoria <> "" Then
                        Application.DoEvents()
                        ' Each category is sent with its row id and its ordem as sort order,
                        ' marked available with the default template. The result is not checked,
                        ' so one failed category does not stop the loop.
                        Me.GravaAlteraExcluirCategoria(OperacaoMetodoEnum.GRAVAR, strCategoria, "", dtCategoria.Rows(c).Item("id"), CInt(dtCategoria.Rows(c).Item("ordem")), DisponibilidadeEnum.AVAILABLE, TemplateEnum.PADRAO).GetAwaiter().GetResult()
                    End If

                Next

                ' Reuses the variable to hold a copy of the product rows. The loop reads only
                ' codes from this copy, while the lookup below reloads full product details into
                ' DadosGerais.
                dtCategoria = New DataTable

                dtCategoria.Merge(Me.cadastros.Produtos.DtProdutos)

                For i = 0 To dtCategoria.Rows.Count - 1
                    ' A product whose lookup returns False is skipped without any remote call.
                    Me.cadastros.Produtos.DadosGerais.CodigoProduto = CDbl(dtCategoria.Rows(i).Item("codigo"))

                    If Me.cadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.ConexaoSqlServer, True, False, False, False, "", False) = True Then
                        Application.DoEvents()
                        If Me.cadastros.Produtos.DadosGerais.CodigoProduto = 31 Then
                            Debug.Print("")
                        End If
                        ' Only products flagged for e-commerce are sent. Inside this branch the
                        ' availability IIf below always resolves to AVAILABLE.
                        If Me.cadastros.Produtos.DadosGerais.ProdutoEcommerce = True Then
                            ' Sends the e-commerce description, descriptive text, product code,
                            ' display order and e-commerce price. Category linking and option
                            ' groups run only when this returns True.
                            If Me.GravaItemAsync(Me.cadastros.Produtos.DadosGerais.EcommerceDescricao,
                                                 Me.cadastros.Produtos.DadosGerais.EcommerceDescritivo,
                                                 Me.cadastros.Produtos.DadosGerais.CodigoProduto,
                                                 Me.cadastros.Produtos.DadosGerais.OrdemApp,
                                                 False,
                                                 Me.cadastros.Produtos.DadosGerais.EcommercePrecoVenda,
                                                 Nothing,
                                                 CInt(IIf(Me.cadastros.Produtos.DadosGerais.ProdutoEcommerce = True, DisponibilidadeEnum.AVAILABLE, DisponibilidadeEnum.DELETED)),
                                                 TemplateEnum.PADRAO).GetAwaiter().GetResult() = True Then
                                If Me.cadastros.Produtos.DadosGerais.ProdutoEcommerce = True Then
                                    'Vincula a categoria no produto
                                    Me.LinkaCategoriaAoItemAsync(Me.cadastros.Produtos.DadosGerais.CategoriaId, Me.cadastros.Produtos.DadosGerais.CodigoProduto.ToString(), Me.cadastros.Produtos.DadosGerais.OrdemApp, False).GetAwaiter().GetResult()

                                    ' The option groups are built only when the category link
                                    ' reports success. CarregaProdutosEspeciais loads the
                                    ' product's special data first, and the combo, mandatory and
                                    ' additional groups then read it from DadosGerais in that
                                    ' order.
                                    If Me.LinkaCategoriaAoItemAsync(Me.cadastros.Produtos.DadosGerais.CategoriaId, Me.cadastros.Produtos.DadosGerais.CodigoProduto.ToString, Me.cadastros.Produtos.DadosGerais.OrdemApp, True).GetAwaiter().GetResult = True Then
                                        Me.cadastros.Produtos.CarregaProdutosEspeciais(Me.cadastros.Produtos.DadosGerais.TipoProduto)

                                        Me.GravaGrupoOptionMontagemComboAsync().GetAwaiter().GetResult

                                        Me.GravaGrupoOptionItensObrigatoriosAsync().GetAwaiter().GetResult

                                        Me.GravaGrupoOptionItensAdicionaisAsync().GetAwaiter().GetResult()
                                    Else

                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            ' Callers receive a new Exception with the same message; the original exception type
            ' and stack trace are not carried over.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates one "Adicionais" group for the current product when GrupoAdicional is set. The group
    ''' id joins the product code with the first row's id: product 120 and row id 7 give "1207". If
    ''' the table is empty, Rows(0) throws and the error is rethrown.
    ''' </summary>
    Private Async Function GravaGrupoOptionItensAdicionaisAsync() As Task(Of Boolean)
        Try

            Dim dtGrupoOption As New DataTable
            Dim cadItem As New Operacoes
            Dim cadItemAd As New Operacoes

            cadItem.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)
            cadItemAd.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)

            If Me.cadastros.Produtos.DadosGerais.GrupoAdicional <> "" Then
                Me.cadastros.Produtos.CarregaDadosGrupoAdicionais(False)

                ' Copies the loaded additional rows so the loop has a fixed list to walk.
                dtGrupoOption.Merge(Me.cadastros.Produtos.DtProdutosAdicionais)

                'Grava o grupo principal
                Me.GravaGrupoOpcaoAsync("Adicionais", Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(0).Item("id"), 3, 99, 0).GetAwaiter.GetResult()

                'Grava os itens
                For p = 0 To dtGrupoOption.Rows.Count - 1
                    ' Each additional product is looked up in a separate Operacoes, so the parent
                    ' product held in Me.cadastros stays loaded. Rows whose lookup fails are
                    ' skipped.
                    cadItemAd.Produtos.DadosGerais.CodigoProduto = dtGrupoOption.Rows(p).Item("codigo_produto_adicional")
                    If cadItemAd.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.ConexaoSqlServer, True, True, False, False, "", False) = True Then
                        'Grava o item
                        Me.GravaItemVinculaGrupoOptions(cadItemAd).GetAwaiter().GetResult()

                        ' Every item goes into the single group keyed by row 0's id, ordered by
                        ' the item's own OrdemApp.
                        Me.LinkaItemAoGrupoOptionAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(0).Item("id"),
                                                       cadItemAd.Produtos.DadosGerais.CodigoProduto,
                                                       cadItemAd.Produtos.DadosGerais.OrdemApp,
                                                       True).GetAwaiter().GetResult()
                    End If
                Next

                ' The group is linked to the product only after all its items are added, with the
                ' same 3, 99, 0 values used when it was created.
                Me.LinkaGrupoOptionAoItemAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(0).Item("id"),
                                                  Me.cadastros.Produtos.DadosGerais.CodigoProduto,
                                                  3, True, 99, 0).GetAwaiter.GetResult()


            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates one mandatory option group per row loaded for the current product's
    ''' GrupoObrigatorio. Each group uses its row's titulo and the id product code &amp; row id, and
    ''' passes 1, 1, 1 both when created and when linked.
    ''' </summary>
    Private Async Function GravaGrupoOptionItensObrigatoriosAsync() As Task(Of Boolean)
        Try

            Dim dtGrupoOption As New DataTable
            Dim cadItem As New Operacoes
            Dim cadItemAd As New Operacoes

            cadItem.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)
            cadItemAd.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)

            'Itens obrigatórios
            If Me.cadastros.Produtos.DadosGerais.GrupoObrigatorio <> "" Then
                ' Rows are copied into dtGrupoOption because DtProdutosObrigatorios is reloaded
                ' inside the loop. The copy keeps the outer list of groups fixed while the inner
                ' loop reads the reloaded table.
                Me.cadastros.Produtos.CarregaDadosGrupoObrigatorio(True)

                If Me.cadastros.Produtos.DtProdutosObrigatorios.Rows.Count > 0 Then
                    dtGrupoOption.Merge(Me.cadastros.Produtos.DtProdutosObrigatorios)
                End If

                'Grava os grupos de itens

                For g = 0 To dtGrupoOption.Rows.Count - 1
                    Me.GravaGrupoOpcaoAsync(dtGrupoOption.Rows(g).Item("titulo"), Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(g).Item("id"), 1, 1, 1).GetAwaiter.GetResult()

                    ' The group title is stored on DadosGerais before DtProdutosObrigatorios is
                    ' reloaded with that group's items. The inner loop then iterates the reloaded
                    ' table.
                    Me.cadastros.Produtos.DadosGerais.GrupoObrigatorioTitulo = dtGrupoOption.Rows(g).Item("titulo")

                    Me.cadastros.Produtos.CarregaProdutoObrigatoriosPorTitulo(Me.cadastros.Produtos.DadosGerais.GrupoObrigatorio)

                    'Grava os itens 
                    For i = 0 To Me.cadastros.Produtos.DtProdutosObrigatorios.Rows.Count - 1
                        ' codigo_sub identifies the option product. It is loaded into cadItemAd,
                        ' leaving the parent product in Me.cadastros intact for the group ids.
                        cadItemAd.Produtos.DadosGerais.CodigoProduto = Me.cadastros.Produtos.DtProdutosObrigatorios.Rows(i).Item("codigo_sub")
                        If cadItemAd.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.ConexaoSqlServer, True, True, False, False, "", False) = True Then
                            'Grava o item
                            Me.GravaItemVinculaGrupoOptions(cadItemAd).GetAwaiter().GetResult()

                            ' Each item is linked into the group of the current outer row g.
                            ' Product 120 with row id 4 gives group "1204".
                            Me.LinkaItemAoGrupoOptionAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(g).Item("id"),
                                                           cadItemAd.Produtos.DadosGerais.CodigoProduto,
                                                           cadItemAd.Produtos.DadosGerais.OrdemApp,
                                                           True).GetAwaiter().GetResult()
                        End If
                    Next

                    'Vincula o grupo option ao item
                    Me.LinkaGrupoOptionAoItemAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(g).Item("id"),
                                                       Me.cadastros.Produtos.DadosGerais.CodigoProduto,
                                                       1, True, 1, 1).GetAwaiter.GetResult()
                Next


            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When GrupoMontagem is set, builds one option group per combo category row. Each group is
    ''' named by nome_categoria and passes 0 and that row's qtd twice, both when created and when
    ''' linked.
    ''' </summary>
    Private Async Function GravaGrupoOptionMontagemComboAsync() As Task(Of Boolean)
        Try

            Dim dtGrupoOption As New DataTable
            Dim cadItem As New Operacoes
            Dim cadItemAd As New Operacoes

            cadItem.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)
            cadItemAd.Produtos.IdLoja = CInt(Me.licenca.Cliente(0).DadosFiscais.IdLoja)

            If Me.cadastros.Produtos.DadosGerais.GrupoMontagem <> "" Then
                ' CarregaCategoriaCombo reads ComboTitulo, so the assembly group name must be
                ' copied into it first.
                Me.cadastros.Produtos.DadosGerais.ComboTitulo = Me.cadastros.Produtos.DadosGerais.GrupoMontagem
                dtGrupoOption = Me.cadastros.Produtos.CarregaCategoriaCombo()

                'Para cada subgrupo de itens será criado um grupo de itens
                For o = 0 To dtGrupoOption.Rows.Count - 1
                    ' cadItem holds the title and category of one combo row.
                    ' CarregaDadosComboMontagem uses them to load that category's products into
                    ' cadItem's DtProdutosMontagem, leaving Me.cadastros untouched.
                    cadItem.Produtos.DadosGerais.ComboTitulo = dtGrupoOption.Rows(o).Item("titulo")
                    cadItem.Produtos.DadosGerais.CategoriaApp = dtGrupoOption.Rows(o).Item("nome_categoria")
                    cadItem.Produtos.DadosGerais.ComboCategoria = dtGrupoOption.Rows(o).Item("nome_categoria")

                    cadItem.Produtos.CarregaDadosComboMontagem(False)

                    ' A row with id 9 and qtd 2 on product 120 creates group "1209" with 0, 2, 2.
                    Me.GravaGrupoOpcaoAsync(dtGrupoOption.Rows(o).Item("nome_categoria"), Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(o).Item("id"), 0, dtGrupoOption.Rows(o).Item("qtd"), dtGrupoOption.Rows(o).Item("qtd")).GetAwaiter.GetResult()

                    'Grava os itens de cada subgrupo
                    For i = 0 To cadItem.Produtos.DtProdutosMontagem.Rows.Count - 1
                        Application.DoEvents()
                        ' codigo_master names the option product. Rows whose lookup fails are
                        ' skipped and do not join the group.
                        cadItemAd.Produtos.DadosGerais.CodigoProduto = cadItem.Produtos.DtProdutosMontagem.Rows(i).Item("codigo_master")
                        If cadItemAd.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.ConexaoSqlServer, True, True, False, False, "", False) = True Then
                            'Grava o item
                            Me.GravaItemVinculaGrupoOptions(cadItemAd).GetAwaiter().GetResult()

                            Me.LinkaItemAoGrupoOptionAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(o).Item("id"),
                                                           cadItemAd.Produtos.DadosGerais.CodigoProduto,
                                                           cadItemAd.Produtos.DadosGerais.OrdemApp,
                                                           True).GetAwaiter().GetResult()
                        End If
                    Next

                    'Vincula o grupo option ao item
                    Me.LinkaGrupoOptionAoItemAsync(Me.cadastros.Produtos.DadosGerais.CodigoProduto & dtGrupoOption.Rows(o).Item("id"),
                                                       Me.cadastros.Produtos.DadosGerais.CodigoProduto,
                                                       0, True, dtGrupoOption.Rows(o).Item("qtd"), dtGrupoOption.Rows(o).Item("qtd")).GetAwaiter.GetResult()
                Next

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends one option item loaded in the given Operacoes. It is marked UNAVAILABLE when
    ''' ProdutoDeEstoque or ObservacaoAtiva is set, otherwise AVAILABLE. It returns True whatever
    ''' GravaItemAsync reports, so only an exception signals failure to the group builders.
    ''' </summary>
    Private Async Function GravaItemVinculaGrupoOptions(ByVal cadItem As Operacoes) As Task(Of Boolean)
        Try
            Dim disponibilidadeItemEcommerceEnum As DisponibilidadeEnum

            disponibilidadeItemEcommerceEnum = DisponibilidadeEnum.AVAILABLE

            ' Or evaluates both flags. Either one alone is enough to switch the item to
            ' UNAVAILABLE.
            If cadItem.Produtos.DadosGerais.ProdutoDeEstoque Or cadItem.Produtos.DadosGerais.ObservacaoAtiva Then
                disponibilidadeItemEcommerceEnum = DisponibilidadeEnum.UNAVAILABLE
            End If

            If Me.GravaItemAsync(cadItem.Produtos.DadosGerais.EcommerceDescricao,
                                 cadItem.Produtos.DadosGerais.EcommerceDescritivo,
                                 cadItem.Produtos.DadosGerais.CodigoProduto,
                                 cadItem.Produtos.DadosGerais.OrdemApp,
                                 False,
                                 cadItem.Produtos.DadosGerais.EcommercePrecoVenda,
                                 Nothing,
                                 disponibilidadeItemEcommerceEnum, TemplateEnum.PADRAO).GetAwaiter().GetResult() = True Then

            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
