' Saves, soft-deletes and queries one store's products and their additional-item links by building
' MySQL commands from the class's DadosGerais and DadosFiscal data. Every command goes through
' utilitarios.RealizaConecaoMysqlDataTable. Callers must set _idLoja, the logged operator's code
' and name, and, for the history query, _setorOperacaoLog before calling. GravarProduto finds or
' creates the product row and rewrites its columns, then updates the photo and the pizza-subgroup
' link to match. The delete methods only flag rows with excluido=1. Option Compare Text makes this
' file's string comparisons, such as the empty-string checks, case-insensitive.
Option Compare Text

Imports CytaRio
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports GwLicenca.Gw
Imports DevExpress.Printing.Core.Native
Imports DevExpress.XlsReport.Export.Xls
Imports System.Drawing.Imaging
Imports System.Drawing
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.DB.Helpers
Imports GwDllNFC

Partial Public Class cls_produtos


    ''' <summary>
    ''' Returns True on success and reports every failure as an exception, so it never returns
    ''' False. A positive idloja replaces _idLoja for this and later calls; 0 keeps the store set
    ''' earlier. editarCamposExtras also writes the purchase-side columns.
    ''' </summary>
    Public Function GravarProduto(Optional editarCamposExtras As Boolean = False, Optional idloja As Integer = 0) As Boolean
        Try
            If idloja > 0 Then
                _idLoja = idloja
            End If

            ' dtConsult is reused. After the find-or-insert step its first row holds the product
            ' id that both UPDATEs target. Later it is overwritten by the pizza-subgroup lookup,
            ' so any new use of the product id must come before that query.
            Dim dtConsult = New DataTable

            '////////////////////////////////////////////////////////////
            '//Garantir que os dados do operador logado seja informados
            '////////////////////////////////////////////////////////////
            If _nomeOperadorLogado = "" Then
                ' Both operator values are needed because the product UPDATE stamps
                ' codigo_operador and nome_operador on the row.
                Throw New Exception("Nome do operador logado não informado!")
            End If
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            ' Licence data must load because the UPDATE reads
            ' licenca.Cliente(0).DadosFiscais.NumeroCaixa for numero_caixa.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter dados da loja selecionada!")
            End If

            '/////////////////////////////////////////////////////////////////
            '//Verifica se codigo de referencia ja esta em uso na loja
            '/////////////////////////////////////////////////////////////////
            If DadosGerais.CodigoDeReferencia = "0" Then
                ' A reference code of "0" means no reference. It is stored as empty and skips the
                ' uniqueness check, so typing 0 clears the product's reference.
                DadosGerais.CodigoDeReferencia = ""
            End If
            If DadosGerais.CodigoDeReferencia <> "" Then
                ' Searches for a different, non-deleted product in the same store with the same
                ' reference code. The codigo<> clause excludes the product being saved, so
                ' re-saving it unchanged is not a clash. For example, saving product 15 with
                ' reference "ABC" while product 22 holds "ABC" returns product 22's row.
                dtConsult = utilitarios.RealizaConecaoMysqlDataTable("select codigo,descricao from gw_produto where excluido=0 and idloja='" & _idLoja & "' and codigo_referencia='" & TextoSql(DadosGerais.CodigoDeReferencia) & "' and codigo<>'" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If dtConsult.Rows.Count > 0 Then
                    ' Only the first clashing row is reported, and nothing has been written yet at
                    ' this point.
                    Throw New Exception("Já existe uma vinculação com este código de referencia: " & vbNewLine & "Código: " & dtConsult.Rows(0)("codigo") & vbNewLine & "Produto: " & dtConsult.Rows(0)("descricao"))
                End If
            End If

            '//////////////////////////////////////////////////////////////////////////////////////////
            '//verifica se ja existe o produto cadastrado,se existir atualiza dados do manager.
            '//obs:antes de atualizar o produto cadastrado é verificado se já existe cadastro no manager.
            '//////////////////////////////////////////////////////////////////////////////////////////
            dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE excluido=0 AND idloja='" & _idLoja & "' AND codigo='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            ' With no active row for this code in the store, a bare row is inserted with only
            ' codigo and idloja. It is then re-read to get its id, so new and existing products
            ' share the single UPDATE below.
            If dtConsult.Rows.Count <= 0 Then
                utilitarios.RealizaConecaoMysqlDataTable("INSERT INTO gw_produto(codigo,idloja)VALUES('" & DadosGerais.CodigoProduto & "','" & _idLoja & "')", TipoConexaoBancoDados.Local, "", "evrafen")
                dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE excluido=0 AND idloja='" & _idLoja & "' AND codigo='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            End If
            ' If even the re-read finds no row, control skips to the exception after this block.
            If dtConsult.Rows.Count > 0 Then
                ' Rewrites the whole row and stamps the operator, cash-register number and current
                ' date-time. It resets excluido=0 and sets pendente_exportacao=1. Booleans become
                ' 1 or 0 through IIf, and money values go through FormataMoedaMysql with two
                ' decimals. cfop and cfop_dentro both receive CfopVenda, while montagem_titulo and
                ' grupo_montagem both receive GrupoMontagem. desativado is appended without
                ' quotes.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET " &
                                                         "descricao='" & TextoSql(DadosGerais.DescricaoProduto) & "'," &
                                                         "grupo='" & TextoSql(DadosGerais.Grupo) & "'," &
                                                         "subgrupo='" & TextoSql(DadosGerais.SubGrupo) & "'," &
                                                         "und_venda='" & TextoSql(DadosGerais.UnidadeVenda) & "'," &
                                                         "tributo='" & TextoSql(DadosFiscal.EcfTributo) & "'," &
                                                         "alicota='" & utilitarios.FormataMoedaMysql(DadosFiscal.EcfAliquota, 2, True) & "'," &
                                                         "impressao='" & TextoSql(DadosGerais.LocalImpressao) & "'," &
                                                         "valor_venda='" & utilitarios.FormataMoedaMysql(DadosGerais.PrecoVenda, 2, True) & "'," &
                                                         "idloja='" & _idLoja & "'," &
                                                         "numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," &
                                                         "datahora='" & utilitarios.ObterDataHoraPadraoMysql & "'," &
                                                         "codigo_operador='" & _codigoOperadorLogado & "'," &
                                                         "nome_operador='" & TextoSql(_nomeOperadorLogado) & "'," &
                                                         "loja_virtual='" & IIf(DadosGerais.ProdutoEcommerce, 1, 0) & "'," &
                                                         "codigo_ncm='" & TextoSql(DadosFiscal.CodigoNcm) & "'," &
                                                         "ean='" & TextoSql(DadosFiscal.CodigoEan) & "'," &
                                                         "cfop='" & TextoSql(DadosFiscal.CfopVenda) & "'," &
                                                         "nao_visualizar='" & IIf(DadosGerais.ProdutoDeEstoque, 1, 0) & "'," &
                                                         "producao='" & IIf(DadosGerais.ProdutoDeProducao, 1, 0) & "'," &
                                                         "servico='" & IIf(DadosGerais.ProdutoDeServico, 1, 0) & "'," &
                                                         "ecf_iat='" & TextoSql(DadosFiscal.ecfIAT) & "'," &
                                                         "ecf_iptt='" & TextoSql(DadosFiscal.EcfIPTT) & "'," &
                                                         "origem_produto='" & TextoSql(DadosFiscal.OrigemMercadoria) & "'," &
                                                         "CNPJFab='" & TextoSql(DadosFiscal.IpiCnpjFabricante) & "'," &
                                                         "grupo_fiscal='" & TextoSql(DadosFiscal.GrupoFiscalSatNfce) & "'," &
                                                         "ipi_codigo_classeenquadramento='" & TextoSql(DadosFiscal.IpiClasseEnquadramento) & "'," &
                                                         "ipi_cnpjprodutos='" & TextoSql(DadosFiscal.IpicnpjProutor) & "'," &
                                                         "ipi_codigoselo='" & TextoSql(DadosFiscal.IpiCodigoSeloControle) & "'," &
                                                         "ipi_qtdselo='" & TextoSql(DadosFiscal.IpiQtdSeloControle) & "'," &
                                                         "ipi_codigoenquadramento='" & TextoSql(DadosFiscal.IpiCodigoEnquadramentoLegal) & "'," &
                                                         "cfop_dentro='" & TextoSql(DadosFiscal.CfopVenda) & "'," &
                                                         "cobrar_servico='" & IIf(DadosGerais.CobrarServico, 1, 0) & "'," &
                                                         "codigo_referencia='" & TextoSql(DadosGerais.CodigoDeReferencia) & "'," &
                                                         "grupo_fiscal_nfe='" & TextoSql(DadosFiscal.GrupoFiscalNfe) & "'," &
                                                         "produto_balanca='" & IIf(DadosGerais.ProdutoBalanca, 1, 0) & "'," &
                                                         "codigo_cest='" & TextoSql(DadosFiscal.CodigoCest) & "'," &
                                                         "grupo_ipi='" & TextoSql(DadosFiscal.IpiCategoria) & "'," &
                                                         "texto_fiscal='" & TextoSql(DadosFiscal.TextoFiscal) & "'," &
                                                         "cBenef='" & TextoSql(DadosFiscal.CodigoBeneficioFiscal) & "'," &
                                                         "indEscala='" & TextoSql(DadosFiscal.IpiIndicadorEscalaRelevante) & "'," &
                                                         "caminho_img='" & TextoSql(DadosGerais.ImagemCaminho) & "'," &
                                                         "tempo='" & IIf(DadosGerais.TempoPreparo = 0, 0, DadosGerais.TempoPreparo) & "'," &
                                                         "pizza='" & IIf(DadosGerais.Pizza, 1, 0) & "'," &
                                                         "combo='" & IIf(DadosGerais.Combo, 1, 0) & "'," &
                                                         "montagem_titulo='" & TextoSql(DadosGerais.GrupoMontagem) & "'," &
                                                         "grupo_montagem='" & TextoSql(DadosGerais.GrupoMontagem) & "'," &
                                                         "grupo_adicional='" & TextoSql(DadosGerais.GrupoAdicional) & "'," &
                                                         "grupo_obrigatorio='" & TextoSql(DadosGerais.GrupoObrigatorio) & "'," &
                                                         "codigo_departamento='" & TextoSql(DadosGerais.CodigoDepartamentoBalanca) & "'," &
                                                         "codigo_etiqueta='" & TextoSql(DadosGerais.CodigoEtiquetaBalanca) & "'," &
                                                         "receita_produto='" & TextoSql(DadosGerais.ReceitaInformacoesExtraBalanca) & "'," &
                                                         "produto_balanca='" & IIf(DadosGerais.ProdutoBalanca, 1, 0) & "'," &
                                                         "dias_vencimento='" & IIf(DadosGerais.DiasVencimentoProduto = 0, 0, DadosGerais.DiasVencimentoProduto) & "'," &
                                                         "grupo_observacao='" & TextoSql(DadosGerais.grupoObservacao) & "'," &
                                                         "observacao='" & IIf(DadosGerais.ObservacaoAtiva, 1, 0) & "'," &
                                                         "excluido=0," &
                                                         "obs_produto='" & TextoSql(DadosGerais.EcommerceDescritivo) & "'," &
                                                         "preco_venda_app='" & utilitarios.FormataMoedaMysql(Convert.ToDouble(DadosGerais.EcommercePrecoVenda), 2, True) & "'," &
                                                         "descricao_ecommerce='" & TextoSql(DadosGerais.EcommerceDescricao) & "'," &
                                                         "pendente_exportacao=1" &
                                                         ",happy_hour='" & TextoSql(DadosGerais.HappyTitulo) & "'" &
                                                         ",desativado=" & DadosGerais.Desativado &
                                                         " WHERE id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                '//////////////////////////////////////////////////////////////////////////////////////
                '//Editar campo extras
                '/////////////////////////////////////////////////////////////////////////////////////
                'Este procedimento foi inserido apenas para ajudar na implantação nos clientes
                If editarCamposExtras Then
                    ' A factor of zero or less is saved as 1; for example, -2 becomes 1. The
                    ' change is made on the DadosGerais object itself, not just in the SQL.
                    If DadosGerais.Fator <= 0 Then
                        DadosGerais.Fator = 1
                    End If
                    ' Writes purchase unit, conversion factor, purchase price and the four plano
                    ' columns to the same row id. When editarCamposExtras is False, these columns
                    ' are left untouched.
                    utilitarios.RealizaConecaoMysqlDataTable("update gw_produto set und_compra='" & TextoSql(DadosGerais.UnidadeCompra) & "',fator_conversao='" & utilitarios.FormataMoedaMysql(DadosGerais.Fator, 2, True) & "',preco_compra='" & utilitarios.FormataMoedaMysql(DadosGerais.PrecoCompra, 2, True) & "',plano1_compras='" & TextoSql(DadosGerais.PlanoContaCompra1) & "',plano2_compras='" & TextoSql(DadosGerais.PlanoContaCompra2) & "',plano3_compras='" & TextoSql(DadosGerais.PlanoContaCompra3) & "',plano4_compras='" & TextoSql(DadosGerais.PlanoContaCompra4) & "' where id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                End If

                '////////////////////////////////////////////////////////
                '//Verifica se foi selecionada alguma imagem para upload
                '////////////////////////////////////////////////////////
                If DadosGerais.ImagemCaminho <> "" Then
                    ' Runs only when an image path is set, and only after caminho_img has already
                    ' been saved on the row.
                    GravaFotoProduto()
                End If

                '/////////////////////////////////////////////////////////////////////////////////////
                '//Grava Pizza Subgrupo,Caso for produto Pizza
                '/////////////////////////////////////////////////////////////////////////////////////
                dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND codigo_produto='" & DadosGerais.CodigoProduto & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
                ' Keeps the pizza subgroup in step with the product. A pizza product whose
                ' subgroup row already exists has that row's title set to GrupoMontagem, and only
                ' the first row is changed. A pizza product with no such row gets one through
                ' GravaPizzaMontagem. A non-pizza product has its rows' titles blanked rather than
                ' deleted.
                If DadosGerais.Pizza Then
                    If dtConsult.Rows.Count > 0 Then
                        utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET titulo='" & TextoSql(DadosGerais.GrupoMontagem) & "' WHERE id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                    Else
                        ' For example, if PizzaTitulo is empty and GrupoMontagem is "Pizzas G",
                        ' PizzaTitulo becomes "Pizzas G" before GravaPizzaMontagem runs. A title
                        ' the caller already set is kept.
                        If DadosGerais.PizzaTitulo = "" And DadosGerais.GrupoMontagem <> "" Then
                            DadosGerais.PizzaTitulo = DadosGerais.GrupoMontagem
                        End If
                        GravaPizzaMontagem()
                    End If
                Else
                    If dtConsult.Rows.Count > 0 Then
                        ' Unlike the pizza branch, this loop blanks the title on every matched
                        ' row, not only the first.
                        For i As Integer = 0 To dtConsult.Rows.Count - 1
                            utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET titulo='' WHERE id='" & dtConsult.Rows(i)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                        Next
                    End If
                End If

                ' Reached whether or not an image or subgroup step did anything, so True only
                ' means the product row was written.
                Return True
            End If
            ' Reached only when the lookup, insert and re-read still left no active row for this
            ' code and store.
            Throw New Exception("Erro ao Gravar ou atualizar o produto! Não foi possivel obter o id de registro.")
        Catch ex As Exception
            ' Rewraps the error so callers get a plain Exception with the same message. The
            ' original exception type and stack trace are not carried over; the other methods here
            ' do the same.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the current product by code within _idLoja and returns True, or throws. It
    ''' checks neither the operator nor _idLoja, so a zero store id or an already-deleted product
    ''' finds no row and ends in the exception below.
    ''' </summary>
    Public Function ExcluirProduto() As Boolean
        Try
            Dim dtConsult As New DataTable
            ' These three codes are refused before any query runs. CodigoProduto is compared as a
            ' number.
            If DadosGerais.CodigoProduto = 9999 Or DadosGerais.CodigoProduto = 9998 Or DadosGerais.CodigoProduto = 9997 Then
                Throw New Exception("Código de uso interno no sistema,operação cancelada!")
            End If
            dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto WHERE idloja='" & _idLoja & "' AND codigo='" & DadosGerais.CodigoProduto & "' AND excluido=0", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtConsult.Rows.Count > 0 Then
                ' The row stays in the table, flagged excluido=1 and pendente_exportacao=1. The
                ' lookups in GravarProduto filter on excluido=0, so saving this code again inserts
                ' a fresh row rather than reviving this one.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto SET excluido=1,pendente_exportacao=1 WHERE id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                '/////////////////////////////////////////////////////////////////////////////////////
                '//Exclusão Logica do vinculo de montagem,caso exista
                '/////////////////////////////////////////////////////////////////////////////////////
                dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_pizza_subgrupo WHERE idloja='" & _idLoja & "' AND titulo='" & TextoSql(DadosGerais.GrupoMontagem) & "'  AND codigo_produto='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                ' The subgroup link is matched on the current GrupoMontagem title and the product
                ' code, and only the first match is flagged. If GravarProduto had already blanked
                ' the title for a non-pizza product and GrupoMontagem is not empty, nothing
                ' matches here.
                If dtConsult.Rows.Count > 0 Then
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_pizza_subgrupo SET excluido=1 WHERE id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                End If
                ' Returns True whether or not a subgroup link was found and flagged.
                Return True
            Else
                Throw New Exception("Erro ao excluir produto! Não foi possível obter o id do registro")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    '///////////////////////////////////////////////////////////////////////////////////////////////////////////
    '//Procedimentos de carregamento de foto
    '///////////////////////////////////////////////////////////////////////////////////////////////////////////
    Public Function CarregaFotoProduto(pctFoto As PictureEdit) As Boolean
        ' Shows the product's stored image in the given PictureEdit, returning False when there is
        ' no image path.
        Try
            ' The picture is cleared first so that a previous product's image does not stay
            ' visible when this product has no path.
            pctFoto.Image = Nothing
            If DadosGerais.ImagemCaminho = "" Then
                Return False
            End If
            ' The URL is the server base address, then the download endpoint, then ImagemCaminho
            ' appended unchanged. LoadAsync returns before the download finishes, so a True result
            ' means the load started, not that it succeeded.
            pctFoto.LoadAsync(utilitarios.CaminhoCompletoServidorWamp & "/GwApiPdv/api/util/download/?arquivo=" & DadosGerais.ImagemCaminho)
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    '///////////////////////////////////////////////////////////////////////////////////////////////////////////
    '//DataTable respnsável por carregar grid com histórico das alterações feitos no selecionado.
    '//Este procedimento é usado nos modulos maanger e pdv
    '///////////////////////////////////////////////////////////////////////////////////////////////////////////
    Public Function CarregaGridHistorico() As DataTable
        ' Returns every gw_log column for this product, newest first, filtered by store, log
        ' sector and product code. Each of the three preconditions throws before the query runs.
        Try
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não foi informado!")
            End If
            If DadosGerais.CodigoProduto <= 0 Then
                Throw New Exception("Código do produto não informado")
            End If
            If _setorOperacaoLog = "" Then
                Throw New Exception("Setor não informado!")
            End If
            ' The log's codigo_referencia column is matched against CodigoProduto, not
            ' DadosGerais.CodigoDeReferencia.
            Return utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_log WHERE idloja='" & _idLoja & "' AND setor_operacao='" & TextoSql(_setorOperacaoLog) & "' AND codigo_referencia='" & DadosGerais.CodigoProduto & "' ORDER BY datahora DESC", TipoConexaoBancoDados.Local, "", "evrafen")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '//////////////////////////////////////////////////////////////////////////////////////////////
    '//Verifica se item adicional a ser excluido ou editado está vinculados a produtos do cardapio
    '//////////////////////////////////////////////////////////////////////////////////////////////
    Public Function VerificaItemAdcionalVinculado(ByVal codigoItem As Long, ByVal grupoItem As String) As Boolean
        ' Returns True when at least one non-deleted row in gw_produto_adicionais_ecommerce links
        ' codigoItem within grupoItem, and False when none does.
        Try
            Dim dtConsult = New DataTable
            ' The store id comes from the licence's first client rather than _idLoja, so this
            ' method does not depend on _idLoja having been set.
            licenca.ObterDadosLicenca()
            dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_adicionais_ecommerce WHERE idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' AND excluido=0 AND grupo='" & TextoSql(grupoItem) & "' and codigo_produto_adicional='" & codigoItem & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtConsult.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '///////////////////////////////////////////////////////////////////////////////////////////////
    '//Este trecho é responsável pelo carregamento dos dados de grupos adicionais de reordenação
    '//obs: Esta rotina é apenas para uso intero no manager.Não atende o aplicativo(PDV)
    '///////////////////////////////////////////////////////////////////////////////////////////////
    Public Function CarregaDadosGrupoAdicionais(Optional CarregarApenasNomesGrupos As Boolean = False) As Boolean
        ' Fills DtProdutosAdicionais in one of two modes and returns whether any rows came back.
        ' With CarregarApenasNomesGrupos set, it loads one row per group and lists the group
        ' names. Otherwise it loads every item of DadosGerais.GrupoAdicional.
        Try
            ' The list is rebuilt on every call, so names never pile up across calls. It stays
            ' empty in the full-group mode and whenever the query returns nothing.
            _listaDeGruposAdicionais = New List(Of String)
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If CarregarApenasNomesGrupos Then
                ' GROUP BY grupo collapses the rows to one per group. For example, three "Molhos"
                ' items and two "Bordas" items give two rows, and the list holds "Molhos" and
                ' "Bordas".
                DtProdutosAdicionais = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND excluido=0 GROUP BY grupo", TipoConexaoBancoDados.Local, "", "evrafen")
                If DtProdutosAdicionais.Rows.Count > 0 Then
                    For i As Integer = 0 To DtProdutosAdicionais.Rows.Count - 1
                        _listaDeGruposAdicionais.Add(DtProdutosAdicionais.Rows(i)("grupo"))
                    Next
                    Return True
                End If
            Else
                ' The full-group mode requires a group name. The check runs after the list has
                ' already been reset.
                If DadosGerais.GrupoAdicional = "" Then
                    Throw New Exception("Grupo Adicional não informado!")
                End If
                ' Loads every active item of the chosen group into DtProdutosAdicionais and
                ' replaces whatever table it held before.
                DtProdutosAdicionais = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND excluido=0 AND grupo='" & TextoSql(DadosGerais.GrupoAdicional) & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                If DtProdutosAdicionais.Rows.Count > 0 Then
                    Return True
                End If
            End If
            ' In either mode, False means the query returned no rows. DtProdutosAdicionais then
            ' holds that empty result.
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    '///////////////////////////////////////////////////////////////////////////////////////////////
    '//Este trecho é responsável pela exclusão dos dados de grupos adicionais de reordenação
    '//obs: Esta rotina é apenas para uso intero no manager.Não atende o aplicativo(PDV)
    '///////////////////////////////////////////////////////////////////////////////////////////////
    Public Function ExcluirProdutoVinculadoAdicional() As Boolean
        ' Soft-deletes the link of product CodigoProduto within the additional group
        ' DadosGerais.GrupoAdicional for _idLoja. It requires store, group, product code and
        ' operator values, and throws if any is missing.
        Try
            Dim dtConsult As New DataTable
            If _idLoja <= 0 Then
                Throw New Exception("Id da loja não informado!")
            End If
            If DadosGerais.GrupoAdicional = "" Then
                Throw New Exception("Grupo Adicional não informado!")
            End If
            If DadosGerais.CodigoProduto <= 0 Then
                Throw New Exception("Codigo do produto não informado!")
            End If
            If _codigoOperadorLogado <= 0 Then
                Throw New Exception("Código do operador logado não informado!")
            End If
            If _nomeOperadorLogado = "" Then
                Throw New Exception("Nome do operador logado não informado!")
            End If

            ' Only the first matching row is used.
            dtConsult = utilitarios.RealizaConecaoMysqlDataTable("SELECT id FROM gw_produto_adicionais_ecommerce WHERE idloja='" & _idLoja & "' AND grupo='" & TextoSql(DadosGerais.GrupoAdicional) & "' AND codigo_produto_adicional='" & DadosGerais.CodigoProduto & "'", TipoConexaoBancoDados.Local, "", "evrafen")
            If dtConsult.Rows.Count > 0 Then
                ' The row is kept but flagged excluido=1 and pendente_exportacao=1, and stamped
                ' with the operator and the current date-time.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE gw_produto_adicionais_ecommerce SET excluido=1,codigo_operador='" & _codigoOperadorLogado & "',nome_operador='" & TextoSql(_nomeOperadorLogado) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',pendente_exportacao=1 WHERE id='" & dtConsult.Rows(0)("id") & "'", TipoConexaoBancoDados.Local, "", "evrafen")
                Return True
            Else
                ' Reached when no row links this product code to the group in this store.
                Throw New Exception("Não foi possível excluir prodito vinculado! Erro na tentativa de obter o id do registro.")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '//Protege valores de texto usados nos comandos SQL
    Private Function TextoSql(valor As String) As String
        ' Doubles each backslash and each single quote so the value can sit inside a single-quoted
        ' MySQL string. For example, Pão d'Alho becomes Pão d''Alho, and C:\img becomes C:\\img.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

End Class
