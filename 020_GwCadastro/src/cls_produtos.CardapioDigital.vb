' Handles the product-side operations of the register and its digital menu: saving combo assembly
' groups, opening the digital-menu forms, listing multi-price and blocked products, importing
' products from a semicolon CSV file, and reading or changing the per-sector tablet menu rows in
' gw_produto_fast. Most methods read shared class state: _idLoja, the logged operator fields,
' DadosGerais, _setorCardapio, the licence data in licenca, plus _dtProdutos and _ocorrencia. Each
' method builds its SQL by concatenating values into the text, passes text values through
' EscapaTextoSql, and runs writes as well as reads through
' utilitarios.RealizaConecaoMysqlDataTable. Write methods stamp operator, time and
' pendente_exportacao=1, which marks rows for SetorCardapioProdutosGerenciadorWeb to pick up.
' Option Compare Text makes every string "=" here case-insensitive, including the ".csv" extension
' check.
Option Compare Text
Imports System.IO
Imports System.Data.OleDb
Partial Public Class cls_produtos

#Region "Variáveis"
#End Region

#Region "Procedures e Functions"


#Region "Cadastro Produto"
    ''' <summary>
    ''' Saves a combo assembly group in three steps: look it up, insert it if missing, then update
    ''' it. A combo is identified by store, master product, title and category among non-deleted
    ''' rows.
    ''' </summary>
    Public Sub GravaComboMontagem()
        Try
            Dim dtComboLocal As DataTable = New DataTable()
            If _idLoja <= 0 Then Throw New Exception("Id da loja não informado!")
            If DadosGerais.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")
            If DadosGerais.ComboTitulo = "" Then Throw New Exception("Título não informado!")
            ' The licence must load here because the final UPDATE reads licenca.Cliente(0) for the
            ' register number.
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obeter dados da loja informada!")
            dtComboLocal = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_combo WHERE idloja='" & _idLoja & "' AND codigo_master='" & DadosGerais.CodigoProduto &
                                                                "' AND titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' AND nome_categoria='" & EscapaTextoSql(DadosGerais.ComboCategoria) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.LEITURA)
            ' The INSERT returns no id, so the same SELECT is run again to find the new row. If
            ' several rows match, only the first row's id is updated. If the re-read still finds
            ' nothing, Rows(0) throws and the error reaches the caller.
            If dtComboLocal.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_combo(idloja,codigo_master,titulo,nome_categoria)" &
                                                                "VALUES('" & _idLoja & "','" & DadosGerais.CodigoProduto & "','" & EscapaTextoSql(DadosGerais.ComboTitulo) & "','" & EscapaTextoSql(DadosGerais.ComboCategoria) & "')", CytaRio.TipoConexaoBancoDados.LEITURA)
                dtComboLocal = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_combo WHERE idloja='" & _idLoja & "' AND codigo_master='" & DadosGerais.CodigoProduto &
                                                                "' AND titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) & "' AND nome_categoria='" & EscapaTextoSql(DadosGerais.ComboCategoria) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.LEITURA)
            End If
            ' Rewrites every field, including the key fields just used for the lookup, and sets
            ' pendente_exportacao=1 so the row is queued for export again.
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_combo SET idloja='" & _idLoja & "',codigo_master='" & DadosGerais.CodigoProduto & "',titulo='" & EscapaTextoSql(DadosGerais.ComboTitulo) &
                                                     "',numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa &
                                                     "',codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) &
                                                     "',qtd='" & DadosGerais.ComboQtd &
                                                     "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',nome_categoria='" & EscapaTextoSql(DadosGerais.ComboCategoria) & "',descricao_produto='" & EscapaTextoSql(DadosGerais.DescricaoProduto) & "',pendente_exportacao=1 WHERE id='" & dtComboLocal.Rows(0)("id") & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
        Catch ex As Exception
            ' Callers receive a new exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub
#End Region

#Region "Cardápio Digital"

    ''' <summary>
    ''' The form is created once and then kept in the field, so later calls show the same instance
    ''' with whatever state it kept.
    ''' </summary>
    Public Sub AbreCardapioDigitalSubGrupo()
        Try
            If IsNothing(form_produtos_cardapio_digital) Then form_produtos_cardapio_digital = New frm_produtos_cardapio_digital
            form_produtos_cardapio_digital.ShowDialog()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the store and the logged operator into the form before showing it modally.
    ''' </summary>
    Public Sub AbreCardapioDigitalSetor()
        Try
            If IsNothing(form_cadastro_produto_cardapio_setor) Then form_cadastro_produto_cardapio_setor = New frm_cadastro_produto_cardapio_setor
            form_cadastro_produto_cardapio_setor.idlojaCadastro = _idLoja
            form_cadastro_produto_cardapio_setor.codigoOperador = _codigoOperadorLogado
            form_cadastro_produto_cardapio_setor.nomeOperador = _nomeOperadorLogado
            form_cadastro_produto_cardapio_setor.ShowDialog()
            ' Clearing the field after the dialog closes makes the next call build a fresh form
            ' with current values. This differs from the subgroup form above, which is reused.
            form_cadastro_produto_cardapio_setor = Nothing

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the tablet display order for one product within one menu sector.
    ''' DadosGerais.OrdemProduto, DadosGerais.CodigoProduto and _setorCardapio must be set first. If
    ''' no row matches, nothing changes and no error is raised.
    ''' </summary>
    Public Sub GravarOrdenacaoProdutoTableMesa()
        Try
            If _idLoja <= 0 Then Throw New Exception("Idloja não informado para ordenação dos produtos tablet mesa!")
            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_fast SET ordem_tablet='" & DadosGerais.OrdemProduto & "', nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "', codigo_operador='" & _codigoOperadorLogado & "' WHERE idloja='" & _idLoja & "' AND codigo_produto='" & DadosGerais.CodigoProduto & "' AND cardapio='" & EscapaTextoSql(_setorCardapio) & "'  ", CytaRio.TipoConexaoBancoDados.LEITURA)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Overload that prepares the same shared form but neither shows it nor clears the field, so
    ''' the caller decides how to display it. It takes the operator from its arguments instead of
    ''' the class fields.
    ''' </summary>
    Public Function AbreCardapioDigitalSetor(codigoOperadorLogado As Long, nomeOperadorLogado As String) As frm_cadastro_produto_cardapio_setor
        Try
            If IsNothing(form_cadastro_produto_cardapio_setor) Then form_cadastro_produto_cardapio_setor = New frm_cadastro_produto_cardapio_setor
            form_cadastro_produto_cardapio_setor.idlojaCadastro = _idLoja
            form_cadastro_produto_cardapio_setor.codigoOperador = codigoOperadorLogado
            form_cadastro_produto_cardapio_setor.nomeOperador = nomeOperadorLogado
            Return form_cadastro_produto_cardapio_setor
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region

#Region "Mult Preço"
    ''' <summary>
    ''' Lists the non-deleted multi-price rows of the given store. Rows are grouped by their main
    ''' product code and, within each code, sorted by id. idLoja is used as passed and is not
    ''' checked.
    ''' </summary>
    Function MultPrecoGetListagem(idLoja As Long) As DataTable
        Try
            Dim dtLocal As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_mult where excluido=0 and idloja='" & idLoja & "' order by codigo_principal asc, id asc", CytaRio.TipoConexaoBancoDados.LEITURA)
            ' Gives the returned table the source table's name instead of the default empty name.
            dtLocal.TableName = "gw_produto_mult"
            Return dtLocal
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Cadastro de Produto"

    ''' <summary>
    ''' Turns a CSV file into gw_produto objects without writing anything to the database. Columns
    ''' are fixed by position (0 reference to 26 purchase plan 4), separated by ";". A row shorter
    ''' than 27 columns simply leaves the later fields at their defaults.
    ''' </summary>
    Public Function TrataArquivoCSV(arquivo As String) As List(Of GwOffice.Models.gw_produto)
        Try
            Dim produtos = New List(Of GwOffice.Models.gw_produto)
            Dim produto As GwOffice.Models.gw_produto
            Dim arrLinhas As String()
            Dim dadosLinha As String()
            Dim registro As Long = 0
            If Not File.Exists(arquivo) Then Throw New Exception("Arquivo inválido!")
            ' Because of Option Compare Text, an upper-case extension such as "PRODUTOS.CSV" also
            ' passes.
            If Not Path.GetExtension(arquivo) = ".csv" Then Throw New Exception("Arquivo inválido!")
            '
            Dim texto = File.ReadAllText(arquivo, System.Text.Encoding.Default)
            ' Lines are split only on CR+LF. A file that uses bare LF line endings arrives as a
            ' single line, which then falls under the header skip below.
            arrLinhas = Split(texto, vbCrLf)
            If arrLinhas.Length <= 0 Then Throw New Exception("Nenhum registro encontrado!")
            '
            For Each linha As String In arrLinhas
                ' The first two lines, with registro 0 and 1, are skipped as headers. Data starts
                ' at the third line, so a file of 5 lines yields at most 3 products.
                If registro > 1 Then
                    dadosLinha = Split(linha, ";")
                    produto = New GwOffice.Models.gw_produto()
                    For i As Long = 0 To dadosLinha.Length - 1
                        Select Case i
                            Case 0 'referecia
                                produto.codigo_referencia = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 400, True, False, False, False, False)
                            Case 1 'codigo
                                If IsNumeric(dadosLinha(i)) Then produto.codigo = dadosLinha(i)
                            Case 2 'decricao
                                produto.descricao = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 3 'unidade de compra
                                ' Only the first two characters of the unit are kept: a unit
                                ' reading "CAIXA" is stored as "CA".
                                produto.und_compra = Mid(utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False), 1, 2)
                            Case 4 'fator
                                If IsNumeric(dadosLinha(i)) Then
                                    produto.fator_conversao = dadosLinha(i)
                                Else
                                    produto.fator_conversao = 1
                                End If
                            Case 5 'unidade de venda
                                produto.und_venda = Mid(utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False), 1, 2)
                                ' An empty purchase unit takes the sale unit. The same fallback
                                ' runs again at column 26 in both directions.
                                If String.IsNullOrEmpty(produto.und_compra) Then produto.und_compra = produto.und_venda
                            Case 6 'preço de compra
                                ' The currency prefix is removed before the numeric test.
                                ' "R$12,50" becomes "12,50", which IsNumeric accepts only when the
                                ' current culture uses a decimal comma; otherwise the price
                                ' becomes 0.
                                dadosLinha(i) = Replace(Trim(dadosLinha(i)), "R$", "")
                                If IsNumeric(dadosLinha(i)) Then
                                    produto.preco_compra = dadosLinha(i)
                                Else
                                    produto.preco_compra = 0
                                End If
                            Case 7 'preço de veda
                                dadosLinha(i) = Replace(Trim(dadosLinha(i)), "R$", "")
                                If IsNumeric(dadosLinha(i)) Then produto.valor_venda = dadosLinha(i) Else produto.valor_venda = 0
                            ' Any non-empty text, even "0" or "N", sets these flags to 1; only an
                            ' empty cell gives 0.
                            Case 8 'não visualizar no gerenciador web
                                If String.IsNullOrEmpty(dadosLinha(i)) Then
                                    produto.nao_visualizar = 0
                                Else
                                    produto.nao_visualizar = 1
                                End If
                            Case 9 'cobrar servico
                                If String.IsNullOrEmpty(dadosLinha(i)) Then
                                    produto.cobrar_servico = 0
                                Else
                                    produto.cobrar_servico = 1
                                End If
                            ' Pizza and combo exclude each other. Column 11 is processed after
                            ' column 10, so a row with both cells filled ends as combo=1, pizza=0.
                            Case 10 'é pizza
                                If String.IsNullOrEmpty(dadosLinha(i)) Then
                                    produto.pizza = 0
                                Else
                                    produto.pizza = 1
                                    produto.combo = 0
                                    ' This writes the shared DadosGerais object rather than the
                                    ' product, so any pizza row in the file leaves the maximum at
                                    ' 4 for later code.
                                    DadosGerais.PizzaQtdMaxima = 4
                                End If
                            Case 11 'é combo
                                If String.IsNullOrEmpty(dadosLinha(i)) Then
                                    produto.combo = 0
                                Else
                                    produto.combo = 1
                                    produto.pizza = 0
                                End If
                            Case 12 'montagem
                                If String.IsNullOrEmpty(dadosLinha(i)) Then
                                    produto.montagem_titulo = Nothing
                                    produto.grupo_montagem = Nothing
                                Else
                                    ' The same assembly text fills both the assembly title and the
                                    ' assembly group.
                                    produto.montagem_titulo = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                                    produto.grupo_montagem = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                                End If
                            Case 13 'aliquota
                                If IsNumeric(dadosLinha(i)) Then produto.alicota = dadosLinha(i) Else produto.alicota = 0
                            Case 14 'tributo
                                produto.tributo = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 15 'grupo fiscal
                                produto.grupo_fiscal = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 16 'cfop
                                If IsNumeric(dadosLinha(i)) Then produto.cfop = dadosLinha(i) Else produto.cfop = ""
                            Case 17 'ncm
                                If IsNumeric(dadosLinha(i)) Then produto.codigo_ncm = dadosLinha(i) Else produto.codigo_ncm = ""
                            Case 18 'cest
                                If IsNumeric(dadosLinha(i)) Then produto.codigo_cest = dadosLinha(i) Else produto.codigo_cest = ""
                            Case 19 'origem
                                If Not String.IsNullOrEmpty(dadosLinha(i)) Then
                                    ' Only the first character of the origin cell is used, so "0 -
                                    ' Nacional" maps to "0-Nacional". A first character outside 0
                                    ' to 8, such as "9", leaves the origin empty.
                                    Select Case Mid(dadosLinha(i), 1, 1)
                                        Case "0" : produto.origem_produto = "0-Nacional"
                                        Case "1" : produto.origem_produto = "1-Estrangeira-Importação direta"
                                        Case "2" : produto.origem_produto = "2-Estrangeira-Adquirida no mercado interno"
                                        Case "3" : produto.origem_produto = "3-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 40% e inferior ou igual a 70%"
                                        Case "4" : produto.origem_produto = "4-Nacional, cuja produção tenha sido feita em conformidade com os processos produtivos básicos de que tratam as legislações citadas nos Ajustes"
                                        Case "5" : produto.origem_produto = "5-Nacional, mercadoria ou bem com Conteúdo de Importação inferior ou igual a 40%"
                                        Case "6" : produto.origem_produto = "6-Estrangeira - Importação direta, sem similar nacional, constante em lista da CAMEX e gás natural"
                                        Case "7" : produto.origem_produto = "7-Estrangeira - Adquirida no mercado interno, sem similar nacional, constante lista CAMEX e gás natural"
                                        Case "8" : produto.origem_produto = "8-Nacional, mercadoria ou bem com Conteúdo de Importação superior a 70%"
                                        Case Else : produto.origem_produto = ""
                                    End Select
                                Else
                                    produto.origem_produto = ""
                                End If
                            Case 20 'grupo
                                produto.grupo = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 21 'subgrupo
                                produto.subgrupo = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 22 'impressão
                                produto.impressao = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 23 'plano 1
                                produto.plano1_compras = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 24 'plano 2
                                produto.plano2_compras = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 25 'plao 3
                                produto.plano3_compras = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                            Case 26 'plano 4
                                produto.plano4_compras = utilitarios.RemoveAcentuacao(dadosLinha(i), False, True, 100, True, False, False, False, False)
                                ' These fallbacks run only when the row reaches column 26. A
                                ' shorter row relies only on the column 5 fallback for its units.
                                If String.IsNullOrEmpty(produto.und_compra) Then produto.und_compra = produto.und_venda
                                If String.IsNullOrEmpty(produto.und_venda) Then produto.und_venda = produto.und_compra
                        End Select
                    Next
                    ' Rows without a description are dropped. A blank line, for example the one
                    ' after a final CR+LF, splits into one empty cell, leaves descricao unset and
                    ' is skipped.
                    If Not String.IsNullOrEmpty(produto.descricao) Then produtos.Add(produto)
                End If
                registro += 1
            Next
            Return produtos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "Produtos Bloqueados"
    ''' <summary>
    ''' Returns True when the product has an active block for the licence's store and leaves the
    ''' reason in _ocorrencia for the caller. The store comes from licenca, not _idLoja.
    ''' </summary>
    Function VerficaProdutoBloqueado(codigoProdutoBloqueio As Long) As Boolean
        Try
            Dim dtConsulta As DataTable = New DataTable()
            ' Cleared before validation so that a failed or unblocked check never leaves an older
            ' reason behind.
            _ocorrencia = ""
            If codigoProdutoBloqueio <= 0 Then Throw New Exception("Código do produto inválido!")
            dtConsulta = utilitarios.RealizaConecaoMysqlDataTable("SELECT id,motivo from gw_produto_bloqueio WHERE excluido=0 and bloqueado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_produto='" & codigoProdutoBloqueio & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
            If dtConsulta.Rows.Count > 0 Then
                ' With several active blocks, only the first row's reason is kept.
                _ocorrencia = dtConsulta.Rows(0)("motivo")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the active blocks of the licence's store, oldest first by datahora.
    ''' </summary>
    Public Function ProdutoBloqueadoListagem() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_bloqueio where excluido=0 and bloqueado=1 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by datahora asc", CytaRio.TipoConexaoBancoDados.LEITURA)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region


#Region "Cardápio Digital"
#Region "Tablet Mesa"
    ''' <summary>
    ''' For every non-deleted tablet-menu row of the store, looks up the product by code and copies
    ''' its current grupo and subgrupo into the row. The code reads _dtProdutos right after
    ''' CarregaCadastroProdutosVendas, so it relies on that call leaving the looked-up product
    ''' there. Always returns True when the initial query succeeds.
    ''' </summary>
    Public Function ModulacaoSetorCardapioTablet() As Boolean
        Try
            Dim dtLocal As DataTable = New DataTable()
            If _idLoja <= 0 Then Throw New Exception("Idloja não informado para modulação Setor Cardápio Tablet!")
            dtLocal = utilitarios.RealizaConecaoMysqlDataTable("SELECT id, codigo_produto FROM gw_produto_fast where idloja='" & _idLoja & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.LEITURA)
            If dtLocal.Rows.Count > 0 Then
                For i As Integer = 0 To dtLocal.Rows.Count - 1
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, dtLocal.Rows(i)("codigo_produto"), False, False, False, True, 3, False, False)
                    If _dtProdutos.Rows.Count > 0 Then
                        ' A failed update for one row is logged through GravaErroGeral and the
                        ' loop moves on, so one bad row does not stop the others.
                        Try
                            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_fast SET grupo='" & EscapaTextoSql(_dtProdutos.Rows(0)("grupo")) & "', subgrupo='" & EscapaTextoSql(_dtProdutos.Rows(0)("subgrupo")) & "' WHERE id='" & dtLocal.Rows(i)("id") & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
                        Catch ex As Exception
                            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.Cadastro, False)
                        End Try
                    End If
                Next
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the menu and submenu pairs registered for a sector of the current store. An empty
    ''' sector returns a new DataTable with no columns instead of querying. The store check runs
    ''' before the sector check, so a missing store still throws even for an empty sector.
    ''' </summary>
    Function GetMenuSubmenuTabletMEsa(setor As String) As DataTable
        Try
            Dim dtLocal As DataTable = New DataTable()
            If _idLoja <= 0 Then Throw New Exception("Idloja não informado para carregar Menu e Submenu!")
            If String.IsNullOrEmpty(setor) Then Return dtLocal
            dtLocal = utilitarios.RealizaConecaoMysqlDataTable("SELECT menu, submenu FROM gw_cardapio_digital WHERE idloja='" & _idLoja & "' AND setor_cardapio='" & EscapaTextoSql(setor) & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
            Return dtLocal
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns every non-deleted product that has a non-empty image path. The query filters on
    ''' nothing else, including the store.
    ''' </summary>
    Public Function CarregaTodosProdutosComImagem() As DataTable
        Try
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and caminho_img<>''", CytaRio.TipoConexaoBancoDados.LEITURA)
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region
#Region "Setor de Cardápio"

    ''' <summary>
    ''' Switches every non-deleted product of one sector on or off in a single statement, stamping
    ''' operator and time. pendente_exportacao=1 makes these rows appear in
    ''' SetorCardapioProdutosGerenciadorWeb. The store comes from the idLoja argument, not _idLoja.
    ''' </summary>
    Public Function SetorCardapioAtivaDesativaCardapio(ativar As Boolean, setor As String, idLoja As Long) As Boolean
        Try
            If idLoja <= 0 Then Throw New Exception("id da loja inválido!")
            If setor = "" Then Throw New Exception("Setor não informado!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_fast set ativo='" & IIf(ativar = True, 1, 0) & "',codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 where excluido=0 and idloja='" & idLoja & "' and cardapio='" & EscapaTextoSql(setor) & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes one product from a sector by setting excluido=1, so the row stays in the table
    ''' and is queued for export.
    ''' </summary>
    Function SetorCardapioExcluir(codigoProdutoSetor As Long, setor As String, Optional idLojaLocal As Integer = 0) As Boolean
        Try
            ' Loads the licence only when no client data is present yet.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            ' IIf evaluates both branches, so licenca.Cliente(0) is read even when a store id is
            ' passed. The licence must therefore have at least one client in every case. A value
            ' of 0 selects the licence's store.
            idLojaLocal = IIf(idLojaLocal > 0, idLojaLocal, licenca.Cliente(0).DadosFiscais.IdLoja)
            If setor = "" Then Throw New Exception("Setor não informado!")
            If codigoProdutoSetor <= 0 Then Throw New Exception("Código do produto inválido!")
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_fast set codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',excluido=1,pendente_exportacao=1 where excluido=0 And idloja='" & idLojaLocal & "' and cardapio='" & EscapaTextoSql(setor) & "' and codigo_produto='" & codigoProdutoSetor & "'", CytaRio.TipoConexaoBancoDados.LEITURA)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns all rows of the store awaiting export, including soft-deleted ones such as those
    ''' written by SetorCardapioExcluir. The pending flag is not cleared here.
    ''' </summary>
    Function SetorCardapioProdutosGerenciadorWeb(idLojaEnvio As Long) As DataTable
        Try
            Dim dtLocal As DataTable = New DataTable()
            dtLocal = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_fast where idloja='" & idLojaEnvio & "' and pendente_exportacao=1", CytaRio.TipoConexaoBancoDados.LEITURA)
            dtLocal.TableName = "gw_produto_fast"
            Return dtLocal
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists a sector's non-deleted products. With somenteAtivo set, " and ativo=1" is appended, so
    ''' rows switched off by SetorCardapioAtivaDesativaCardapio are left out.
    ''' </summary>
    Function SetorCardapioProdutos(setor As String, idLoja As Long, Optional somenteAtivo As Boolean = False) As DataTable
        Try
            If idLoja <= 0 Then Throw New Exception("id da loja inválido!")
            If setor = "" Then Throw New Exception("Setor não informado!")
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_fast where excluido=0 and idloja='" & idLoja & "' and cardapio='" & EscapaTextoSql(setor) & "'" & IIf(somenteAtivo = True, " and ativo=1", ""), CytaRio.TipoConexaoBancoDados.LEITURA)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
#End Region
#End Region

#End Region



End Class
