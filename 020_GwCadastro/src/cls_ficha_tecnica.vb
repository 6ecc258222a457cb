' Maintains the per-store rows of gw_estoque_fichatecnica, where each active row links a master
' product to one ingredient with a qtd, a fator and a stored valor_custo, and rows are
' soft-deleted by setting excluido=1. Costs flow from the bottom up. EditaCustoProduto prices a
' plain-ingredient row from the product's purchase price. AtualizaCustoMaster totals a master's
' rows and prices any row whose ingredient is itself a recipe from that recipe's total, and
' SetAtualizaMaster runs it along the chain of parent recipes that ObterTodosMaster returns,
' innermost first. SetAtualizaInsumo and ExcluirInsumo start this propagation, and the
' parameterless query methods read the IdLoja and CodigoProduto properties, which must be set
' first.
Option Compare Text
Imports GwEnum.Model

Public Class cls_ficha_tecnica
    Dim licenca As GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Every SELECT and UPDATE in this class goes through RealizaConecaoMysqlDataTable on the
    ''' SERVIDOR connection, and the results of the updates are ignored.
    ''' </summary>
    Dim utilitarios As CytaRio.Funcoes
    ''' <summary>
    ''' IdLoja and CodigoProduto are the inputs of ObterCustoFichaTecnica, the parameterless
    ''' CarregaDadosFichaTecnica and VerificaProdutoComFichaTecnica, each of which throws when
    ''' either value is zero or negative.
    ''' </summary>
    Dim _idLoja As Integer
    Dim _codigoProduto As Double
    ''' <summary>
    ''' Apart from the property setter, only VerificaProdutoComFichaTecnica writes this field: it
    ''' holds the master's summed row cost, or 0 after a False result.
    ''' </summary>
    Dim _valor_custo As Decimal
    Dim _produtoComFichas As New List(Of Integer)
    Public Property ProdutoComFichas As List(Of Integer)
        Get
            Return _produtoComFichas
        End Get
        Set(value As List(Of Integer))
            _produtoComFichas = value
        End Set
    End Property
    Public Property Valor_custo As Decimal
        Get
            Return _valor_custo
        End Get
        Set(value As Decimal)
            _valor_custo = value
        End Set
    End Property
    Public Property CodigoProduto As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property
    Public Property IdLoja As Integer
        Get
            Return _idLoja
        End Get
        Set(value As Integer)
            _idLoja = value
        End Set
    End Property

    Public Sub New()
        licenca = New GwLicenca.Gw.Licenca
        utilitarios = New CytaRio.Funcoes
    End Sub
    'Dados para Ficha Técnica
    Public Sub ExcluirInsumo(codigo As Long, idlojaFicha As Long, codigoOperador As Long, nomeOperador As String)
        ' Soft-deletes every active row of the store in which codigo is either the master or the
        ' ingredient, stamps the operator and time, then recomputes costs around each removed row.
        ' The SELECT must come before the UPDATE, because afterwards those rows have excluido=1
        ' and could no longer be read to drive the recalculation.
        Try
            Dim dtConsulta = New DataTable()
            If codigo <= 0 Then Throw New Exception("Código inválido!")
            If idlojaFicha <= 0 Then Throw New Exception("Id loja inválida inválido!")
            ' AND binds tighter than OR, so the condition means store and not deleted and (master
            ' = codigo or ingredient = codigo); the UPDATE below uses the same shape, so it
            ' targets the same rows.
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select * from gw_estoque_fichatecnica where excluido=0 And idloja='{idlojaFicha}' and codigo_produtomaster='{codigo}' or (excluido=0 And idloja='{idlojaFicha}' and codigo_insumo='{codigo}')", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtConsulta.Rows.Count > 0 Then
                ' The operator name goes inside a quoted SQL literal, so backslashes and single
                ' quotes are doubled first; for example a'b becomes a''b.
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_estoque_fichatecnica set excluido=1,datahora='{utilitarios.ObterDataAtualPadraoMysql()}',codigo_operador='{codigoOperador}',nome_operador='{Replace(Replace(nomeOperador, "\", "\\"), "'", "''")}' where excluido=0 and idloja='{idlojaFicha}' and codigo_produtomaster='{codigo}' or (excluido=0 and idloja='{idlojaFicha}' and codigo_insumo='{codigo}')", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

                'Atualiza MASTER
                For ii As Long = 0 To dtConsulta.Rows.Count - 1
                    ' Both sides of each removed row are refreshed: the master's remaining uses
                    ' and its parent chain, and the ingredient's remaining uses and its own chain.
                    SetAtualizaInsumo(CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster")), idlojaFicha)
                    SetAtualizaInsumo(CLng(dtConsulta.Rows(ii).Item("codigo_insumo")), idlojaFicha)
                Next
            End If
        Catch ex As Exception
            ' Wrapping the error in a new Exception keeps only its message, so callers of every
            ' method here receive a plain Exception without the original type or inner exception.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes a whole store by calling the two-argument overload once for each distinct
    ''' ingredient code; an ingredient used in several recipes is handled in a single call that
    ''' reprices all of its rows.
    ''' </summary>
    Public Sub SetAtualizaInsumo(idlojaFicha As Long)
        Try
            Dim dtConsulta = New DataTable()
            If idlojaFicha <= 0 Then Throw New Exception("Id da loja inválida!")
            funcoesCadastros.Produtos.IdLoja = CInt(idlojaFicha)
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select codigo_insumo from gw_estoque_fichatecnica where excluido=0 And idloja='{idlojaFicha}' group by codigo_insumo", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            For ii As Long = 0 To dtConsulta.Rows.Count - 1
                SetAtualizaInsumo(CLng(dtConsulta.Rows(ii).Item("codigo_insumo")), idlojaFicha)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reprices every active row that uses codigoInsumoFicha as an ingredient and then recomputes
    ''' the affected recipes upward. EditaCustoProduto reads the product's current purchase price
    ''' and fator, so running this after those values change carries them into every recipe that
    ''' uses the product.
    ''' </summary>
    Public Sub SetAtualizaInsumo(codigoInsumoFicha As Long, idlojaFicha As Long)
        Try
            Dim dtConsulta = New DataTable()
            Dim dtConsultaInterna = New DataTable()
            Dim listaProdutos = New List(Of model_gw_estoque_fichatecnica)
            If idlojaFicha <= 0 Then Throw New Exception("Id da loja inválida!")
            If codigoInsumoFicha <= 0 Then Throw New Exception("Código insumo inválido!")
            funcoesCadastros.Produtos.IdLoja = CInt(idlojaFicha)

            'verifica se o produto faz parte de outra ficha
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select rendimento_receita,codigo_insumo,codigo_produtomaster,qtd,id from gw_estoque_fichatecnica where excluido=0 And idloja='{idlojaFicha}' and codigo_insumo='{codigoInsumoFicha}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            For ii As Long = 0 To dtConsulta.Rows.Count - 1
                ' The product lookup is set code, search, then read DadosGerais at once; the
                ' nested calls below run their own searches on the same funcoesCadastros.Produtos
                ' object and overwrite its IdLoja and DadosGerais.
                funcoesCadastros.Produtos.DadosGerais.CodigoProduto = CDbl(dtConsulta.Rows(ii).Item("codigo_insumo"))
                If funcoesCadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, False, False, "", False) Then
                    ' A plain ingredient (no ficha of its own) only needs its own row repriced.
                    ' When the ingredient is itself a recipe, every row of the master that uses it
                    ' is repriced and the master is recomputed, so sibling rows also pick up
                    ' current prices.
                    If funcoesCadastros.Produtos.DadosGerais.ContemFichaTecnica = False Then
                        EditaCustoProduto(CLng(dtConsulta.Rows(ii).Item("id")), idlojaFicha, CLng(dtConsulta.Rows(ii).Item("codigo_insumo")), CDbl(dtConsulta.Rows(ii).Item("qtd")))
                    Else
                        dtConsultaInterna = utilitarios.RealizaConecaoMysqlDataTable($"select rendimento_receita,codigo_insumo,codigo_produtomaster,qtd,id from gw_estoque_fichatecnica where excluido=0 And idloja='{idlojaFicha}' and codigo_produtomaster='{dtConsulta.Rows(ii).Item("codigo_produtomaster")}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                        If dtConsultaInterna.Rows.Count > 0 Then
                            For iiInterno As Integer = 0 To dtConsultaInterna.Rows.Count - 1
                                EditaCustoProduto(CLng(dtConsultaInterna.Rows(iiInterno).Item("id")), idlojaFicha, CLng(dtConsultaInterna.Rows(iiInterno).Item("codigo_insumo")), CDbl(dtConsultaInterna.Rows(iiInterno).Item("qtd")))
                            Next
                            SetAtualizaMaster(CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster")), idlojaFicha)
                        End If
                    End If
                End If
                ' Runs for every row whatever the lookup found, recomputing the using master and
                ' the recipes above it.
                SetAtualizaMaster(CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster")), idlojaFicha)
            Next
            ' Last comes the ingredient's own chain: its rows as a master, if it has any, are
            ' recomputed first, then its parents in order.
            SetAtualizaMaster(codigoInsumoFicha, idlojaFicha)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the stored cost of every active row of master codigo, then the master's margin. A
    ''' row whose ingredient is a recipe takes that recipe's current row total, so every sub-recipe
    ''' must be recomputed before its parent.
    ''' </summary>
    Private Sub AtualizaCustoMaster(codigo As Long, idlojaFicha As Long)
        Try
            Dim dtConsulta = New DataTable()
            Dim dtConsultaInterna = New DataTable()
            Dim custo As Double
            Dim custo_final As Double
            Dim precoVenda As Double
            Dim liquido As Double
            Dim dblCustoMontagem As Double
            Dim novoPercentualPrejuizo As Double
            Dim novoLiquido As Double
            If codigo <= 0 Then Throw New Exception("Código produto inválido!")
            If codigo = 6620288 Then
                codigo = 6620288
            End If
            funcoesCadastros.Produtos.IdLoja = CInt(idlojaFicha)
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select * from gw_estoque_fichatecnica where excluido=0 and idloja='{idlojaFicha}' and codigo_produtomaster='{codigo}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtConsulta.Rows.Count > 0 Then
                For ii As Long = 0 To dtConsulta.Rows.Count - 1
                    ' Without GROUP BY this aggregate returns a single row whose sum is NULL when
                    ' the ingredient has no active rows as a master. A NULL therefore marks a
                    ' plain ingredient, and a number marks a sub-recipe.
                    dtConsultaInterna = utilitarios.RealizaConecaoMysqlDataTable($"select sum(valor_custo) as valor_custo, fator from gw_estoque_fichatecnica where excluido=0 and idloja='{idlojaFicha}' and codigo_produtomaster='{dtConsulta.Rows(ii).Item("codigo_insumo")}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    If dtConsultaInterna.Rows.Count > 0 Then
                        If IsDBNull(dtConsultaInterna.Rows(0).Item("valor_custo")) = False Then
                            If CInt(dtConsulta.Rows(ii).Item("fator")) <= 0 Then
                                dtConsultaInterna.Rows(0).Item("valor_custo") = (dtConsultaInterna.Rows(0).Item("valor_custo") / (dtConsulta.Rows(ii).Item("fator") * 100)) * 100
                                ' Only the in-memory row changes, so the division below uses 1 for
                                ' this row; the stored fator is not rewritten.
                                dtConsulta.Rows(ii).Item("fator") = 1
                            End If
                            ' Worked example: the sub-recipe rows sum to 12.00 and this row has
                            ' fator 4 and qtd 2, so custo = 12 / 4 * 2 = 6.00. custo_final adds
                            ' the value passed through FormataMoedaBrasil with 6, while custo
                            ' stays unformatted until FormataMoedaMysql writes it with 4.
                            If CDbl(dtConsultaInterna.Rows(0).Item("valor_custo")) > 0 Then
                                custo_final += CDbl(utilitarios.FormataMoedaBrasil(CDec(((CDbl(dtConsultaInterna.Rows(0).Item("valor_custo")) / dtConsulta.Rows(ii).Item("fator")) * CDbl(dtConsulta.Rows(ii).Item("qtd")))), True, 6))
                                custo = CDbl((CDbl(dtConsultaInterna.Rows(0).Item("valor_custo")) / dtConsulta.Rows(ii).Item("fator")) * CDbl(dtConsulta.Rows(ii).Item("qtd")))
                            Else
                                ' A sub-recipe with a zero or negative total prices this row at 0
                                ' and adds nothing to custo_final.
                                custo = 0
                            End If
                        Else
                            ' A plain ingredient keeps the cost that EditaCustoProduto already
                            ' stored on the row.
                            custo_final += CDec(dtConsulta.Rows(ii).Item("valor_custo"))
                            custo = CDec(dtConsulta.Rows(ii).Item("valor_custo"))
                        End If
                    Else
                        custo_final += CDec(dtConsulta.Rows(ii).Item("valor_custo"))
                        custo = CDec(dtConsulta.Rows(ii).Item("valor_custo"))
                    End If
                    ' Each row's cost is written back, so when this master is itself a sub-recipe,
                    ' its parent's next AtualizaCustoMaster reads the new total.
                    utilitarios.RealizaConecaoMysqlDataTable($"update gw_estoque_fichatecnica set valor_custo='{utilitarios.FormataMoedaMysql(custo, 4, True)}' where id='{dtConsulta.Rows(ii).Item("id")}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                Next
                funcoesCadastros.Produtos.DadosGerais.CodigoProduto = codigo
                precoVenda = 0
                liquido = 0
                If funcoesCadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, False, False, "", False) Then
                    precoVenda = funcoesCadastros.Produtos.DadosGerais.PrecoVenda
                End If
                ' Worked example: with a sale price of 20.00 and row costs of 6.00 and 3.50,
                ' novoLiquido = 20 - 9.5 = 10.50. If the product lookup fails, precoVenda stays 0
                ' and the margin becomes minus custo_final.
                novoLiquido = precoVenda - custo_final
                ' All of the master's rows are zeroed first, and then the price and margin are
                ' written only to the first row read, so a sum over the master's rows counts them
                ' once.
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_estoque_fichatecnica set preco_venda='{utilitarios.FormataMoedaMysql(0.0, 2, True)}',liquido='{utilitarios.FormataMoedaMysql(0.0, 2, True)}',valor_bruto='{utilitarios.FormataMoedaMysql(0.0, 2, True)}' where excluido=0 and idloja='{idlojaFicha}' and codigo_produtomaster='{codigo}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                utilitarios.RealizaConecaoMysqlDataTable($"update gw_estoque_fichatecnica set preco_venda='{utilitarios.FormataMoedaMysql(precoVenda, 2, True)}',liquido='{utilitarios.FormataMoedaMysql(novoLiquido, 2, True)}' where excluido=0 and idloja='{idlojaFicha}' and codigo_produtomaster='{codigo}' and id='{dtConsulta.Rows(0).Item("id")}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes codigoMaster and then every recipe above it. The qtdMaster of 0 only affects
    ''' qtdAlterada, which this method does not read.
    ''' </summary>
    Public Sub SetAtualizaMaster(codigoMaster As Long, idlojaFicha As Long)
        Try
            Dim listaConsulta As List(Of model_gw_estoque_fichatecnica) = ObterTodosMaster(codigoMaster, 0, idlojaFicha, True)
            If listaConsulta.Count > 0 Then
                For ii As Long = 0 To listaConsulta.Count - 1
                    ' The list runs from codigoMaster outward, so this walks it in order:
                    ' codigoMaster is processed first and the outermost recipe last.
                    AtualizaCustoMaster(listaConsulta.Item(CInt(ii)).codigo_produtomaster, idlojaFicha)
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates a whole store by running the per-master chain for each distinct master in
    ''' ascending code order. A parent whose code sorts before its sub-recipe is recomputed again
    ''' after that sub-recipe whenever it lies on the chain ObterTodosMaster returns for the
    ''' sub-recipe.
    ''' </summary>
    Public Sub SetAtualizaMaster(idlojaFicha As Long)
        Try
            Dim dtConsulta = New DataTable()
            If idlojaFicha <= 0 Then Throw New Exception("Id da loja inválida!")
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select codigo_produtomaster from gw_estoque_fichatecnica where excluido=0 and idloja='{idlojaFicha}' group by codigo_produtomaster order by codigo_produtomaster asc", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            For ii As Long = 0 To dtConsulta.Rows.Count - 1
                SetAtualizaMaster(CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster")), idlojaFicha)
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Walks upward from codigoMaster through the recipes that use it. The result is the start
    ''' entry (when adicionarPrincipal is set) followed by each parent that has a ficha. Example
    ''' with qtdMaster 3, X used with qtd 0.5 in Y, and Y used with qtd 2 in Z: X(qtd 3), Y(qtd 0.5,
    ''' qtdAlterada 1.5), Z(qtd 2, qtdAlterada 0.5 * 2 = 1). After each link, qtdMaster becomes that
    ''' row's own qtd, not the running product.
    ''' </summary>
    Public Function ObterTodosMaster(codigoMaster As Long, qtdMaster As Double, idlojaFicha As Long, Optional adicionarPrincipal As Boolean = True) As List(Of model_gw_estoque_fichatecnica)
        Try
            Dim dtConsulta = New DataTable()
            Dim listaConsulta As New List(Of model_gw_estoque_fichatecnica)
            Dim continuaBuscando = False
            Dim contadorSeguranca = 0 'essa variável serve para o contador pois em determinadas situações dá um loop infinito
            funcoesCadastros.Produtos.IdLoja = CInt(idlojaFicha)
            If adicionarPrincipal Then listaConsulta.Add(New model_gw_estoque_fichatecnica With {.codigo_produtomaster = codigoMaster, .qtd = qtdMaster})
            ' continuaBuscando = False means keep walking. Each row sets it True and a qualifying
            ' parent resets it, so a new pass runs only if the last row of the pass qualified, and
            ' it starts from that row's parent.
            While continuaBuscando = False
                ' GROUP BY codigo_produtomaster yields one row per parent recipe, even when the
                ' ingredient appears on several of its rows.
                dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select codigo_insumo,codigo_produtomaster,qtd,id from gw_estoque_fichatecnica where excluido=0 and idloja='{idlojaFicha}' and codigo_insumo='{codigoMaster}' group by codigo_produtomaster", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                If dtConsulta.Rows.Count > 0 Then
                    For ii As Long = 0 To dtConsulta.Rows.Count - 1
                        continuaBuscando = True
                        funcoesCadastros.Produtos.DadosGerais.CodigoProduto = CDbl(dtConsulta.Rows(ii).Item("codigo_produtomaster"))
                        If funcoesCadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, False, False, "", False) Then
                            ' A parent that the lookup does not find, or that has no ficha, is
                            ' neither listed nor followed.
                            If funcoesCadastros.Produtos.DadosGerais.ContemFichaTecnica Then
                                listaConsulta.Add(New model_gw_estoque_fichatecnica() With {.codigo_produtomaster = CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster")), .qtdAlterada = qtdMaster * CDec(dtConsulta.Rows(ii).Item("qtd")), .qtd = CDec(dtConsulta.Rows(ii).Item("qtd")), .id = CLng(dtConsulta.Rows(ii).Item("id"))})
                                qtdMaster = CDbl(dtConsulta.Rows(ii).Item("qtd"))
                                codigoMaster = CLng(dtConsulta.Rows(ii).Item("codigo_produtomaster"))
                                continuaBuscando = False
                            End If
                        End If
                    Next
                Else
                    Exit While
                End If
                contadorSeguranca += 1
                ' Each pass adds a link, so recipes that contain each other would keep extending
                ' the list; the counter stops the walk after 501 passes with whatever the list
                ' holds.
                If contadorSeguranca > 500 Then continuaBuscando = True
            End While
            Return listaConsulta
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prices one row from the ingredient's product: unit cost = purchase price / fator, passed
    ''' through FormataMoedaBrasil with 4, then multiplied by quantidade. For example, price 10.00,
    ''' fator 4 and quantidade 0.5 give 2.50 per unit and a valor_custo of 1.25. A purchase price of
    ''' 0 leaves valor_custo at 0, and a failed lookup writes zero prices with fator 1.
    ''' </summary>
    Private Function EditaCustoProduto(idFicha As Long, idlojaFicha As Long, codigo As Long, quantidade As Double) As Double
        Try
            funcoesCadastros.Produtos.IdLoja = CInt(idlojaFicha)
            funcoesCadastros.Produtos.DadosGerais.CodigoProduto = codigo
            Dim precoCompra As Double = 0
            Dim precoVenda As Double = 0
            Dim liquido As Double = 0
            Dim valorCusto As Double = 0
            Dim fator As Double = 1
            funcoesCadastros.Produtos.DadosGerais.PrecoCompra = 0
            If funcoesCadastros.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.SERVIDOR, True, False, False, False, "", False) Then
                precoCompra = funcoesCadastros.Produtos.DadosGerais.PrecoCompra
                precoVenda = funcoesCadastros.Produtos.DadosGerais.PrecoVenda
                valorCusto = 0
                fator = funcoesCadastros.Produtos.DadosGerais.Fator
                If precoCompra > 0 Then
                    precoCompra = CDbl(utilitarios.FormataMoedaBrasil(CDec(precoCompra / fator), True, 4))
                    valorCusto = CDbl(utilitarios.FormataMoedaBrasil(CDec(precoCompra * quantidade), True, 4))
                End If
                liquido = precoVenda - valorCusto
            End If
            ' The row's preco_venda and liquido are reset to 0; the next AtualizaCustoMaster of
            ' its master writes the price and margin back onto the master's first row.
            utilitarios.RealizaConecaoMysqlDataTable($"update gw_estoque_fichatecnica set preco_compra='{utilitarios.FormataMoedaMysql(precoCompra, 4, True)}',valor_custo='{utilitarios.FormataMoedaMysql(valorCusto, 4, True)}',fator='{utilitarios.FormataMoedaMysql(fator, 2, True)}',preco_venda='{0}',liquido=0 where id='{idFicha}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            Return valorCusto
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function RetornaTodosOsInsumos(codigoMasterFicha As Long, idLojaFicha As Long, qtdPrincipal As Double) As String
        Try
            Dim dtConsulta = New DataTable()
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select * from gw_estoque_fichatecnica where excluido=0 and idloja='{idLojaFicha}' and codigo_produtomaster='{codigoMasterFicha}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            For ii As Long = 0 To dtConsulta.Rows.Count - 1
            Next
            Return ""
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the summed valor_custo of the configured master's active rows. Return Nothing in a
    ''' Decimal function yields 0, so a product with no rows and one whose rows cost nothing both
    ''' return 0.
    ''' </summary>
    Public Function ObterCustoFichaTecnica() As Decimal
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoProduto <= 0 Then Throw New Exception("Código do produto não foi informado!")
            Dim dtConsulta = New DataTable()
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select sum(valor_custo) as total from gw_estoque_fichatecnica where excluido=0 and idloja='{_idLoja}' and codigo_produtomaster='{_codigoProduto}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtConsulta.Rows.Count > 0 Then
                If IsDBNull(dtConsulta.Rows(0).Item("total")) = False Then
                    Return CDec(dtConsulta.Rows(0).Item("total"))
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns every active row of the master set in IdLoja and CodigoProduto, with no module
    ''' filtering.
    ''' </summary>
    Public Function CarregaDadosFichaTecnica() As DataTable
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoProduto <= 0 Then Throw New Exception("Código do produto não foi informado!")
            Return utilitarios.RealizaConecaoMysqlDataTable($"select * from gw_estoque_fichatecnica where excluido=0 and idloja='{_idLoja}' and codigo_produtomaster='{_codigoProduto}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the rows valid in every module (all four module flags 0) plus, through the appended
    ''' OR clause, the rows flagged for modulo. For example, DELIVERY returns the general rows and
    ''' those with modulo_delivery=1; an unknown modulo leaves querySQL empty, so only the general
    ''' rows come back.
    ''' </summary>
    Public Function CarregaDadosFichaTecnica(modulo As String, codigo As Long, idlojaFicha As Long) As DataTable
        Try
            Dim querySQL As String = ""
            Dim querySQL2 As String = ""
            If idlojaFicha <= 0 Then Throw New Exception("Id da loja não informado!")
            If codigo <= 0 Then Throw New Exception("Código do produto não foi informado!")
            ' Option Compare Text makes these Case matches ignore letter case, so mesa selects the
            ' MESA clause.
            Select Case modulo
                Case "MESA"
                    querySQL = " or (excluido=0 and idloja='" & idlojaFicha & "' and codigo_produtomaster='" & codigo & "' and modulo_mesa=1)"
                Case "CARTAO"
                    querySQL = " or (excluido=0 and idloja='" & idlojaFicha & "' and codigo_produtomaster='" & codigo & "' and modulo_cartao=1)"
                Case "DELIVERY"
                    querySQL = " or (excluido=0 and idloja='" & idlojaFicha & "' and codigo_produtomaster='" & codigo & "' and modulo_delivery=1)"
                Case "BALCAO"
                    querySQL = " or (excluido=0 and idloja='" & idlojaFicha & "' and codigo_produtomaster='" & codigo & "' and modulo_balcao=1)"
            End Select
            querySQL2 = "excluido=0 and idloja='" & idlojaFicha & "' and codigo_produtomaster='" & codigo & "' and modulo_balcao=0 and modulo_mesa=0 and modulo_cartao=0 and modulo_delivery=0"
            Return utilitarios.RealizaConecaoMysqlDataTable("Select * from gw_estoque_fichatecnica where " & querySQL2 & querySQL, CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the configured master has at least one active row with a non-NULL cost,
    ''' and Valor_custo then holds the sum. Clearing it to 0 first means a False result never leaves
    ''' the previous product's total behind.
    ''' </summary>
    Public Function VerificaProdutoComFichaTecnica() As Boolean
        Try
            _valor_custo = Nothing
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If _codigoProduto <= 0 Then Throw New Exception("Código do produto não foi informado!")
            Dim dtConsulta = New DataTable()
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable($"select sum(valor_custo) as valor_custo from gw_estoque_fichatecnica where excluido=0 and idloja='{_idLoja}' and codigo_produtomaster='{_codigoProduto}'", CytaRio.TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtConsulta.Rows.Count > 0 Then
                If IsDBNull(dtConsulta.Rows(0).Item("valor_custo")) = False Then
                    _valor_custo = CDec(dtConsulta.Rows(0).Item("valor_custo"))
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
