' Loads product and subgroup listings for one store into the class's shared DataTables by building
' MySQL query text and running it through utilitarios.RealizaConecaoMysqlDataTable.
' CarregaCadastroProdutosVendas first assembles optional WHERE fragments for price, visibility,
' observation items, services and ordering, then runs one query per search option into
' _dtProdutos. Its APP branch builds a fixed-column table and fills it row by row through the
' AppVerifica/AppCarrega helpers. Some branches read state that callers must set beforehand:
' _idLoja, DadosGerais.Grupo/SubGrupo, Ocorrencia and _setorCardapio. EscapaTextoSql prepares
' every free-text value placed inside quoted literals, and Option Compare Text makes the String =
' comparisons below case-insensitive.
Option Compare Text

Imports MireVel
Imports GwEnum.Enuns
Imports GwCadastro.Integracao.API.Cardapio.Model
Imports RestSharp
Imports GwDllNFC.Classes
Imports CytaRio
Imports System.Data

Partial Public Class cls_produtos

#Region "Propriedades"


#End Region
#Region "Cadastro produtos"

    ''' <summary>
    ''' Cadastro de produtos usando para o cadastro geral de produtos
    ''' </summary>
    ''' <param name="campoPesquisa">Enumerador de tipo de pesquisa {CODIGO,DESCRICAO,GRUPO,SUBGRUPO},podem ser vazio</param>
    ''' <param name="criterioPesquisa">Palavra chave para a pesquisa</param>
    ''' <returns>Retorna True ou False</returns>
    ''' <remarks>
    ''' EXEMPLO DE UTILIZAÇÃO : CarregaCadastroProdutosVendas(CODIGO,"A00100") 
    '''  Utilizar no vb.net , IdLoja  IMPORTANTE 
    ''' </remarks>
    Public Function CarregaCadastroProdutosVendas(Optional ByVal campoPesquisa As OpcaoPesquisaProduto = OpcaoPesquisaProduto.TODOS, Optional ByVal criterioPesquisa As String = "", Optional ByVal aceitarPrecoZero As Boolean = False, Optional ByVal buscaPorOrdenacao As Boolean = False, Optional ByVal exibirProdutoEstoque As Boolean = False, Optional ByVal visualizarObservacoes As Boolean = True, Optional ByVal ordenacao As GwEnum.Enuns.OrdenacaoCadastrosGerais = OrdenacaoCadastrosGerais.ORDENAR_CODIGO, Optional ByVal pesquisaSetorCardapio As Boolean = False,
                                                     Optional ByVal aceitarServico As Boolean = False) As Boolean
        Try
            ' Each filter fragment begins with And so it can follow an earlier condition, and an
            ' empty string drops the filter; the flags below blank these three defaults.
            Dim FiltroPrecoZero As String = "  And valor_venda>0 "

            Dim exibirProduto As String = " And nao_visualizar=0 "

            Dim exibirObservacoes As String = " and observacao=0 "

            Dim _ordenacaoPersonalizada As String = ""

            Dim _dt As New DataTable

            Dim tipoCadastro As String
            Dim b As Integer = 0
            Dim bAdc As Boolean

            Dim grupo As String = ""
            Dim whereFiltroSetorCardapio As String = ""

            ' Service products are filtered out unless the licensed client has RevendaAtiva set,
            ' or unless aceitarServico clears the filter just below.
            Dim findProdutoServico As String = If(licenca.Cliente(0).DadosFiscais.RevendaAtiva, "", " AND servico=0 ")

            ' Default menu name, written back to the device row in the APP branch when that row
            ' has no menu yet.
            Dim cardapio As String = "GW COMANDA"

            If aceitarServico Then findProdutoServico = ""

            ' Only GRUPO_SUBGRUPO and the buscaPorOrdenacao paths of SUBGRUPO and ECOMMERCE use
            ' this ordering; other branches have a fixed ORDER BY, and an unlisted enum value
            ' leaves it empty, so those queries get no ORDER BY.
            Select Case ordenacao

                Case OrdenacaoCadastrosGerais.ORDENAR_POR_CODIGO_DESC

                    _ordenacaoPersonalizada = " ORDER BY descricao DESC"

                Case OrdenacaoCadastrosGerais.ORDENAR_POR_CODIGO_AZ

                    _ordenacaoPersonalizada = " ORDER BY descricao ASC"

                Case OrdenacaoCadastrosGerais.ORDENAR_CODIGO

                    _ordenacaoPersonalizada = " ORDER BY ordem_produto ASC"

                Case OrdenacaoCadastrosGerais.ORDENAR_APP

                    _ordenacaoPersonalizada = " ORDER BY ordem_app ASC"

            End Select


            If visualizarObservacoes = True Then
                exibirObservacoes = ""
            End If

            ' aceitarPrecoZero keeps zero-priced items, but the GRUPO query below hardcodes
            ' valor_venda>0 and ignores it.
            If aceitarPrecoZero = True Then FiltroPrecoZero = ""

            ' exibirProdutoEstoque True also returns rows flagged nao_visualizar=1.
            If exibirProdutoEstoque = True Then exibirProduto = ""

            ' Every branch replaces _dtProdutos; a campoPesquisa with no case here leaves the
            ' previous table in place and still returns True.
            Select Case campoPesquisa

                Case OpcaoPesquisaProduto.IMAGENS
                    ' IMAGENS applies no store or flag filter: every non-deleted product with a
                    ' nonempty image path, from any store.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_produto where excluido=0 and caminho_img <> '' order by codigo asc", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")


                Case OpcaoPesquisaProduto.GERENCIADOR_PENDENTE

                    ' Loads this store's products flagged pendente_exportacao, then recomputes
                    ' each row's app price in place.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_produto where idloja='" & _idLoja & "' AND pendente_exportacao=1 and excluido=0 order by codigo asc", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    If _dtProdutos.Rows.Count > 0 Then

                        For linha As Long = 0 To _dtProdutos.Rows.Count - 1

                            ' Reset first so rows without a price table or with a zero sale price
                            ' leave with 0.
                            _dtProdutos.Rows(linha)("preco_venda_app") = 0

                            ' Example: tabela_preco_ecommerce set and valor_venda 10.00 gives the
                            ' value from Tabela.CalculaValorMarktPlace; an empty table name keeps
                            ' 0.
                            If Not String.IsNullOrEmpty(_dtProdutos.Rows(linha)("tabela_preco_ecommerce")) And CDec(_dtProdutos.Rows(linha)("valor_venda")) > 0 Then

                                ' A failure on one row is logged without rethrowing, so that row
                                ' keeps 0 and the loop continues with the next.
                                Try
                                    _dtProdutos.Rows(linha)("preco_venda_app") = Tabela.CalculaValorMarktPlace(_dtProdutos.Rows(linha)("tabela_preco_ecommerce"), _dtProdutos.Rows(linha)("valor_venda"), _idLoja)

                                Catch ex As Exception
                                    utilitarios.GravaErroGeral(ex, ModuloSistema.GERAL, False)
                                End Try

                            End If

                        Next

                    End If

                Case OpcaoPesquisaProduto.APP

                    ' Rows.Add below fills these columns by position, so reordering or adding a
                    ' column requires the same change there; ordem_app receives ordem_produto,
                    ' pizza_qtd_max receives b, showChevron receives bAdc and grupo_montagem
                    ' receives montagem_titulo.
                    _dtProdutos = New DataTable()
                    _dtProdutos.Columns.Add("codigo_produto")
                    _dtProdutos.Columns.Add("codigo_referencia")
                    _dtProdutos.Columns.Add("descricao_produto")
                    _dtProdutos.Columns.Add("grupo")
                    _dtProdutos.Columns.Add("subgrupo")
                    _dtProdutos.Columns.Add("valor_unitario", GetType(System.Double))
                    _dtProdutos.Columns.Add("unidade_venda")
                    _dtProdutos.Columns.Add("obs_produto")
                    _dtProdutos.Columns.Add("ordem_app")
                    _dtProdutos.Columns.Add("tipo_produto")
                    _dtProdutos.Columns.Add("pizza_qtd_max")
                    _dtProdutos.Columns.Add("showChevron")
                    _dtProdutos.Columns.Add("grupo_montagem")
                    _dtProdutos.Columns.Add("grupo_obrigatorio")
                    _dtProdutos.Columns.Add("grupo_adicional")
                    _dtProdutos.Columns.Add("grupo_observacao")
                    _dtProdutos.Columns.Add("nao_visualizar")
                    _dtProdutos.Columns.Add("cor_fundo")
                    _dtProdutos.Columns.Add("cor_fonte")
                    _dtProdutos.Columns.Add("agrupamento", GetType(System.Boolean))
                    _dtProdutos.Columns.Add("caminho_img")
                    _dtProdutos.Columns.Add("is_subitem_multpreco", GetType(System.Boolean))
                    _dtProdutos.Columns.Add("is_principal_multpreco", GetType(System.Boolean))
                    _dtProdutos.Columns.Add("bloqueado", GetType(System.Int32))

                    ' Finds the device row for this store and the Ocorrencia identification to
                    ' learn which menu it uses.
                    Dim _dtCard = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, cardapio FROM gw_android_aut WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND identificacao='" & EscapaTextoSql(Ocorrencia) & "'", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    If _dtCard.Rows.Count > 0 Then

                        ' An empty menu is filled with the default name so the next call reads it
                        ' back; otherwise the stored menu replaces the default.
                        If _dtCard.Rows(0)("cardapio") = "" Then

                            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_android_aut" &
                                                                     " SET cardapio='" & cardapio & "'" &
                                                                     " WHERE id='" & _dtCard.Rows(0)("id") & "'", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                        Else

                            cardapio = _dtCard.Rows(0)("cardapio")

                        End If

                    End If

                    ' Without pesquisaSetorCardapio, _dt stays the empty table created at the top,
                    ' so the menu restriction is skipped.
                    If pesquisaSetorCardapio Then

                        _dt = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto from gw_produto_fast where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and ativo=1 and cardapio='" & EscapaTextoSql(cardapio) & "'", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    End If

                    grupo = ""

                    ' A menu with no active products also has zero rows here and falls through to
                    ' the unrestricted store list.
                    If _dt.Rows.Count > 0 Then

                        For x As Long = 0 To _dt.Rows.Count - 1

                            ' Codes A and B produce "excluido=0 and idloja='X' and codigo='A' or
                            ' (excluido=0 and idloja='X' and codigo='B')"; SQL gives AND
                            ' precedence over OR, so each code matches as its own full condition.
                            grupo += IIf(String.IsNullOrEmpty(grupo), "excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo='" & EscapaTextoSql(_dt.Rows(x)("codigo_produto")) & "'", " or (excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo='" & EscapaTextoSql(_dt.Rows(x)("codigo_produto")) & "')")

                        Next

                        ' The menu query applies no desativado, price, visibility or service
                        ' filter and no ORDER BY; menu membership alone decides the rows.
                        _dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where " & grupo, TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    Else

                        ' An empty criterion lists the whole store by ordem_produto; otherwise
                        ' only the exact code is loaded.
                        If criterioPesquisa = "" Then

                            _dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0  AND idloja='" & _idLoja & "'" & FiltroPrecoZero & exibirProduto & exibirObservacoes & findProdutoServico & "ORDER BY ordem_produto ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                        Else

                            _dt = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0 " & exibirProduto & " AND idloja='" & _idLoja & "' AND codigo='" & EscapaTextoSql(criterioPesquisa) & "'" & FiltroPrecoZero & findProdutoServico & "ORDER BY ordem_produto ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                        End If

                    End If

                    If _dt.Rows.Count > 0 Then

                        For x As Integer = 0 To _dt.Rows.Count - 1

                            'Exceção para qando um item só tiver uma OPCAO NO GRUPO OBRIGATORIO,SEMPRE FICARA NULO MONTAGEM_ID no banco
                            b = _dt.Rows(x)("pizza_qtd_max")

                            tipoCadastro = "inteiro"

                            bAdc = False


                            ' The type string depends on the whole row and also feeds the chevron
                            ' decision below.
                            tipoCadastro = AppVerificaTipoProduto(_dt.Rows(x))

                            ' Items with a montagem_titulo get b from AppCarregaPizzaQtdeMax
                            ' instead of the raw pizza_qtd_max column.
                            If _dt.Rows(x)("montagem_titulo") <> "" Then

                                b = AppCarregaPizzaQtdeMax(_dt.Rows(x))

                            End If

                            ' bAdc ends up in the showChevron column and in the model.
                            bAdc = AppVerificaChevron(tipoCadastro, _dt.Rows(x)("grupo_obrigatorio"), _dt.Rows(x)("grupo_adicional"))

                            ' ProdutoApp is reassigned on each pass, so after the loop it holds
                            ' only the last row, while the table holds every row; a non-numeric
                            ' codigo_referencia becomes 0, the two multi-price flags are always
                            ' False, and descricao comes before codigo_referencia here, unlike the
                            ' table row below.
                            ProdutoApp = New ProdutoModelApp(_dt.Rows(x)("codigo"), _dt.Rows(x)("descricao"), IIf(IsNumeric(_dt.Rows(x)("codigo_referencia")), _dt.Rows(x)("codigo_referencia"), 0), _dt.Rows(x)("grupo"), _dt.Rows(x)("subgrupo"), _dt.Rows(x)("valor_venda"), _dt.Rows(x)("und_venda"), _dt.Rows(x)("obs_produto"), _dt.Rows(x)("ordem_produto"), tipoCadastro, b, bAdc, _dt.Rows(x)("montagem_titulo"), _dt.Rows(x)("grupo_obrigatorio"), _dt.Rows(x)("grupo_adicional"), _dt.Rows(x)("grupo_observacao"), _dt.Rows(x)("nao_visualizar"), _dt.Rows(x)("cor_fundo"), _dt.Rows(x)("cor_fonte"), _dt.Rows(x)("agrupamento"), _dt.Rows(x)("caminho_img"), False, False, _dt.Rows(x)("bloqueado"))

                            ' Positional values that follow the column order declared above.
                            _dtProdutos.Rows.Add(_dt.Rows(x)("codigo"), IIf(IsNumeric(_dt.Rows(x)("codigo_referencia")), _dt.Rows(x)("codigo_referencia"), 0), _dt.Rows(x)("descricao"), _dt.Rows(x)("grupo"), _dt.Rows(x)("subgrupo"), _dt.Rows(x)("valor_venda"), _dt.Rows(x)("und_venda"), _dt.Rows(x)("obs_produto"), _dt.Rows(x)("ordem_produto"), tipoCadastro, b, bAdc, _dt.Rows(x)("montagem_titulo"), _dt.Rows(x)("grupo_obrigatorio"), _dt.Rows(x)("grupo_adicional"), _dt.Rows(x)("grupo_observacao"), _dt.Rows(x)("nao_visualizar"), _dt.Rows(x)("cor_fundo"), _dt.Rows(x)("cor_fonte"), _dt.Rows(x)("agrupamento"), _dt.Rows(x)("caminho_img"), False, False, _dt.Rows(x)("bloqueado"))

                        Next

                    End If

                Case OpcaoPesquisaProduto.CODIGO

                    ' CODIGO matches exactly; DESCRICAO below matches a substring, and since
                    ' EscapaTextoSql does not escape % or _, those characters in the criterion act
                    ' as LIKE wildcards.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_produto where excluido=0 And desativado=0 " & exibirProduto & " And idloja='" & _idLoja & "' and codigo='" & EscapaTextoSql(criterioPesquisa) & "'" & FiltroPrecoZero & findProdutoServico & "order by codigo asc", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.DESCRICAO

                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and desativado=0 " & exibirProduto & " and idloja='" & _idLoja & "' and descricao like '%" & EscapaTextoSql(criterioPesquisa) & "%'" & FiltroPrecoZero & findProdutoServico & "order by codigo asc", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.GRUPO
                    ' GRUPO always requires a positive price and orders by code.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0 " & exibirProduto & " and idloja='" & _idLoja & "' AND valor_venda>0" & findProdutoServico & "AND grupo like '%" & EscapaTextoSql(criterioPesquisa) & "%' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")


                Case OpcaoPesquisaProduto.GRUPO_SUBGRUPO

                    ' Matches the exact group and subgroup from DadosGerais rather than
                    ' criterioPesquisa, sorted by the chosen ordering.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND subgrupo='" & EscapaTextoSql(DadosGerais.SubGrupo) & "' and grupo='" & EscapaTextoSql(DadosGerais.Grupo) & "'" & _ordenacaoPersonalizada, TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.SUBGRUPO

                    ' buscaPorOrdenacao searches DadosGerais.SubGrupo with the chosen ordering and
                    ' returns at once; otherwise criterioPesquisa is used, ordered by code.
                    If buscaPorOrdenacao = True Then

                        _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND subgrupo like '%" & EscapaTextoSql(DadosGerais.SubGrupo) & "%'" & _ordenacaoPersonalizada, TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                        Return True

                    Else

                        _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND subgrupo like '%" & EscapaTextoSql(criterioPesquisa) & "%' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    End If

                Case OpcaoPesquisaProduto.TODOS
                    ' The extra IF columns turn the flag columns into SIM/NAO text alongside the
                    ' raw values.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT *,IF(producao=1,'SIM','NAO') AS produto_producao,IF(loja_virtual=1,'SIM','NAO') AS produto_ecommerce,IF(nao_visualizar=1,'SIM','NAO') AS produto_estoque,IF(pizza=1,'SIM','NAO') AS produto_pizza,IF(combo=1,'SIM','NAO') AS produto_combo FROM gw_produto WHERE excluido=0 and desativado=0 " & exibirProduto & " And IdLoja ='" & _idLoja & "'" & FiltroPrecoZero & exibirObservacoes & findProdutoServico & "order by codigo asc", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")


                Case OpcaoPesquisaProduto.ECOMMERCE

                    ' Without buscaPorOrdenacao the ECOMMERCE case runs no query, so _dtProdutos
                    ' keeps whatever it held before.
                    If buscaPorOrdenacao = True Then
                        _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " AND idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND loja_virtual=1 AND subgrupo='" & EscapaTextoSql(DadosGerais.SubGrupo) & "'" & _ordenacaoPersonalizada, TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")
                        Return True
                    End If

                Case OpcaoPesquisaProduto.NCM
                    ' NCM and CFOP match exactly; OPERADOR and SETOR_IMPRESSAO below match
                    ' substrings.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND ncm='" & EscapaTextoSql(criterioPesquisa) & "' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")
                Case OpcaoPesquisaProduto.CFOP
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND cfop_dentro='" & EscapaTextoSql(criterioPesquisa) & "' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.OPERADOR
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND nome_operador like '%" & EscapaTextoSql(criterioPesquisa) & "%' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.SETOR_IMPRESSAO
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " and idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND impressao like '%" & EscapaTextoSql(criterioPesquisa) & "%' ORDER BY codigo ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.ECOMMERCE_PLAYER

                    ' Always drops observation items and sorts by ordem_app, regardless of
                    ' visualizarObservacoes or ordenacao.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE excluido=0 AND desativado=0" & exibirProduto & " AND idloja='" & _idLoja & "'" & FiltroPrecoZero & findProdutoServico & "AND loja_virtual=1 and observacao=0 ORDER BY ordem_app ASC", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                Case OpcaoPesquisaProduto.TABLET_MESA
                    _dtProdutos = New DataTable
                    ' Reads gw_produto_fast for products in subgroups whose gw_grupo
                    ' categoria_ecommerce equals DadosGerais.SubGrupo and whose menu is
                    ' _setorCardapio, aliasing the columns to descricao, ordem_app and codigo.
                    _dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("SELECT descricao_produto as descricao, ordem_tablet as ordem_app, codigo_produto as codigo FROM gw_produto_fast WHERE subgrupo IN (SELECT subgrupo FROM gw_grupo WHERE categoria_ecommerce='" & EscapaTextoSql(DadosGerais.SubGrupo) & "' AND idloja='" & _idLoja & "' ) AND cardapio='" & EscapaTextoSql(_setorCardapio) & "' AND idloja='" & _idLoja & "' ORDER BY ordem_tablet", TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

                    ' These columns are added empty, and no code in this method fills them.
                    _dtProdutos.Columns.Add("cor_fundo")
                    _dtProdutos.Columns.Add("cor_fonte")
                    _dtProdutos.Columns.Add("check")

            End Select

            Return True

        Catch ex As Exception

            ' Only the message is carried over, so the original exception type and stack trace are
            ' lost; the function never returns False, it returns True or throws.
            Throw New Exception(ex.Message)

        End Try

    End Function


#End Region
#Region "Subgrupo"

    Public Function CarregaSubGrupoPorOrdem() As Boolean

        Try

            ' The old table is emptied before the reference is replaced, so any other holder of
            ' that same DataTable instance also sees it cleared.
            If Not IsNothing(_dtSubGrupoPorOrdem) Then
                _dtSubGrupoPorOrdem.Rows.Clear()
                _dtSubGrupoPorOrdem.Columns.Clear()
            End If

            ' The WHERE conditions on a discard unmatched LEFT JOIN rows, so only subgroups with
            ' at least one active, visible, priced, non-service product appear; GROUP BY yields
            ' one row per subgroup, ordered by ordem, then name.
            _dtSubGrupoPorOrdem = utilitarios.RealizaConecaoMysqlDataTable(
                "SELECT f.subgrupo,f.idloja,f.ordem,f.excluido,f.back_color,f.fore_color" &
                " FROM gw_grupo f" &
                " LEFT JOIN gw_produto a" &
                " ON a.subgrupo = f.subgrupo" &
                " where f.idloja='" & _idLoja & "'" &
                " and f.excluido=0" &
                " and a.excluido=0" &
                " and a.idloja='" & _idLoja & "'" &
                " and a.desativado=0" &
                " and a.nao_visualizar=0" &
                " and a.valor_venda>0" &
                " and a.servico=0" &
                " group by f.subgrupo" &
                " order by f.ordem, f.subgrupo asc",
                TipoConexaoBancoDados.ConexaoPublica, "", "evrafen")

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Nothing or DBNull becomes an empty string; otherwise backslashes are doubled and then single
    ''' quotes doubled, so O'Bri\en becomes O''Bri\\en inside a quoted literal.
    ''' </summary>
    Private Shared Function EscapaTextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return valor.ToString().Replace("\", "\\").Replace("'", "''")
    End Function

#End Region


End Class
