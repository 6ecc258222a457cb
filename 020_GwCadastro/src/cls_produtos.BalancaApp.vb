' Exports scale-ready product lists and loads the grouping data (combos, pizza subgroups, required
' and optional add-ons) that the app screens use. Every method reads or writes MySQL through
' utilitarios.RealizaConecaoMysqlDataTable, building SQL by concatenation and filtering by the
' store id in _idLoja, which must be set first. The App loaders share one pattern: for each
' grouping row they call CarregaCadastroProdutosVendas and then read the shared _dtProdutos and
' ProdutoApp, so those calls must stay strictly sequential. Option Compare Text makes string
' comparisons such as "combo" or "1" case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Web.Script.Serialization
Imports GwApiRest.ksClass.Utils
Imports GwArquivosExternos.ArquivosExternos
Imports MireVel
Imports GwEnum
Imports GwLicenca
Imports CytaRio
Imports RestSharp
Imports System.Net.Http
Imports System.Windows.Forms


Partial Public Class cls_produtos

#Region "EXPORTAR BALANÇA"
    ''' <summary>
    ''' Builds the whole file in memory, one fixed-width line per product. Only the TOLEDO_MGV5
    ''' layout is produced; any other value returns an empty string after still loading and looping
    ''' over the products.
    ''' </summary>
    Public Function GerarArquivoDeItensBalanca(VersaoArquivo As OpcaoExportacaoBalancaEnum) As String
        Try
            Dim retorno As String = ""
            Dim dtProdutosExportacao As New DataTable

            ' Both checks come before the query because the loop later reads licenca.Cliente(0),
            ' which is only usable once the licence data has loaded.
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possivel obter dados da loja selecionada!")
            End If

            ' The query already limits rows to scale products that are not deleted, not services,
            ' priced above zero and coded below 999999, which keeps each code within the six-digit
            ' field written below.
            dtProdutosExportacao = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto WHERE idloja='" & _idLoja & "' AND excluido=0 AND servico=0 AND valor_venda>0 AND codigo<999999 AND produto_balanca=1", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

            If dtProdutosExportacao.Rows.Count > 0 Then
                For i As Integer = 0 To dtProdutosExportacao.Rows.Count - 1

                    ' Products flagged nao_visualizar are still exported when producao is anything
                    ' other than "0"; only hidden non-production items are skipped.
                    If dtProdutosExportacao.Rows(i)("nao_visualizar") = "1" Then
                        If dtProdutosExportacao.Rows(i)("producao") = "0" Then
                            Continue For
                        End If
                    End If

                    ' UnidadeCadastro is shared state, so unit and store are reset on every row
                    ' before VerificaUnidadeFracionada is asked about this product's unit.
                    UnidadeCadastro.Unidade = dtProdutosExportacao.Rows(i)("und_venda")
                    UnidadeCadastro.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                    Select Case VersaoArquivo
                        Case OpcaoExportacaoBalancaEnum.TOLEDO_MGV5

                            ' Fields in order: department, label code (both default to "01" when
                            ' not numeric), a one-character flag ("0" when the unit is fractional,
                            ' "1" otherwise), code, price, shelf-life days, description split into
                            ' two 25-character halves, and the recipe with CRLFs removed, cut into
                            ' five 50-character blocks covering its first 250 characters. For the
                            ' price, dots become commas and every comma is then dropped, so
                            ' formatted text like 1.234,50 ends up as 123450.
                            retorno &= PreparaLinhaNoArquivoTexto(CStr(IIf(IsNumeric(dtProdutosExportacao.Rows(i)("codigo_departamento")), dtProdutosExportacao.Rows(i)("codigo_departamento"), "01")), 2, "0", True) &
                                                PreparaLinhaNoArquivoTexto(CStr(IIf(IsNumeric(dtProdutosExportacao.Rows(i)("codigo_etiqueta")), dtProdutosExportacao.Rows(i)("codigo_etiqueta"), "01")), 2, "0", True) &
                                                IIf(UnidadeCadastro.VerificaUnidadeFracionada(), "0", "1") &
                                                PreparaLinhaNoArquivoTexto(Mid(dtProdutosExportacao.Rows(i)("codigo"), 1, 6), 6, "0", True) &
                                                PreparaLinhaNoArquivoTexto(Replace(Replace(utilitarios.FormataMoedaBrasil(CDec(dtProdutosExportacao.Rows(i)("valor_venda")), True, 2), ".", ","), ",", ""), 6, "0", True) &
                                                PreparaLinhaNoArquivoTexto(Mid(dtProdutosExportacao.Rows(i)("dias_vencimento"), 1, 3), 3, "0", True) &
                                                PreparaLinhaNoArquivoTexto(Mid(dtProdutosExportacao.Rows(i)("descricao"), 1, 25), 25, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(dtProdutosExportacao.Rows(i)("descricao"), 26, 25), 25, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(Replace(dtProdutosExportacao.Rows(i)("receita_produto"), vbCrLf, ""), 1, 50), 50, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(Replace(dtProdutosExportacao.Rows(i)("receita_produto"), vbCrLf, ""), 51, 50), 50, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(Replace(dtProdutosExportacao.Rows(i)("receita_produto"), vbCrLf, ""), 101, 50), 50, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(Replace(dtProdutosExportacao.Rows(i)("receita_produto"), vbCrLf, ""), 151, 50), 50, " ", False) &
                                                PreparaLinhaNoArquivoTexto(Mid(Replace(dtProdutosExportacao.Rows(i)("receita_produto"), vbCrLf, ""), 201, 50), 50, " ", False) &
                                                vbCrLf

                    End Select


                Next
            End If
            Return retorno
        Catch ex As Exception
            ' Wrapping in a new Exception passes only the message on to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Asks the user for a folder, writes the generated text there and returns True; returns False
    ''' when the dialog is cancelled or any step fails, with the error logged instead of thrown.
    ''' </summary>
    Public Function ExportarDadosBalanca(Optional VersaoArquivo As OpcaoExportacaoBalancaEnum = OpcaoExportacaoBalancaEnum.TOLEDO_MGV5) As Boolean
        Try
            Dim form As New FolderBrowserDialog
            Dim caminho As String = ""
            Dim arquivo As String = ""

            If VersaoArquivo = OpcaoExportacaoBalancaEnum.TOLEDO_MGV5 Then
                arquivo = "\TXITENS.txt"
            End If

            form.ShowNewFolderButton = True
            If form.ShowDialog() = DialogResult.OK Then
                caminho = form.SelectedPath
                ' A previous export in the same folder is removed, so the file only ever holds the
                ' current product list.
                If File.Exists(caminho & arquivo) Then
                    File.Delete(caminho & arquivo)
                End If

                Using streamReader As System.IO.StreamWriter = New System.IO.StreamWriter(caminho & arquivo)
                    ' The content is generated completely before anything is written, so a failure
                    ' during generation leaves an empty file rather than a partial list.
                    streamReader.Write(GerarArquivoDeItensBalanca(VersaoArquivo))
                    streamReader.Close()
                End Using

                Return True
            End If
            Return False

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.CADASTROS, True)
            Return False
        End Try
    End Function
#End Region

#Region "ITENS MONTAGEM"
    ''' <summary>
    ''' Applies DadosGerais.ComboTituloOrdenacao to both ordering columns of every live combo row
    ''' that has the current title and category, then returns the id of the first match.
    ''' </summary>
    Public Function GravaOrdemComboMontagem() As Integer
        Try
            Dim dtCombos As New DataTable

            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.ComboTitulo = "" Then Throw New Exception("Título não informado!")
            If DadosGerais.ComboCategoria = "" Then Throw New Exception("Categoria não informada!")

            ' Backslashes are doubled before single quotes are doubled, so text like a\'b goes
            ' into the SQL literal as a\\''b.
            dtCombos = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_combo WHERE idloja='" & _idLoja & "' AND titulo='" & Replace(Replace(DadosGerais.ComboTitulo, "\", "\\"), "'", "''") & "' AND nome_categoria='" & Replace(Replace(DadosGerais.ComboCategoria, "\", "\\"), "'", "''") & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtCombos.Rows.Count > 0 Then
                For i As Integer = 0 To dtCombos.Rows.Count - 1
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_combo SET ordenacao='" & DadosGerais.ComboTituloOrdenacao & "',ordem_item='" & DadosGerais.ComboTituloOrdenacao & "' WHERE id='" & dtCombos.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
                Next
            End If

            ' When no combo row matches, Rows(0) raises an error, which reaches the caller as an
            ' exception carrying that message.
            Return dtCombos.Rows(0)("id")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets the order of one combo row by its id alone; the store id is only checked for being set
    ''' and is not part of the update filter.
    ''' </summary>
    Public Sub GravarOrdemItemMontagem(idItem As Integer, ordem As Integer)
        Try
            If _idLoja <= 0 Then Throw New Exception("Não foi possível gravar ordenação do ítem de montagem. Id da loja não informado!")

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_combo SET ordem_item=" & ordem & " WHERE id=" & idItem, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "APP"

    ''' <summary>
    ''' Returns one row per required-selection entry whose product could be loaded, carrying the
    ''' product model, title, title order and group name; entries whose product yields no rows are
    ''' silently left out.
    ''' </summary>
    Public Function AppCarregaProdutosObrigatorios() As DataTable
        Try
            Dim dtProdutosTitulo As New DataTable
            Dim dtProdutoApp As New DataTable

            dtProdutoApp.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtProdutoApp.Columns.Add("titulo")
            dtProdutoApp.Columns.Add("ordem")
            dtProdutoApp.Columns.Add("grupo_obrigatorio")

            dtProdutosTitulo = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_selecao_app WHERE excluido=0 AND idloja='" & _idLoja & "' AND grupo <> '' ORDER BY titulo ASC", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtProdutosTitulo.Rows.Count > 0 Then
                For i As Integer = 0 To dtProdutosTitulo.Rows.Count - 1
                    ' This call refills the shared _dtProdutos and ProdutoApp, which the next
                    ' lines read; the shared state is why the loop cannot run in parallel.
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, dtProdutosTitulo.Rows(i)("codigo_sub"), True, False, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, False)

                    If _dtProdutos.Rows.Count > 0 Then
                        ' The per-item order comes from the selection row, while the title order
                        ' goes into the separate "ordem" column.
                        ProdutoApp.OrdemApp = dtProdutosTitulo.Rows(i)("ordem_item")
                        dtProdutoApp.Rows.Add(ProdutoApp, dtProdutosTitulo.Rows(i)("titulo"), dtProdutosTitulo.Rows(i)("ordem_titulo"), dtProdutosTitulo.Rows(i)("grupo"))
                    End If
                Next
            End If
            Return dtProdutoApp

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as the required products, for add-ons: values are added by position, so
    ''' ordem_titulo fills "ordem", grupo fills "grupo_adicionais", the category name fills
    ''' "titulo", and qtd_maxima is the column's maximum.
    ''' </summary>
    Public Function AppCarregaProdutosAdicionais() As DataTable
        Try
            Dim dtProdutosAdicionais As New DataTable
            Dim dtProdutoApp As New DataTable
            dtProdutoApp.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtProdutoApp.Columns.Add("ordem", GetType(Integer))
            dtProdutoApp.Columns.Add("grupo_adicionais")
            dtProdutoApp.Columns.Add("titulo")
            dtProdutoApp.Columns.Add("qtd_maxima", GetType(Integer))

            dtProdutosAdicionais = utilitarios.RealizaConecaoMysqlDataTable("SELECT ordem_app,ordem_titulo, categoria_nome as titulo, qtd_maxima, codigo_produto_master,codigo_produto_adicional,grupo FROM gw_produto_adicionais_ecommerce WHERE excluido=0 AND idloja='" & _idLoja & "' AND grupo <> '' ", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtProdutosAdicionais.Rows.Count > 0 Then
                For i As Integer = 0 To dtProdutosAdicionais.Rows.Count - 1
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, dtProdutosAdicionais.Rows(i)("codigo_produto_adicional"), False, False, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, False)
                    If _dtProdutos.Rows.Count > 0 Then
                        ProdutoApp.OrdemApp = dtProdutosAdicionais.Rows(i)("ordem_app")
                        ' "ordem" and "qtd_maxima" are typed Integer, so a value that cannot
                        ' convert makes Rows.Add throw.
                        dtProdutoApp.Rows.Add(ProdutoApp, dtProdutosAdicionais.Rows(i)("ordem_titulo"), dtProdutosAdicionais.Rows(i)("grupo"), dtProdutosAdicionais.Rows(i)("titulo"), dtProdutosAdicionais.Rows(i)("qtd_maxima"))
                    End If
                Next
            End If
            Return dtProdutoApp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads one row per pizza subgroup with a title, attaching the product loaded for its
    ''' codigo_produto.
    ''' </summary>
    Public Function AppCarregaProdutosPizza() As DataTable
        Try
            Dim dtProdutosPizza As New DataTable
            Dim dtProdutoApp As New DataTable
            dtProdutoApp.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtProdutoApp.Columns.Add("ordem", GetType(Integer))
            dtProdutoApp.Columns.Add("grupo_pizza")
            dtProdutoApp.Columns.Add("titulo")
            dtProdutoApp.Columns.Add("qtd_maxima", GetType(Integer))

            dtProdutosPizza = utilitarios.RealizaConecaoMysqlDataTable("SELECT ordem_item,ordem_titulo,titulo,qtd_maxima,codigo_produto FROM gw_produto_pizza_subgrupo WHERE excluido=0 AND idloja='" & _idLoja & "' AND titulo <> '' ", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtProdutosPizza.Rows.Count > 0 Then
                For i As Integer = 0 To dtProdutosPizza.Rows.Count - 1
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, dtProdutosPizza.Rows(i)("codigo_produto"), False, False, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, False)
                    If _dtProdutos.Rows.Count > 0 Then
                        ProdutoApp.OrdemApp = dtProdutosPizza.Rows(i)("ordem_item")
                        ' The subgroup title is written twice, into both "grupo_pizza" and
                        ' "titulo".
                        dtProdutoApp.Rows.Add(ProdutoApp, dtProdutosPizza.Rows(i)("ordem_titulo"), dtProdutosPizza.Rows(i)("titulo"), dtProdutosPizza.Rows(i)("titulo"), dtProdutosPizza.Rows(i)("qtd_maxima"))
                    End If
                Next
            End If

            Return dtProdutoApp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Chooses the product kind with a fixed priority: combo wins over pizza, and both win over the
    ''' unit check. For example, a row with combo=1 and pizza=1 gives "combo".
    ''' </summary>
    Public Function AppVerificaTipoProduto(produto As DataRow) As String
        Try

            If produto("combo") = 1 Then Return "combo"
            If produto("pizza") = 1 Then Return "pizza"

            ' Only the first matching unit row is read; a unit not registered for the store falls
            ' through to "inteiro".
            Dim dtTipoUnidadeProduto As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT tipo_qtd FROM gw_estoque_unidade WHERE excluido=0 AND idloja='" & _idLoja & "' AND unidade='" & EscapaTextoSql(produto("und_venda")) & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtTipoUnidadeProduto.Rows.Count > 0 Then
                ' "kilo" requires both a scale product and a unit whose tipo_qtd is 1; a weighed
                ' unit on a non-scale product stays "inteiro".
                If produto("produto_balanca") = 1 Then
                    If dtTipoUnidadeProduto.Rows(0)("tipo_qtd") = 1 Then
                        Return "kilo"
                    End If
                End If

            End If

            Return "inteiro"

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Looks up the maximum flavour count of the pizza subgroup that matches both the product code
    ''' and its montagem_titulo; returns 0 when there is no match.
    ''' </summary>
    Private Function AppCarregaPizzaQtdeMax(produto As DataRow) As Integer
        Try
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT qtd_maxima FROM gw_produto_pizza_subgrupo WHERE excluido=0 AND codigo_produto='" & EscapaTextoSql(produto("codigo")) & "' AND titulo='" & EscapaTextoSql(produto("montagem_titulo")) & "' AND idloja='" & _idLoja & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)("qtd_maxima")
            End If
            Return 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Decides whether a product entry gets a chevron: combo, rodizio and kilo always do, pizza
    ''' only with a required group, and inteiro with either a required or an additional group. Any
    ''' other kind returns False.
    ''' </summary>
    Private Function AppVerificaChevron(tipo As String, grupoObrigatorio As String, grupoAdicional As String) As Boolean
        Try
            Select Case tipo
                Case "combo"
                    Return True
                Case "pizza"
                    ' For pizza the additional group is ignored; an empty required group falls out
                    ' of the Select Case and returns False.
                    If grupoObrigatorio <> "" Then Return True
                Case "rodizio"
                    Return True
                Case "kilo"
                    Return True
                Case "inteiro"
                    If grupoObrigatorio <> "" Or grupoAdicional <> "" Then Return True
            End Select

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads combo rows ordered by ordenacao, keeping only those with both a title and a category.
    ''' </summary>
    Public Function AppCarregaProdutosCombo() As DataTable
        Try
            Dim dtProdutosCombo As New DataTable
            Dim dtProdutoApp As New DataTable
            dtProdutoApp.Columns.Add("Produto", GetType(ProdutoModelApp))
            dtProdutoApp.Columns.Add("grupo")
            dtProdutoApp.Columns.Add("titulo")
            dtProdutoApp.Columns.Add("qtde_obrigatoria")
            dtProdutoApp.Columns.Add("ordem")

            dtProdutosCombo = utilitarios.RealizaConecaoMysqlDataTable("SELECT codigo_master,qtd,titulo,nome_categoria,descricao_produto,ordenacao,ordem_item FROM gw_combo WHERE excluido=0 AND idloja='" & _idLoja & "' AND titulo <> '' AND nome_categoria <> '' ORDER BY ordenacao ASC", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtProdutosCombo.Rows.Count > 0 Then
                For i As Integer = 0 To dtProdutosCombo.Rows.Count - 1
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.APP, dtProdutosCombo.Rows(i)("codigo_master"), False, False, True, True, GwEnum.Enuns.OrdenacaoCadastrosGerais.DESCRICAO, False, False)
                    If _dtProdutos.Rows.Count > 0 Then
                        ProdutoApp.OrdemApp = dtProdutosCombo.Rows(i)("ordem_item")
                        ' Values are added by position: the combo title fills "grupo",
                        ' nome_categoria fills "titulo", qtd fills "qtde_obrigatoria" and
                        ' ordenacao fills "ordem".
                        dtProdutoApp.Rows.Add(ProdutoApp, dtProdutosCombo.Rows(i)("titulo"), dtProdutosCombo.Rows(i)("nome_categoria"), dtProdutosCombo.Rows(i)("qtd"), dtProdutosCombo.Rows(i)("ordenacao"))
                    End If
                Next
            End If

            Return dtProdutoApp
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region
#Region "ADICIONAIS"
    ''' <summary>
    ''' Returns the distinct add-on category names of a group, ordered by title order and then id;
    ''' with no matches the list is empty, never Nothing.
    ''' </summary>
    Public Function CarregaTituloAdicionalPorGrupo(nomeGrupo As String) As List(Of String)
        Dim titulos As New List(Of String)
        Try
            ' The group name is upper-cased before escaping, so callers may pass it in any case.
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT categoria_nome FROM gw_produto_adicionais_ecommerce WHERE grupo='" & Replace(Replace(nomeGrupo.ToUpper, "\", "\\"), "'", "''") & "' AND idloja='" & _idLoja & "' AND excluido=0 GROUP BY categoria_nome ORDER BY ordem_titulo, id", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dt.Rows.Count > 0 Then
                For Each rows As DataRow In dt.Rows
                    titulos.Add(rows("categoria_nome"))
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return titulos
    End Function
    ''' <summary>
    ''' Updates every add-on row with that category name in the store, with no group filter, so a
    ''' title shared by several groups gets the same order in all of them.
    ''' </summary>
    Public Sub GravarOrdemTituloAdicional(titulo As String, ordem As Integer)
        Try
            If _idLoja <= 0 Then Throw New Exception("Não foi possível gravar ordenação do título do adicional. Id da loja não informado!")

            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_adicionais_ecommerce SET ordem_titulo=" & ordem & " WHERE categoria_nome='" & Replace(Replace(titulo, "\", "\\"), "'", "''") & "' AND idloja='" & _idLoja & "'", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")

        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fills DtProdutosAdicionais with the live add-ons for the current DadosGerais title and
    ''' group, ordered by ordem_app, and reports whether any were found.
    ''' </summary>
    Public Function CarregaDadosGrupoAdicionaisPorTituloEGrupo() As Boolean
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' Only the title goes through utilitarios.RemoveAcentuacao before escaping; the group
            ' is escaped as given.
            DtProdutosAdicionais = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND excluido=0 AND categoria_nome='" & Replace(Replace(utilitarios.RemoveAcentuacao(DadosGerais.AdicionaisTitulo, False, True, 0L, False, False, False, False, False), "\", "\\"), "'", "''") & "' AND grupo='" & Replace(Replace(DadosGerais.GrupoAdicional, "\", "\\"), "'", "''") & "' order by ordem_app asc", CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If DtProdutosAdicionais.Rows.Count > 0 Then Return True
            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Maps the first live product with this code in the current store to a gw_produto model
    ''' through utilitarios.ConvertDataRowToObject.
    ''' </summary>
    Public Function ObterProdutoModelPorCodigo(codigo As Long) As GwOffice.Models.gw_produto
        Try
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")

            ' The code is a Long, so it is concatenated without quotes.
            Dim dtProduto As DataTable = utilitarios.RealizaConecaoMysqlDataTable("Select * From gw_produto Where codigo=" & codigo & " AND excluido=0 AND idloja=" & _idLoja, CytaRio.TipoConexaoBancoDados.MYSQL, "", "evrafen")
            If dtProduto.Rows.Count > 0 Then Return utilitarios.ConvertDataRowToObject(Of GwOffice.Models.gw_produto)(dtProduto.Rows(0))

        Catch ex As Exception
            Throw
        End Try
        ' Reached only when no product matched, so callers must handle Nothing.
        Return Nothing
    End Function

End Class
