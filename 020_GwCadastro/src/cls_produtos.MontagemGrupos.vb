' Reads, reorders and soft-deletes three kinds of product groupings kept in the local MySQL
' database: mandatory selection groups (gw_produto_selecao_app), pizza assembly subgroups
' (gw_produto_pizza_subgrupo) and combo assemblies (gw_combo). Each query is built as a string
' from the instance fields _idLoja and the operator code and name, plus values staged beforehand
' in DadosGerais, so callers must set those before calling. The load methods put their rows into
' the shared DataTable fields DtProdutosObrigatorios or _dtProdutosMontagem and into title or
' category lists, then return whether anything was found. Deletions set excluido=1, stamp operator
' and time, and set pendente_exportacao=1. Most failures are re-raised as a plain Exception that
' carries only the message, while the ordering writers rethrow the original exception.
Option Compare Text

Imports GwEnum
Imports GwUtil
Imports CytaRio

Partial Public Class cls_produtos

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a quoted SQL literal, e.g.
    ''' O'Brien becomes O''Brien and a\b becomes a\\b. Nothing or an empty string is returned
    ''' unchanged, and concatenating Nothing into the query yields an empty literal.
    ''' </summary>
    Private Shared Function EscapaTextoSql(valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Tells whether any non-deleted product of the store references the group staged in
    ''' DadosGerais. The flag picks the column: grupo_obrigatorio when True, grupo_adicional
    ''' otherwise. LIMIT 0,01 is offset 0 with a row count of 1, so finding a single match is
    ''' enough.
    ''' </summary>
    Public Function VerificaAdicionalObrigatorioVinculado(Optional VerificaGrupoObrigatorio As Boolean = False) As Boolean
        Try
            Dim dtTemp As New DataTable

            If VerificaGrupoObrigatorio Then
                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND excluido=0 AND grupo_obrigatorio='" & EscapaTextoSql(DadosGerais.GrupoObrigatorio) & "' LIMIT 0,01", TipoConexaoBancoDados.Local, "", "evrafen")

                If dtTemp.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND excluido=0 AND grupo_adicional='" & EscapaTextoSql(DadosGerais.GrupoAdicional) & "' LIMIT 0,01", TipoConexaoBancoDados.Local, "", "evrafen")

                If dtTemp.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


#Region "Grupo Obrigatório"

    ''' <summary>
    ''' Both lists are recreated first, so after a False result or an exception they are empty
    ''' rather than holding a previous store's data.
    ''' </summary>
    Public Function CarregaDadosGrupoObrigatorio(Optional CarregaListaTitulos As Boolean = False) As Boolean
        Try
            _listaDeTitulosProdutosObrigatorios = New List(Of String)
            _listaDeObrigatorios = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' GROUP BY grupo gives one row per distinct non-empty group. This first query only
            ' establishes that the store has any group at all; in title mode its result is
            ' replaced by the second query.
            DtProdutosObrigatorios = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_selecao_app WHERE excluido=0 AND idloja='" & _idLoja & "' AND grupo<>'' GROUP BY grupo ORDER BY ordem_titulo, id", TipoConexaoBancoDados.Local, "", "evrafen")

            If DtProdutosObrigatorios.Rows.Count > 0 Then
                If CarregaListaTitulos Then
                    ' Title mode needs a staged group. Under Option Compare Text this check is
                    ' case-insensitive, but it only matches the empty string or Nothing.
                    If DadosGerais.GrupoObrigatorio = "" Then Return False
                    ' One row per distinct title inside the staged group, ordered by the saved
                    ' title order. If it returns nothing, control falls through to Return False
                    ' and DtProdutosObrigatorios is left holding that empty result.
                    DtProdutosObrigatorios = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_selecao_app WHERE excluido=0 AND idloja='" & _idLoja & "' AND grupo='" & EscapaTextoSql(DadosGerais.GrupoObrigatorio) & "'  GROUP BY titulo ORDER BY ordem_titulo, id", TipoConexaoBancoDados.Local, "", "evrafen")

                    If DtProdutosObrigatorios.Rows.Count > 0 Then
                        For i = 0 To DtProdutosObrigatorios.Rows.Count - 1
                            _listaDeTitulosProdutosObrigatorios.Add(DtProdutosObrigatorios.Rows(i)("titulo"))
                        Next

                        Return True

                    End If
                Else
                    ' Group names are collected in ordem_titulo, id order. For example, groups
                    ' Molhos (order 1) and Bebidas (order 2) give the list Molhos, Bebidas.
                    For i = 0 To DtProdutosObrigatorios.Rows.Count - 1
                        _listaDeObrigatorios.Add(DtProdutosObrigatorios.Rows(i)("grupo"))
                    Next

                    Return True
                End If
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Sub GravarOrdemTituloObrigatorio(titulo As String, ordem As Integer)
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Não foi possível gravar ordem do título obrigatório.Id da Loja não informado!")
            End If

            ' Both sides are lowered, so the title matches regardless of case. Every row of the
            ' store with that title gets the new ordem_titulo, whichever group it belongs to.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_selecao_app SET ordem_titulo='" & ordem & "' WHERE LOWER(titulo)='" & EscapaTextoSql(titulo.ToLower) & "' AND idloja=" & _idLoja, TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            ' A bare Throw rethrows the original exception and keeps its type and stack trace,
            ' unlike the Throw New Exception(ex.Message) used by the load methods.
            Throw
        End Try
    End Sub

    Public Sub GravarOrdemItemObrigatorio(idItem As Integer, ordem As Integer)
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Não foi possível gravar ordem do título obrigatório.Id da Loja não informado!")
            End If

            ' The row is addressed by its own id but is also restricted to the current store.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_selecao_app SET ordem_item='" & ordem & "' WHERE id=" & idItem & " AND idloja=" & _idLoja, TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the items of one title within a group into DtProdutosObrigatorios, ordered by
    ''' ordem_item then id. The title comes from DadosGerais.GrupoObrigatorioTitulo while the group
    ''' comes from the parameter, so both must describe the same pair.
    ''' </summary>
    Public Function CarregaProdutoObrigatoriosPorTitulo(grupo As String) As Boolean
        Try

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If (DadosGerais.GrupoObrigatorioTitulo = "") Then Throw New Exception("Grupo não informado!")

            DtProdutosObrigatorios = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_selecao_app WHERE titulo='" & EscapaTextoSql(DadosGerais.GrupoObrigatorioTitulo) & "' AND excluido=0 AND idloja='" & _idLoja & "' and grupo='" & EscapaTextoSql(grupo) & "' ORDER BY ordem_item, id", TipoConexaoBancoDados.Local, "", "evrafen")

            If DtProdutosObrigatorios.Rows.Count > 0 Then
                Return True
            End If


            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes the link between the staged product (codigo_sub) and the staged group and
    ''' title. It either returns True or throws; it never returns False.
    ''' </summary>
    Public Function ExcluirGrupoObrigatorio() As Boolean
        Try
            Dim dtTemp As New DataTable

            ' Every precondition is checked before any query runs, because the operator code and
            ' name are written into the audit columns of the deleted row.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")
            If DadosGerais.GrupoObrigatorio = "" Then Throw New Exception("Grupo de obrigatórios não informado!")
            If DadosGerais.GrupoObrigatorioTitulo = "" Then Throw New Exception("Titulo não informado!")
            If _codigoOperadorLogado <= 0 Then Throw New Exception("Código do operador logado não informado!")
            If _nomeOperadorLogado = "" Then Throw New Exception("Nome do operador não encontrado!")

            dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_selecao_app WHERE idloja='" & _idLoja & "' AND excluido=0 AND codigo_sub='" & DadosGerais.CodigoProduto & "' AND grupo='" & EscapaTextoSql(DadosGerais.GrupoObrigatorio) & "' AND titulo='" & EscapaTextoSql(DadosGerais.GrupoObrigatorioTitulo) & "'", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtTemp.Rows.Count > 0 Then
                ' Only the first matching id is marked deleted. pendente_exportacao=1 flags the
                ' change for later export, and datahora takes the timestamp from
                ' utilitarios.ObterDataHoraPadraoMysql.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_selecao_app SET excluido=1,codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & dtTemp.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Else
                Throw New Exception("Erro na tentativa de excluir grupo de obrigatórios! Não foi possível obter id do registro!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

#Region "Montagem Pizza"

    ''' <summary>
    ''' The flag selects between two loads that share _dtProdutosMontagem: the items of the title in
    ''' DadosGerais.PizzaTitulo, or the list of distinct titles.
    ''' </summary>
    Public Function CarregaDadosPizzaMontagem(Optional CarregaListaTitulos As Boolean = False) As Boolean
        Try
            _listaDeTitulosPizzaMontagem = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            ' Clear empties the previous DataTable object itself before the field is reassigned,
            ' so anything else still holding that same object, such as a bound grid, also sees it
            ' emptied.
            If Not IsNothing(_dtProdutosMontagem) Then _dtProdutosMontagem.Clear()

            If Not CarregaListaTitulos Then
                _dtProdutosMontagem = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND titulo='" & EscapaTextoSql(DadosGerais.PizzaTitulo) & "' AND excluido=0 ORDER BY ordem_item, id", TipoConexaoBancoDados.Local, "", "evrafen")

                If _dtProdutosMontagem.Rows.Count > 0 Then
                    ' The maximum quantity is read from the first item only, ordered by ordem_item
                    ' then id, and is copied into DadosGerais.PizzaQtdMaxima for the caller.
                    DadosGerais.PizzaQtdMaxima = _dtProdutosMontagem.Rows(0)("qtd_maxima")
                    Return True
                End If
            Else
                _dtProdutosMontagem = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND titulo<>'' AND excluido=0 GROUP BY titulo ORDER by ordem_titulo, id", TipoConexaoBancoDados.Local, "", "evrafen")

                If _dtProdutosMontagem.Rows.Count > 0 Then
                    For i = 0 To _dtProdutosMontagem.Rows.Count - 1
                        _listaDeTitulosPizzaMontagem.Add(_dtProdutosMontagem.Rows(i)("titulo"))
                    Next
                    Return True
                End If


            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Sub GravarOrdemTituloPizza(titulo As String, ordem As Integer)
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Não foi possível gravar ordem dos títulos da pizza! Id da loja não informado.")
            End If

            ' The title is matched exactly as given, without the LOWER used for mandatory titles.
            ' Every subgroup row of the store with that title receives the new order.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET ordem_titulo=" & ordem & " WHERE titulo='" & EscapaTextoSql(titulo) & "' AND idloja=" & _idLoja, TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub GravaOrdemItemTituloPizza(idItem As Integer, ordem As Integer)
        Try
            ' The row is located by id alone, so idItem must be the subgroup row's own id.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET ordem_item=" & ordem & " WHERE id=" & idItem, TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the subgroup row that links the staged product to the staged pizza title. It
    ''' then detaches the product by clearing montagem_titulo and rewriting its pizza flag from
    ''' DadosGerais.Pizza. It returns False when no link exists, whereas the mandatory-group
    ''' deletion throws in that case.
    ''' </summary>
    Public Function ExcluirPizzaMontagem() As Boolean
        Try
            Dim dtTemp As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.PizzaTitulo = "" Then Throw New Exception("Título não informado!")
            If DadosGerais.CodigoProduto <= 0 Then Throw New Exception("código do Produto não informado!")

            dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_pizza_subgrupo WHERE idLoja='" & _idLoja & "' AND titulo='" & EscapaTextoSql(DadosGerais.PizzaTitulo) & "' AND codigo_produto='" & DadosGerais.CodigoProduto & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtTemp.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET excluido=1,codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & dtTemp.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND codigo='" & DadosGerais.CodigoProduto & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

                If dtTemp.Rows.Count > 0 Then
                    ' IIf returns an Object that concatenates as 1 or 0. The product row is
                    ' updated only when a non-deleted product with that code exists, and the
                    ' method returns True either way.
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET montagem_titulo='',pizza='" & IIf(DadosGerais.Pizza, 1, 0) & "' WHERE id='" & dtTemp.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                End If

                Return True

            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

#Region "Montagem Combo"
    ''' <summary>
    ''' With CarregaTitulos, the method fills _listaDeTitulosComboMontagem with distinct combo
    ''' titles. Otherwise it loads one title and category pair into _dtProdutosMontagem and copies
    ''' the first row's qtd into DadosGerais.ComboQtd. Both modes overwrite the same table field
    ''' that the pizza methods use.
    ''' </summary>
    Public Function CarregaDadosComboMontagem(Optional CarregaTitulos As Boolean = False) As Boolean
        Try
            _listaDeTitulosComboMontagem = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            'Carrega Título do Combo
            If CarregaTitulos Then
                _dtProdutosMontagem = utilitarios.RealizaConecaoMysqlDataTable("SELECT titulo FROM gw_combo WHERE idloja='" & _idLoja & "' AND excluido=0 GROUP BY titulo ORDER BY ordem_item, id", TipoConexaoBancoDados.Local, "", "evrafen")

                If _dtProdutosMontagem.Rows.Count > 0 Then

                    For i = 0 To _dtProdutosMontagem.Rows.Count - 1
                        _listaDeTitulosComboMontagem.Add(_dtProdutosMontagem.Rows(i)("titulo"))
                    Next

                    Return True
                End If
            Else
                ' Item mode needs both the title and the category, because the item query filters
                ' on the two together.
                If (DadosGerais.ComboTitulo = "") Then Throw New Exception("Título não informado!")

                If (DadosGerais.ComboCategoria = "") Then Throw New Exception("Categoria não informada!")

                _dtProdutosMontagem = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_combo WHERE idloja='" & _idLoja & "' AND titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' AND nome_categoria='" & EscapaTextoSql(DadosGerais.ComboCategoria) & "' AND excluido=0 ORDER BY ordem_item, id", TipoConexaoBancoDados.Local, "", "evrafen")

                If _dtProdutosMontagem.Rows.Count > 0 Then
                    DadosGerais.ComboQtd = _dtProdutosMontagem.Rows(0)("qtd")
                    Return True
                End If


            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function ExcluirComboMontagem() As Boolean
        Try
            Dim dtTemp As New DataTable

            ' The link row is found by title, category and codigo_master, which must equal
            ' DadosGerais.CodigoProduto. When no such row exists, the method throws instead of
            ' returning False.
            dtTemp = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_combo WHERE idloja='" & _idLoja & "' AND titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' AND codigo_master='" & DadosGerais.CodigoProduto & "' AND nome_categoria='" & EscapaTextoSql(DadosGerais.ComboCategoria) & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtTemp.Rows.Count > 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_combo SET excluido=1,codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & dtTemp.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")

                Return True
            End If

            Throw New Exception("Erro na tentativa de exclusão! Não foi possível obter id do registro.")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns one row per distinct category of the staged combo title, ordered by ordenacao, and
    ''' also puts the category names into _listaDeCategoriaComboMontagem. If nothing matches, it
    ''' returns an empty table and leaves the list empty.
    ''' </summary>
    Public Function CarregaCategoriaCombo() As DataTable
        Try
            Dim dtTemp1 As New DataTable
            Dim dtTemp2 As New DataTable

            _listaDeCategoriaComboMontagem = New List(Of String)

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.ComboTitulo = "" Then Throw New Exception("Título não informado!")

            dtTemp2 = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_combo WHERE titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' AND idloja='" & _idLoja & "' AND excluido=0 GROUP BY nome_categoria ORDER BY ordenacao", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtTemp2.Rows.Count > 0 Then
                For i = 0 To dtTemp2.Rows.Count - 1
                    _listaDeCategoriaComboMontagem.Add(dtTemp2.Rows(i)("nome_categoria"))
                Next
            End If

            Return dtTemp2

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when at least one active combo product of the store has montagem_titulo equal to the
    ''' staged title. Deleted or disabled products do not count.
    ''' </summary>
    Public Function VerificaProdutoVinculadoAoCombo() As Boolean
        Try
            Dim dtTemp1 As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.ComboTitulo = "" Then Throw New Exception("Título não informado!")

            dtTemp1 = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND combo=1 AND excluido=0 AND desativado=0 AND montagem_titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' LIMIT 0,1", TipoConexaoBancoDados.Local, "", "evrafen")

            If dtTemp1.Rows.Count > 0 Then Return True

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Pads Conteudo up to QtdCampos characters by adding Preenchimento once for each missing
    ''' character, on the left or the right. For example, "42", 5, "0", left gives "00042". Content
    ''' that is already long enough is returned as is, not truncated.
    ''' </summary>
    Public Function PreparaLinhaNoArquivoTexto(Conteudo As String, QtdCampos As Integer, Preenchimento As String, PreenchimentoAEsquerda As Boolean) As String
        Try
            Dim i As Integer

            ' Len of Nothing is 0, so Nothing input yields QtdCampos copies of the filler. Each
            ' repetition adds the whole Preenchimento, so the output length equals QtdCampos only
            ' when the filler is a single character.
            QtdCampos = QtdCampos - Len(Conteudo)

            If QtdCampos > 0 Then
                For i = 1 To QtdCampos
                    If PreenchimentoAEsquerda Then
                        Conteudo = Preenchimento & Conteudo
                    Else
                        Conteudo = Conteudo & Preenchimento
                    End If
                Next

                Return Conteudo
            Else
                Return Conteudo
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
