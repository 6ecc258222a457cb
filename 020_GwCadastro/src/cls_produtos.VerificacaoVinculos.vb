' Queries MySQL tables through utilitarios.RealizaConecaoMysqlDataTable to tell whether a product
' is linked to menu sectors, combo categories, required-item groups, pizza assembly or fiscal
' codes, and fills the special-product tables used at sale time. Most lookups take the store id
' from licenca.Cliente(0).DadosFiscais.IdLoja, so licenca must hold at least one client first;
' some methods load it themselves and others rely on an earlier load. SetorCardapioGravaProduto
' calls SetorCardapioCarregaVariavies to set DadosGerais.StatusCardapio and then writes that
' status into the row it saves. CarregaProdutosEspeciais resets the three special-product tables,
' fills them by product type, then sets DadosGerais.PossuiItemVinculado from
' VerificaItemVinculadoProdutoEspecial. With Option Compare Text, the string equality tests in
' this file ignore case.
Option Compare Text
Imports CytaRio
Imports GwEnum
Partial Public Class cls_produtos


    ''' <summary>
    ''' Returns one row per distinct cardapio among the store's non-deleted rows; when somenteAtivo
    ''' is True, only active rows are counted. The query does not fix which row of each sector
    ''' supplies the other selected columns.
    ''' </summary>
    Public Function SetorCardapioProdutosAtivo(idLoja As Long, Optional somenteAtivo As Boolean = False) As DataTable
        Try
            If idLoja <= 0 Then
                Throw New Exception("id da loja inválido!")
            End If
            ' IIf picks the extra filter text, so " and ativo=1" is appended only when
            ' somenteAtivo is True.
            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_fast where excluido=0 and idloja='" & idLoja & "'" & IIf(somenteAtivo = True, " and ativo=1", "") & " group by cardapio")
        Catch ex As Exception
            ' Only the message is carried over, so callers receive a plain Exception without the
            ' original type or stack trace; the same pattern repeats in most methods here.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets DadosGerais.StatusCardapio from one non-deleted row of the sector: ATIVO when its ativo
    ''' equals 1, otherwise DESATIVADO, and also DESATIVADO when the sector has no rows. It returns
    ''' True whenever it does not throw, so callers read the status from DadosGerais, not from the
    ''' result.
    ''' </summary>
    Public Function SetorCardapioCarregaVariavies(setor As String, idLoja As Long) As Boolean
        Try
            Dim dtSetor As New DataTable
            If idLoja <= 0 Then
                Throw New Exception("id da loja inválido!")
            End If
            ' In VB string comparison Nothing equals "", so a setor of Nothing is rejected here as
            ' well.
            If setor = "" Then
                Throw New Exception("Setor não informado!")
            End If
            ' limit 0,1 with no order by means that when a sector's rows disagree on ativo, the
            ' query does not fix which row decides the status.
            dtSetor = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto_fast where excluido=0 and idloja='" & idLoja & "' and cardapio='" & EscapaTextoSql(setor) & "' limit 0,1")
            If dtSetor.Rows.Count > 0 Then
                If dtSetor.Rows(0)("ativo") = 1 Then
                    DadosGerais.StatusCardapio = "ATIVO"
                Else
                    DadosGerais.StatusCardapio = "DESATIVADO"
                End If
            Else
                DadosGerais.StatusCardapio = "DESATIVADO"
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Upserts the gw_produto_fast row keyed by store, sector and product code: it finds the row
    ''' id, or inserts a bare row and reads the id back, then updates every descriptive column and
    ''' sets pendente_exportacao to 1. The operator code and name fields must already be set on this
    ''' instance or it throws.
    ''' </summary>
    Public Function SetorCardapioGravaProduto(codigoProdutoSetor As Long, descricaoProdutoSetor As String, setorCardapio As String, grupo As String, subgrupo As String) As Boolean
        Try
            Dim dtSetor As New DataTable
            Dim idProdutoSetor As Long = 0
            ' License data is loaded only when no client is present, because Cliente(0) supplies
            ' the store id and NumeroCaixa used below.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If

            If codigoProdutoSetor <= 0 Then
                Throw New Exception("Código do produto inválido!")
            End If
            If descricaoProdutoSetor = "" Then
                Throw New Exception("Descrição do produto inválida!")
            End If
            If setorCardapio = "" Then
                Throw New Exception("Setor do cardápio inválida!")
            End If
            If grupo = "" Then
                Throw New Exception("Grupo do cardápio inválida!")
            End If
            If subgrupo = "" Then
                Throw New Exception("Subgrupo do cardápio inválida!")
            End If

            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador não foi informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador não foi informado!")
            End If
            ' Runs before any query that reads licenca.Cliente(0).DadosFiscais.IdLoja. The sector
            ' status below is read with _idLoja, while the select, insert and update use the
            ' license's store id.
            If _idLoja > 0 Then
                licenca.AlteraDadosEmpresa(_idLoja)
            End If


            ' The return value is ignored; the call matters for its side effect on
            ' DadosGerais.StatusCardapio, which the update copies into ativo. With _idLoja of 0
            ' this call throws and the save stops here.
            SetorCardapioCarregaVariavies(setorCardapio, _idLoja)

            dtSetor = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_fast where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cardapio='" & EscapaTextoSql(setorCardapio) & "' and codigo_produto='" & codigoProdutoSetor & "'")
            ' Reusing an existing row means saving the same product in the same sector twice
            ' updates one row and does not add a second.
            If dtSetor.Rows.Count > 0 Then
                idProdutoSetor = dtSetor.Rows(0)("id")
            Else
                ' The insert sets only the key columns. The row is then selected again by the same
                ' keys to get its id for the update.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_produto_fast (idloja,cardapio,codigo_produto) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & EscapaTextoSql(setorCardapio) & "','" & codigoProdutoSetor & "')")
                dtSetor = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_fast where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and cardapio='" & EscapaTextoSql(setorCardapio) & "' and codigo_produto='" & codigoProdutoSetor & "'")
                If dtSetor.Rows.Count > 0 Then
                    idProdutoSetor = dtSetor.Rows(0)("id")
                Else
                    ' Reached only when the select that follows the insert finds no row.
                    Throw New Exception("Não foi possível selecionar o registro para edição!")
                End If
            End If
            ' ativo becomes 1 when StatusCardapio is ATIVO, else 0, so the product takes the
            ' status of the sector row read earlier. For example, the first product saved into a
            ' new sector finds no sector row, gets DESATIVADO and is stored with ativo 0.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_produto_fast set numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "',codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & EscapaTextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',descricao_produto='" & EscapaTextoSql(descricaoProdutoSetor) & "',ativo='" & IIf(DadosGerais.StatusCardapio = "ATIVO", 1, 0) & "',grupo='" & EscapaTextoSql(grupo) & "', subgrupo='" & EscapaTextoSql(subgrupo) & "', pendente_exportacao=1 where id='" & idProdutoSetor & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the 1-based position of categoria among the distinct category names of the combo
    ''' title, ordered by ordenacao, or 0 when the name is absent or the combo has no rows. Example:
    ''' categories Drinks, Sides, Desserts and categoria Sides give 2.
    ''' </summary>
    Public Function ObterPosicaoCategoriaDoItemNoCombo(grupoCombo As String, categoria As String) As Integer
        Try
            Dim dtCategoriaCombo As New DataTable
            ' After grouping, each category sorts by the ordenacao of one of its rows, so a
            ' category whose rows carry different ordenacao values has no fixed position.
            dtCategoriaCombo = utilitarios.RealizaConecaoMysqlDataTable("select nome_categoria from gw_combo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and titulo='" & EscapaTextoSql(grupoCombo) & "' GROUP BY nome_categoria ORDER BY ordenacao")
            If dtCategoriaCombo.Rows.Count > 0 Then
                For idx As Integer = 0 To dtCategoriaCombo.Rows.Count - 1
                    If dtCategoriaCombo.Rows(idx)("nome_categoria") = categoria Then
                        Return idx + 1
                    End If
                Next
                Return 0
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns nome_categoria of one non-deleted combo row for this item under the combo title, or
    ''' an empty string when the item is not in that combo.
    ''' </summary>
    Public Function ObterCategoriaDoItemNoCombo(codigoItem As Long, grupoCombo As String) As String
        Try
            Dim dtCategoriaCombo As New DataTable
            dtCategoriaCombo = utilitarios.RealizaConecaoMysqlDataTable("select nome_categoria from gw_combo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_master='" & codigoItem & "' and titulo='" & EscapaTextoSql(grupoCombo) & "' limit 0,1")
            If dtCategoriaCombo.Rows.Count > 0 Then
                Return dtCategoriaCombo.Rows(0)("nome_categoria")
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether the item has a row in the given combo category. categoriaCombo is matched
    ''' against the titulo column and titulo against nome_categoria, so callers pass the combo title
    ''' as the second argument and the category as the third.
    ''' </summary>
    Public Function VerificarItemVinculadoAoComboMontagem(codigoItem As Long, categoriaCombo As String, titulo As String) As Boolean
        Try
            Dim dtMontagemCombo As New DataTable
            ' A new license is created and loaded only when licenca is Nothing; an existing
            ' instance is used as it is, even if it holds no clients.
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            dtMontagemCombo = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_combo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_master='" & codigoItem & "' and titulo='" & EscapaTextoSql(categoriaCombo) & "' and nome_categoria='" & EscapaTextoSql(titulo) & "' limit 0,1")
            If dtMontagemCombo.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the item appears under any category of the combo title. Unlike the overload above,
    ''' it expects licenca to be loaded already.
    ''' </summary>
    Public Function VerificarItemVinculadoAoComboMontagem(codigoItem As Long, grupoCombo As String) As Boolean
        Try
            Dim dtMontagemCombo As New DataTable
            dtMontagemCombo = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_combo where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and codigo_master='" & codigoItem & "' and titulo='" & EscapaTextoSql(grupoCombo) & "' limit 0,1")
            If dtMontagemCombo.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reloads the license on every call, then returns titulo from the first row returned that
    ''' links the item (as codigo_sub) to the required group, or an empty string when none exists.
    ''' </summary>
    Public Function ObterTituloGrupoObrigatorio(codigoItem As Long, grupoObrigatorioItem As String) As String
        Try
            Dim dtGrupo As New DataTable
            licenca.ObterDadosLicenca()
            dtGrupo = utilitarios.RealizaConecaoMysqlDataTable("select titulo from gw_produto_selecao_app where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and grupo='" & EscapaTextoSql(grupoObrigatorioItem) & "' and codigo_sub='" & codigoItem & "'")
            If dtGrupo.Rows.Count > 0 Then
                Return dtGrupo.Rows(0)("titulo")
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as ObterTituloGrupoObrigatorio, reloading the license first, but only
    ''' reports whether any row exists.
    ''' </summary>
    Public Function VerificaItemObrigatorioVinculado(codigoItem As Long, grupoObrigatorioItem As String) As Boolean
        Try
            Dim dtProdutoObrigatorio As New DataTable
            licenca.ObterDadosLicenca()
            dtProdutoObrigatorio = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_selecao_app where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and grupo='" & EscapaTextoSql(grupoObrigatorioItem) & "' and codigo_sub='" & codigoItem & "'")
            If dtProdutoObrigatorio.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Restricts the required-group check to one titulo. licenca is created when Nothing and loaded
    ''' only when it holds no clients.
    ''' </summary>
    Public Function ObrigatorioConsultaItemNoGrupoTitulo(codigoItem As Long, grupo As String, titulo As String) As Boolean
        Try
            Dim dtProdutoObrigatorio As New DataTable
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
            End If
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            dtProdutoObrigatorio = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_produto_selecao_app where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and grupo='" & EscapaTextoSql(grupo) & "' and codigo_sub='" & codigoItem & "' and titulo='" & EscapaTextoSql(titulo) & "'")
            If dtProdutoObrigatorio.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Needs a positive _idLoja and a successful license load. When the store has non-deleted pizza
    ''' products, they replace _dtProdutosMontagem, where VerificaItemVinculadoProdutoEspecial and
    ''' EhItemDoGrupoMontagem then find them; when it has none, _dtProdutosMontagem stays as it was.
    ''' </summary>
    Public Function VerificaProdutoComPizzaHabilitado() As Boolean
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Não foi informada o id da empresa,operação cancelada!")
            End If
            If Not licenca.ObterDadosLicenca Then
                Throw New Exception("Não foi possível carregar os dados da empresa!")
            End If
            Dim dtProdutoPizza As New DataTable
            dtProdutoPizza = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & _idLoja & "' and pizza=1")
            If dtProdutoPizza.Rows.Count > 0 Then
                _dtProdutosMontagem = dtProdutoPizza
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether a non-deleted product uses DadosFiscal.CodigoCest; LIMIT 0,01 reads at most
    ''' one row because only existence matters.
    ''' </summary>
    Public Function VerificaProdutoVinculadoAoCest() As Boolean
        Try
            Dim dtProduto As New DataTable

            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE excluido=0 AND codigo_cest='" & EscapaTextoSql(DadosFiscal.CodigoCest) & "' LIMIT 0,01")
            If dtProduto.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Like the CEST and CFOP checks, deleted products are excluded here. None of the three
    ''' checks filters by store.
    ''' </summary>
    Public Function VerificaProdutoVinculadoNcm() As Boolean
        Try
            Dim dtProduto As New DataTable
            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE excluido=0 AND codigo_ncm='" & EscapaTextoSql(DadosFiscal.CodigoNcm) & "' LIMIT 0,01")
            If dtProduto.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same existence check against the cfop column, using DadosFiscal.CfopVenda.
    ''' </summary>
    Public Function VerificaProdutoVinculadoAoCfop() As Boolean
        Try
            Dim dtProduto As New DataTable

            dtProduto = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE excluido=0 AND cfop='" & EscapaTextoSql(DadosFiscal.CfopVenda) & "' LIMIT 0,01")
            If dtProduto.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' True when any of the three special-product tables has rows. A table that is still Nothing is
    ''' first replaced by an empty one, so the row counts never fail on Nothing.
    ''' </summary>
    Public Function VerificaItemVinculadoProdutoEspecial() As Boolean
        Try
            If IsNothing(_dtProdutosAdicionais) Then
                _dtProdutosAdicionais = New DataTable
            End If
            If IsNothing(_dtProdutosMontagem) Then
                _dtProdutosMontagem = New DataTable
            End If
            If IsNothing(_dtProdutosObrigatorios) Then
                _dtProdutosObrigatorios = New DataTable
            End If
            If _dtProdutosAdicionais.Rows.Count > 0 Or _dtProdutosMontagem.Rows.Count > 0 Or _dtProdutosObrigatorios.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns False without loading when DadosGerais.GrupoMontagem is empty. Otherwise, for each
    ''' product code in that pizza subgroup, in ordem_item order, it searches the product by code
    ''' and adds the found rows of _dtProdutos to _dtProdutosMontagem.
    ''' </summary>
    Private Function CarregaProdutoEspeciaisPizzaMontagem() As Boolean
        Try
            Dim dtProdutoMontagem As New DataTable
            If DadosGerais.GrupoMontagem = "" Then
                Return False
            End If
            dtProdutoMontagem = utilitarios.RealizaConecaoMysqlDataTable("select titulo,codigo_produto from gw_produto_pizza_subgrupo where excluido=0 and idloja='" & _idLoja & "' and titulo='" & EscapaTextoSql(DadosGerais.GrupoMontagem) & "' order by ordem_item asc")
            If dtProdutoMontagem.Rows.Count > 0 Then
                For iMontagem As Integer = 0 To dtProdutoMontagem.Rows.Count - 1
                    If Not IsNothing(_dtProdutosPesquisa) Then
                        _dtProdutosPesquisa.Rows.Clear()
                    End If
                    CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, dtProdutoMontagem.Rows(iMontagem)("codigo_produto"), False, False, True, True, Enuns.OrdenacaoCadastrosGerais.ORDEM, False, False)
                    If _dtProdutos.Rows.Count > 0 Then
                        If Not IsNothing(_dtProdutosMontagem) Then
                            ' When called from CarregaProdutosEspeciais the target is a new table
                            ' with no columns, and Merge adds the columns of _dtProdutos on the
                            ' first pass.
                            _dtProdutosMontagem.Merge(_dtProdutos)
                        Else
                            _dtProdutosMontagem = _dtProdutos
                        End If
                    End If
                Next

            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds _dtProdutosMontagem from gw_combo for DadosGerais.GrupoMontagem. One query lists the
    ''' group's categories by ordenacao; each category's items are then read by ordem_item, each
    ''' item code is searched, and one row is added per product found. grupo holds the 1-based
    ''' category position, totalGrupos the category count, qtdMaxima the combo row's qtd, and qtd
    ''' starts at 0. Example: with categories Drinks and Sides, each Sides product gets grupo 2 and
    ''' totalGrupos 2.
    ''' </summary>
    Private Function CarregaProdutoEspeciaisComboMontagem() As Boolean
        Try
            Dim dtItemMontagem As New DataTable
            Dim dtTituloMontagem As New DataTable
            Dim dtCategoria As New DataTable
            If DadosGerais.GrupoMontagem = "" Then
                Return False
            End If
            ' Columns are added to the empty table that CarregaProdutosEspeciais has just created;
            ' adding a column name that already exists throws, so this relies on that reset before
            ' each run.
            _dtProdutosMontagem.Columns.Add("codigo", GetType(Double))
            _dtProdutosMontagem.Columns.Add("descricao", GetType(String))
            _dtProdutosMontagem.Columns.Add("und_venda", GetType(String))
            _dtProdutosMontagem.Columns.Add("valor_venda", GetType(Double))
            _dtProdutosMontagem.Columns.Add("subgrupo", GetType(String))
            _dtProdutosMontagem.Columns.Add("impressao", GetType(String))
            _dtProdutosMontagem.Columns.Add("idloja", GetType(String))
            _dtProdutosMontagem.Columns.Add("totalGrupos", GetType(Integer))
            _dtProdutosMontagem.Columns.Add("grupo", GetType(String))
            _dtProdutosMontagem.Columns.Add("qtdMaxima", GetType(Double))
            _dtProdutosMontagem.Columns.Add("qtd", GetType(Double))
            _dtProdutosMontagem.Columns.Add("nome_categoria", GetType(String))
            _dtProdutosMontagem.Rows.Clear()
            ' Grouping by titulo and nome_categoria yields each category once; its row count
            ' becomes totalGrupos.
            dtCategoria = utilitarios.RealizaConecaoMysqlDataTable("select nome_categoria,titulo,codigo_master,subgrupo,qtd from gw_combo where excluido=0 and idloja='" & _idLoja & "' and titulo='" & EscapaTextoSql(DadosGerais.GrupoMontagem) & "' group by titulo,nome_categoria order by ordenacao asc")
            If dtCategoria.Rows.Count > 0 Then
                For iTitulo As Integer = 0 To dtCategoria.Rows.Count - 1
                    dtItemMontagem = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_combo where excluido=0 and idloja='" & _idLoja & "' and titulo='" & EscapaTextoSql(dtCategoria.Rows(iTitulo)("titulo")) & "' and nome_categoria='" & EscapaTextoSql(dtCategoria.Rows(iTitulo)("nome_categoria")) & "' order by ordem_item asc")
                    For iItemMontagem As Integer = 0 To dtItemMontagem.Rows.Count - 1
                        CarregaCadastroProdutosVendas(OpcaoPesquisaProduto.CODIGO, dtItemMontagem.Rows(iItemMontagem)("codigo_master"), True, False, True, True, Enuns.OrdenacaoCadastrosGerais.ORDEM, False, False)
                        If _dtProdutos.Rows.Count > 0 Then
                            For ip As Integer = 0 To _dtProdutos.Rows.Count - 1
                                ' Values are passed in the order the columns were added above, so
                                ' a change to either list must be matched in the other.
                                _dtProdutosMontagem.Rows.Add(_dtProdutos.Rows(ip)("codigo"), _dtProdutos.Rows(ip)("descricao"), _dtProdutos.Rows(ip)("und_venda"), _dtProdutos.Rows(ip)("valor_venda"), dtItemMontagem.Rows(iItemMontagem)("subgrupo"), _dtProdutos.Rows(ip)("impressao"), _dtProdutos.Rows(ip)("idloja"), dtCategoria.Rows.Count, iTitulo + 1, dtItemMontagem.Rows(iItemMontagem)("qtd"), 0, dtCategoria.Rows(iTitulo)("nome_categoria"))
                            Next
                        End If
                    Next
                Next
            End If


            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the three special-product tables with new empty ones, then loads assembly items for
    ''' COMBO or PIZZA; HAMBURGUER and RODIZIO load none here. Required and additional items are
    ''' then loaded for every option, and DadosGerais.PossuiItemVinculado records whether any of the
    ''' three tables got rows.
    ''' </summary>
    Public Function CarregaProdutosEspeciais(opcaoProduto As OpcaoProdutosEspeciais) As Boolean
        Try
            Dim dtProdutoMontagem As New DataTable
            _dtProdutosObrigatorios = New DataTable
            _dtProdutosMontagem = New DataTable
            _dtProdutosAdicionais = New DataTable
            If Not IsNothing(_dtProdutosMontagem) Then
                _dtProdutosMontagem.Rows.Clear()
            End If
            If Not IsNothing(_dtProdutosObrigatorios) Then
                _dtProdutosObrigatorios.Rows.Clear()
                _dtProdutosObrigatorios.Columns.Clear()
            End If

            If Not IsNothing(_dtProdutosAdicionais) Then
                _dtProdutosAdicionais.Rows.Clear()
            End If

            Select Case opcaoProduto
                Case OpcaoProdutosEspeciais.COMBO
                    CarregaProdutoEspeciaisComboMontagem()
                Case OpcaoProdutosEspeciais.HAMBURGUER

                Case OpcaoProdutosEspeciais.PIZZA
                    CarregaProdutoEspeciaisPizzaMontagem()
                Case OpcaoProdutosEspeciais.RODIZIO

            End Select
            CarregaProdutosObrigatorios(opcaoProduto)
            CarregaProdutoAdicionais(opcaoProduto)
            DadosGerais.PossuiItemVinculado = VerificaItemVinculadoProdutoEspecial()
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks the item in order: additional group first, then the required group under the title
    ''' found for the item, then the codes in _dtProdutosMontagem. It returns False only when all
    ''' three checks miss, and throws when the product search call fails.
    ''' </summary>
    Public Function EhItemDoGrupoMontagem(codigoItemMontagem As Long) As Boolean
        Try
            Dim titulo As String

            If Not PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.SERVIDOR, True, True, False, False, "", False) Then
                Throw New Exception("Produto inválido!")
            End If


            If Not AdicionaisPesquisa(codigoItemMontagem, DadosGerais.GrupoAdicional) Then

                ' An item with no row in the required group gets an empty title, so the title
                ' check below searches for titulo=''.
                titulo = ObterTituloGrupoObrigatorio(codigoItemMontagem, DadosGerais.GrupoObrigatorio)

                If Not ObrigatorioConsultaItemNoGrupoTitulo(codigoItemMontagem, DadosGerais.GrupoObrigatorio, titulo) Then
                    ' The filter reads as codigo=123 for item 123 and needs a codigo column, which
                    ' both the combo and pizza loaders give the table.
                    If _dtProdutosMontagem.Select("codigo=" & codigoItemMontagem).Length <= 0 Then
                        Return False
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            ' Throw with no argument rethrows the caught exception with its original stack trace,
            ' unlike most methods in this file.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when the item is not found in DadosGerais.GrupoAdicional; otherwise it returns
    ''' DadosGerais.AdicionalQtdMaximaTitulo as it stands after AdicionaisPesquisa has run. It
    ''' throws when the product search call fails.
    ''' </summary>
    Public Function ObterQtdMaximaAdicional(codigoItemAdicional As Long, grupoAdicional As String) As Integer
        Try

            If Not PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.SERVIDOR, True, True, False, False, "", False) Then
                Throw New Exception("Produto inválido!")
            End If

            If (Not AdicionaisPesquisa(codigoItemAdicional, DadosGerais.GrupoAdicional)) Then

                Return 0

            End If

            Return DadosGerais.AdicionalQtdMaximaTitulo
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
