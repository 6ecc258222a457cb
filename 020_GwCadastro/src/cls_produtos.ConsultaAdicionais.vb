' Loads the product lists for the store's special products (combo, hamburger, pizza, whole) and
' exports the rows of their setup tables that are pending export. It also detects which special
' kinds the store sells, lists the products of a subgroup and looks up add-ons, recurring services
' and pizza slice counts. The methods share instance state: DadosGerais supplies the product code
' and group names, and _idLoja identifies the store. CarregaCadastroProdutosVendas leaves its
' result in _dtProdutos, which is read straight after each call, and results land in
' _dtProdutosAdicionais, _dtProdutosObrigatorios and _dtProdutosPesquisa. Most Try blocks rethrow
' as a plain Exception carrying only the message. Text comparison makes checks such as <> ""
' case-insensitive.
Option Compare Text

Imports GwEnum
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class cls_produtos

    ''' <summary>
    ''' Makes a value fit inside a single-quoted MySQL literal by doubling backslashes and single
    ''' quotes, e.g. O'Neil\x becomes O''Neil\\x. Nothing is returned unchanged. Store ids and
    ''' numeric codes are concatenated into the queries directly and do not pass through here.
    ''' </summary>
    Private Shared Function EscapaValorSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Refreshes the current product with PesquisaProdutoVendaPeloCodigoProduto before reading
    ''' DadosGerais.GrupoAdicional, and returns False if that lookup fails. It then loads every
    ''' add-on code of that group, in ordem_app order, as a full product row and gathers the rows in
    ''' _dtProdutosAdicionais.
    ''' </summary>
    Public Function CarregaProdutoAdicionais(opcaoProduto As OpcaoProdutosEspeciais) As Boolean
        Try
            Dim dtProdutos As New DataTable

            If Not PesquisaProdutoVendaPeloCodigoProduto() Then Return False
            If IsNothing(_dtProdutosAdicionais) Then _dtProdutosAdicionais = New DataTable
            ' Clearing the rows but keeping the table means each call starts with an empty list
            ' instead of adding to the previous product's add-ons.
            If Not IsNothing(_dtProdutosAdicionais) Then _dtProdutosAdicionais.Rows.Clear()

            ' The four product kinds run the same query. When the group is empty, or for RODIZIO,
            ' dtProdutos stays the empty table from above, the loop does not run, and the method
            ' returns True with no add-ons.
            Select Case opcaoProduto
                Case OpcaoProdutosEspeciais.COMBO
                    If DadosGerais.GrupoAdicional <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto_adicional from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoAdicional) & "' order by ordem_app asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.HAMBURGUER
                    If DadosGerais.GrupoAdicional <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto_adicional from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoAdicional) & "' order by ordem_app asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.PIZZA
                    If DadosGerais.GrupoAdicional <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto_adicional from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoAdicional) & "' order by ordem_app asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.INTEIRO
                    If DadosGerais.GrupoAdicional <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_produto_adicional from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoAdicional) & "' order by ordem_app asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.RODIZIO
            End Select

            ' Each add-on code costs one product load. For codes 10 and 12, two loads run and
            ' their rows are merged in that order, so the ordem_app ordering carries into the
            ' result.
            For cont As Integer = 0 To dtProdutos.Rows.Count - 1
                Me.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, CStr(dtProdutos.Rows(cont).Item("codigo_produto_adicional")), False, False, True, True, Enuns.OrdenacaoCadastrosGerais.ORDENACAO_MANUAL, False, False)

                ' A code with no matching sale product leaves _dtProdutos empty and is skipped
                ' silently.
                If _dtProdutos.Rows.Count > 0 Then
                    If Not IsNothing(_dtProdutosAdicionais) Then
                        _dtProdutosAdicionais.Merge(_dtProdutos)
                    Else
                        _dtProdutosAdicionais = _dtProdutos
                    End If
                End If
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the list of required choices (gw_produto_selecao_app) for the current product's
    ''' GrupoObrigatorio. Each entry gets one row carrying a check flag, the product's main fields
    ''' and the selection title.
    ''' </summary>
    Public Function CarregaProdutosObrigatorios(opcaoProduto As OpcaoProdutosEspeciais) As Boolean
        Try
            Dim dtProdutos As New DataTable

            If IsNothing(_dtProdutosObrigatorios) Then _dtProdutosObrigatorios = New DataTable
            ' The schema is rebuilt and the rows cleared before the product lookup. A call that
            ' returns False therefore still leaves an empty table with the eight expected columns.
            _dtProdutosObrigatorios.Columns.Clear()
            _dtProdutosObrigatorios.Columns.Add("check", GetType(Integer))
            _dtProdutosObrigatorios.Columns.Add("codigo", GetType(Double))
            _dtProdutosObrigatorios.Columns.Add("descricao", GetType(String))
            _dtProdutosObrigatorios.Columns.Add("grupo", GetType(String))
            _dtProdutosObrigatorios.Columns.Add("subgrupo", GetType(String))
            _dtProdutosObrigatorios.Columns.Add("valor_venda", GetType(Double))
            _dtProdutosObrigatorios.Columns.Add("und_venda", GetType(String))
            _dtProdutosObrigatorios.Columns.Add("titulo", GetType(String))
            _dtProdutosObrigatorios.Rows.Clear()

            If Not PesquisaProdutoVendaPeloCodigoProduto() Then Return False

            ' Same branching as the add-on load: an empty GrupoObrigatorio or RODIZIO yields no
            ' rows and a True result.
            Select Case opcaoProduto
                Case OpcaoProdutosEspeciais.COMBO
                    If DadosGerais.GrupoObrigatorio <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_sub,titulo from gw_produto_selecao_app where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoObrigatorio) & "' order by ordem_item asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.HAMBURGUER
                    If DadosGerais.GrupoObrigatorio <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_sub,titulo from gw_produto_selecao_app where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoObrigatorio) & "' order by ordem_item asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.PIZZA
                    If DadosGerais.GrupoObrigatorio <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_sub,titulo from gw_produto_selecao_app where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoObrigatorio) & "' order by ordem_item asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.INTEIRO
                    If DadosGerais.GrupoObrigatorio <> "" Then
                        dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select codigo_sub,titulo from gw_produto_selecao_app where excluido=0 and idloja='" & _idLoja & "' and grupo='" & EscapaValorSql(DadosGerais.GrupoObrigatorio) & "' order by ordem_item asc", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
                    End If
                Case OpcaoProdutosEspeciais.RODIZIO
            End Select

            For cont As Integer = 0 To dtProdutos.Rows.Count - 1
                ' The call differs from the add-on load only in its third argument.
                Me.CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, CStr(dtProdutos.Rows(cont).Item("codigo_sub")), True, False, True, True, Enuns.OrdenacaoCadastrosGerais.ORDENACAO_MANUAL, False, False)

                If _dtProdutos.Rows.Count > 0 Then
                    ' Only the first row of _dtProdutos is used. The check column starts at 0 and
                    ' titulo comes from the selection row, not the product. For example, selection
                    ' row (codigo_sub 15, titulo "Bebida") yields (0, codigo, descricao, grupo,
                    ' subgrupo, valor_venda, und_venda, "Bebida").
                    _dtProdutosObrigatorios.Rows.Add(0, _dtProdutos.Rows(0)("codigo"), _dtProdutos.Rows(0)("descricao"), _dtProdutos.Rows(0)("grupo"), _dtProdutos.Rows(0)("subgrupo"), _dtProdutos.Rows(0)("valor_venda"), _dtProdutos.Rows(0)("und_venda"), dtProdutos.Rows(cont)("titulo"))
                End If
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every column of the store's selection rows flagged pendente_exportacao=1, with no
    ''' excluido filter, so rows marked deleted are included.
    ''' </summary>
    Public Function CarregaProdutosObrigatoriosGerenciadorWeb(idLojaEnvio As Long) As DataTable
        Try
            Dim dtProdutos As New DataTable
            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_selecao_app where idloja='" & idLojaEnvio & "' and pendente_exportacao=1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            ' The result is named after its source table, which tells the four export results
            ' apart when they are combined or serialized.
            dtProdutos.TableName = "gw_produto_selecao_app"

            Return dtProdutos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same export pattern for the add-on table: all pending rows of the store, deleted ones
    ''' included.
    ''' </summary>
    Public Function CarregaProdutosAdicionaisGerenciadorWeb(idLojaEnvio As Long) As DataTable
        Try
            Dim dtProdutos As New DataTable
            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_adicionais_ecommerce where idloja='" & idLojaEnvio & "' and pendente_exportacao=1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            dtProdutos.TableName = "gw_produto_adicionais_ecommerce"

            Return dtProdutos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same export pattern for the pizza subgroup table.
    ''' </summary>
    Public Function CarregaProdutosPizzaGerenciadorWeb(idLojaEnvio As Long) As DataTable
        Try
            Dim dtProdutos As New DataTable
            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_pizza_subgrupo where idloja='" & idLojaEnvio & "' and pendente_exportacao=1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            dtProdutos.TableName = "gw_produto_pizza_subgrupo"

            Return dtProdutos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same export pattern for the combo table.
    ''' </summary>
    Public Function CarregaProdutosComboGerenciadorWeb(idLojaEnvio As Long) As DataTable
        Try
            Dim dtProdutos As New DataTable
            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_combo where idloja='" & idLojaEnvio & "' and pendente_exportacao=1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            dtProdutos.TableName = "gw_combo"

            Return dtProdutos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets DadosGerais.Pizza, Combo and Hamburguer when the licensed store has at least one
    ''' active, priced, non-service product with pizza, combo or montagem set. The store id comes
    ''' from the first client of the loaded licence, not from _idLoja.
    ''' </summary>
    Public Function VerificaProdutosMontados() As Boolean
        Try
            Dim dtProdutos As New DataTable

            If Not licenca.ObterDadosLicenca() Then Throw New Exception("Não foi possível selecionar os dados da licença!")

            ' limit 0,1 makes each query a cheap existence check. The flags are only ever set to
            ' True here, so a True from an earlier call is not reset when the product no longer
            ' exists.
            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and desativado=0 and valor_venda>0 and servico=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and pizza=1 limit 0,1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtProdutos.Rows.Count > 0 Then DadosGerais.Pizza = True

            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and desativado=0 and valor_venda>0 and servico=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and combo=1 limit 0,1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtProdutos.Rows.Count > 0 Then DadosGerais.Combo = True

            dtProdutos = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and desativado=0 and valor_venda>0 and servico=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and montagem=1 limit 0,1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
            If dtProdutos.Rows.Count > 0 Then DadosGerais.Hamburguer = True

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the products of DadosGerais.SubGrupo for _idLoja into _dtProdutosPesquisa.
    ''' </summary>
    Public Function CarregaProdutosPeloSubGrupo(Optional localConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR,
                                                 Optional ordenacao As OrdenacaoProduto = OrdenacaoProduto.ORDENACAO_MANUAL,
                                                 Optional ByVal aceitaPrecoZero As Boolean = False,
                                                 Optional ByVal exibirProdutoEstoque As Boolean = False,
                                                 Optional incluirServico As Boolean = False) As Boolean

        Try
            Dim sqlOrdenacaoSelect As String = ""
            Dim sqlPrecoZero As String = " and valor_venda>0 "
            ' With the defaults, the filter fragments are " and nao_visualizar=0 ", " and
            ' valor_venda>0 " and " and servico=0", with ordering by ordem_produto.
            Dim sqlExibirProdEstoque As String = IIf(exibirProdutoEstoque, "", " and nao_visualizar=0 ")

            If aceitaPrecoZero Then sqlPrecoZero = " "

            ' The table is replaced before validation, so a call that throws leaves an empty table
            ' rather than the previous results.
            _dtProdutosPesquisa = New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da empresa não foi informado!")

            Select Case ordenacao
                Case OrdenacaoProduto.CODIGO
                    sqlOrdenacaoSelect = " order by codigo asc"
                Case OrdenacaoProduto.DESCRICAO
                    sqlOrdenacaoSelect = " order by descricao asc"
                Case OrdenacaoProduto.ORDENACAO_MANUAL
                    sqlOrdenacaoSelect = " order by ordem_produto asc"
                ' Manual and cashier ordering share the same column. Any other option throws
                ' before a query is sent.
                Case OrdenacaoProduto.ORDENACAO_MANUAL_CAIXA
                    sqlOrdenacaoSelect = " order by ordem_produto asc"
                Case Else
                    Throw New Exception("Ordenação não homologada!")
            End Select

            _dtProdutosPesquisa = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and desativado=0 " & sqlExibirProdEstoque & " and idloja='" & _idLoja & "'" & sqlPrecoZero & IIf(incluirServico, "", " and servico=0") & " and subgrupo='" & EscapaValorSql(DadosGerais.SubGrupo) & "'" & sqlOrdenacaoSelect, localConexao, "", "evrafen")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks that codigoAdicional is a non-deleted add-on of grupoAdicional for the licensed
    ''' store; licence data must already be loaded for Cliente(0). On a match it makes that code the
    ''' current product, stores its qtd_maxima, and returns whatever the product lookup returns.
    ''' Otherwise it returns False without touching DadosGerais.
    ''' </summary>
    Public Function AdicionaisPesquisa(codigoAdicional As Long, grupoAdicional As String) As Boolean
        Try
            Dim dtProduto As New DataTable

            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto_adicional='" & codigoAdicional & "' and grupo='" & EscapaValorSql(grupoAdicional) & "'", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")

            If dtProduto.Rows.Count > 0 Then
                Me.DadosGerais.CodigoProduto = codigoAdicional
                ' If several rows match, only the first row's maximum is used.
                Me.DadosGerais.AdicionalQtdMaximaTitulo = dtProduto.Rows(0)("qtd_maxima")
                Return Me.PesquisaProdutoVendaPeloCodigoProduto()
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the store's non-deleted products flagged servico_gw=1 and gw_cobrado=1. There is no
    ''' desativado filter, so inactive services are included.
    ''' </summary>
    Public Function GetServicosRecorrentes(idLoja As Long) As DataTable

        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & idLoja & "' and servico_gw =1 and gw_cobrado=1", TipoConexaoBancoDados.SERVIDOR, "", "evrafen")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Synchronous wrapper that blocks on the asynchronous lookup until it finishes. Its defaults
    ''' accept a zero price, as the add-on and required-choice loads rely on by calling it without
    ''' arguments.
    ''' </summary>
    Public Function PesquisaProdutoVendaPeloCodigoProduto(Optional localConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR,
                                              Optional aceitarPrezoZero As Boolean = True,
                                              Optional somenteProdutoDeVenda As Boolean = True,
                                              Optional somenteConsultaPeloCampoCodigo As Boolean = False,
                                              Optional carregarProdutoDesativado As Boolean = False,
                                              Optional tabelaPreco As String = "",
                                              Optional produtoServico As Boolean = False) As Boolean
        Try
            ' GetResult rethrows the task's own exception rather than an AggregateException, and
            ' the catch below then reduces it to its message.
            Return PesquisaProdutoVendaPeloCodigoProdutoAsyncronica(localConexao, aceitarPrezoZero, somenteProdutoDeVenda, somenteConsultaPeloCampoCodigo, carregarProdutoDesativado, tabelaPreco, produtoServico).GetAwaiter.GetResult
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Blocking wrapper over the asynchronous slice-count lookup for a pizza assembly group, with
    ''' the same error handling as above.
    ''' </summary>
    Public Function ObterQtdPedacoPizzaPeloGrupo(grupoMontagemPizza As String) As Integer
        Try
            Return ObterQtdPedacoPizzaPeloGrupoAsyncronica(grupoMontagemPizza).GetAwaiter.GetResult
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
