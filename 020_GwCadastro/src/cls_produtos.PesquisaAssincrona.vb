' Loads one product of the current store from gw_produto and copies its first matching row into
' the DadosGerais and DadosFiscal members. The method checks the store and product code, then
' builds a filtered query that matches the code and, unless only the code is requested, also the
' reference code. When a row is found, it pulls in data from helper objects: happy hour, block
' record, group category, pizza pieces, price table, technical sheet and unit fractionality. It
' returns True when a row was loaded and False when none matched. Any failure is rethrown as a new
' Exception that carries only the message.
Option Compare Text

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ACBrLib.Core.DFe.NFe
Imports CytaRio
Imports GwCadastro.Vindi
Imports GwCadastro.IfoodApi

Partial Public Class cls_produtos

#Region "FUNÇÕES"

    ''' <summary>
    ''' All the optional flags only add or drop SQL filter fragments, and tabelaPreco only reprices
    ''' the loaded sale price. With the defaults, zero-price products are accepted, only sale items
    ''' (nao_visualizar=0) are returned and deactivated products are excluded. The caller must set
    ''' IdLoja and DadosGerais.CodigoProduto before calling, because both are checked first.
    ''' </summary>
    Public Async Function PesquisaProdutoVendaPeloCodigoProdutoAsyncronica(
        Optional ByVal localConexao As TipoConexaoBancoDados = TipoConexaoBancoDados.SERVIDOR,
        Optional ByVal aceitarPrezoZero As Boolean = True,
        Optional ByVal somenteProdutoDeVenda As Boolean = True,
        Optional ByVal somenteConsultaPeloCampoCodigo As Boolean = False,
        Optional ByVal carregarProdutoDesativado As Boolean = False,
        Optional ByVal tabelaPreco As String = "",
        Optional ByVal produtoServico As Boolean = False) As Task(Of Boolean)
        Try
            Dim sql As String 'Variavel de sql
            ' The zero-price filter starts out active and is emptied only when zero prices are
            ' accepted, so by default it adds nothing to the query.
            Dim _sqlPrecoZero As String = " and valor_venda>0 "
            Dim _sqlProdVenda As String = IIf(somenteProdutoDeVenda = True, " and nao_visualizar=0 ", "")
            Dim _sqlProdDesativado As String = IIf(Not carregarProdutoDesativado = True, " and desativado=0 ", "")
            Dim _sqlProdServico As String = IIf(produtoServico = True, " and servico=1 ", "")
            ' The flag's value is copied here, before any later change to the parameter, and this
            ' copy is what decides at the query whether the reference-code branch is added.
            Dim _somenteCodigoSolicitado As Boolean = somenteConsultaPeloCampoCodigo
            If aceitarPrezoZero = True Then  'NOTA 01 inserido dia 20/03/2019
                _sqlPrecoZero = ""
            End If

            ' The result table is reset before validation, so a call that throws leaves it empty
            ' instead of holding a previous product.
            _dtProdutosPesquisa = New DataTable

            If Not _idLoja > 0 Then
                Throw New Exception("Id da empresa não foi informado!")
            End If

            If Me.DadosGerais.CodigoProduto <= 0 Then
                Throw New Exception("Código do produto não foi informado!")
            End If
            ' A reference code of "0" counts as no reference, so it falls into the empty-reference
            ' handling below.
            If Me.DadosGerais.CodigoDeReferencia = "0" Then
                Me.DadosGerais.CodigoDeReferencia = ""
            End If

            If Me.DadosGerais.CodigoDeReferencia = "" And Not somenteConsultaPeloCampoCodigo = True Then
                somenteConsultaPeloCampoCodigo = True
            End If

            ' With no reference, the reference takes the product code. The value is overwritten
            ' anyway by the row's codigo_referencia once a product is loaded.
            If String.IsNullOrEmpty(Me.DadosGerais.CodigoDeReferencia) Then Me.DadosGerais.CodigoDeReferencia = Me.DadosGerais.CodigoProduto

            sql = "select * from gw_produto where excluido=0" & _sqlProdVenda & _sqlProdDesativado & " and idloja='" & _idLoja & "'" & _sqlPrecoZero & " and codigo='" & Me.DadosGerais.CodigoProduto & _sqlProdServico & "' or (excluido=0" & _sqlProdVenda & " and desativado=0  and idloja='" & _idLoja & "'" & _sqlPrecoZero & _sqlProdDesativado & _sqlProdServico & " and codigo_referencia='" & Me.DadosGerais.CodigoProduto & "') order by codigo asc"
            ' The first branch matches codigo exactly. Unless only the code was requested, an OR
            ' branch repeats the store and filter conditions and matches codigo_referencia against
            ' the same product code. SQL AND binds tighter than OR, so each branch stands on its
            ' own. Ordering by codigo puts the lowest code first. For example, asking for 123 when
            ' code 123 exists and code 50 has reference '123' loads product 50.
            _dtProdutosPesquisa = Await utilitarios.RealizaConecaoMysqlDataTableAsync("select * from gw_produto where excluido=0" & _sqlProdVenda & _sqlProdDesativado & " and idloja='" & _idLoja & "'" & _sqlPrecoZero & " and codigo='" & Me.DadosGerais.CodigoProduto & "'" & _sqlProdServico & IIf(_somenteCodigoSolicitado, "", " or (excluido=0" & _sqlProdVenda & " and idloja='" & _idLoja & "'" & _sqlPrecoZero & _sqlProdDesativado & _sqlProdServico & " and codigo_referencia='" & Me.DadosGerais.CodigoProduto & "')") & " order by codigo asc", localConexao, "")

            ' Only row 0 is read. Any other matches from the reference branch are ignored,
            ' although they stay in the table.
            If _dtProdutosPesquisa.Rows.Count > 0 Then
                '    'REUNINDO AS INFORMAÇÕES DO PRODUTO********************************************************************

                '    'PEGANDO INFORMAÇÕES DO NFSE SEM O USO DA PROPRIEDADE NFE, POIS NÃO SEI A COMPATIBILIDADE DO MESMO************
                Me.DadosFiscal.NfseCodigoServico = Me.DtProdutosPesquisa.Rows(0).Item("iss_codigo_fiscal_proprio")
                Me.DadosFiscal.NfseAliquota = CDec(Me.DtProdutosPesquisa.Rows(0).Item("iss_aliquota"))
                ' An empty ISS-withheld value is normalized to "NÃO", so callers always receive a
                ' text value.
                Me.DadosFiscal.NfseIssRetido = Me.DtProdutosPesquisa.Rows(0).Item("iss_retido")
                If String.IsNullOrEmpty(Me.DadosFiscal.NfseIssRetido) Then
                    Me.DadosFiscal.NfseIssRetido = "NÃO"
                End If

                '    '*************************************************************************************

                Me.DadosGerais.Balanca_gravar_preco = _dtProdutosPesquisa.Rows(0).Item("balanca_gravar_preco")
                Me.DadosGerais.ImpressaoIndividual = _dtProdutosPesquisa.Rows(0).Item("impressao_individual")
                Me.DadosGerais.Agrupamento = _dtProdutosPesquisa.Rows(0).Item("agrupamento")
                Me.DadosGerais.TabelaEcommerce = _dtProdutosPesquisa.Rows(0).Item("tabela_preco_ecommerce")
                Me.DadosGerais.Desativado = _dtProdutosPesquisa.Rows(0).Item("desativado")
                ' The code is replaced by the row's code. This matters when the match came through
                ' the reference branch, because the code used by later lookups is then the real
                ' product code.
                Me.DadosGerais.CodigoProduto = _dtProdutosPesquisa.Rows(0).Item("codigo")
                Me.DadosGerais.HappyTitulo = _dtProdutosPesquisa.Rows(0).Item("happy_hour")
                ' Happy-hour data is reset to inactive first, and it is filled only when the
                ' product names a happy hour and its lookup succeeds. Otherwise the Happy*
                ' discount fields keep whatever they held before.
                Me.DadosGerais.HappyAtivo = False
                If Not String.IsNullOrEmpty(Me.DadosGerais.HappyTitulo) Then
                    If Me.HappyHour.Consulta(Me.DadosGerais.HappyTitulo) Then
                        'Happy hour 
                        Me.DadosGerais.HappyDesconto = Me.HappyHour.Desconto
                        Me.DadosGerais.HappyTipoDesconto = Me.HappyHour.Tipo_desconto
                        Me.DadosGerais.HappyAtivo = Me.HappyHour.Ativo
                        Me.DadosGerais.HappyBalcao = Me.HappyHour.Balcao
                        Me.DadosGerais.HappyMesa = Me.HappyHour.Mesa
                        Me.DadosGerais.HappyCartao = Me.HappyHour.Cartao
                        Me.DadosGerais.HappyDelivery = Me.HappyHour.Delivery
                    End If
                End If
                ' The block lookup runs synchronously, and it takes the store id from the license
                ' data rather than from _idLoja. Only its first row is used.
                Dim _dtVerificaBloqueio As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_bloqueio WHERE codigo_produto='" & _dtProdutosPesquisa(0)("codigo") & "' AND excluido=0 AND idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", 0, "", "evrafen")
                ' Bloqueado is cleared before the lookup result is applied, so a product with no
                ' block record reads as not blocked. When a record exists, its own bloqueado
                ' column decides the flag.
                Me.DadosGerais.Bloqueado = False

                If _dtVerificaBloqueio.Rows.Count > 0 Then
                    Me.DadosGerais.BloqueadoCodigoOperador = _dtVerificaBloqueio.Rows(0)("codigo_operador")
                    Me.DadosGerais.BloqueadoNomeOperador = _dtVerificaBloqueio.Rows(0)("nome_operador")
                    Me.DadosGerais.BloqueadoMotivo = _dtVerificaBloqueio.Rows(0)("motivo")
                    Me.DadosGerais.BloqueadoData = _dtVerificaBloqueio.Rows(0)("datahora")
                    Me.DadosGerais.Bloqueado = _dtVerificaBloqueio.Rows(0)("bloqueado")
                End If

                ' The app category comes from the product's group and subgroup. Both category
                ' fields are cleared when that lookup fails, so nothing is left over from a
                ' previous product.
                If Await GrupoSubgrupo.PesquisaPorGrupoSubGrupoAsync(_dtProdutosPesquisa.Rows(0).Item("grupo"), _dtProdutosPesquisa.Rows(0).Item("subgrupo")) Then
                    Me.DadosGerais.CategoriaApp = GrupoSubgrupo.CategoriaApp
                    Me.DadosGerais.CategoriaId = GrupoSubgrupo.CategoriaId
                Else
                    Me.DadosGerais.CategoriaApp = ""
                    Me.DadosGerais.CategoriaId = ""
                End If
                Me.DadosGerais.CorDaFonte = _dtProdutosPesquisa.Rows(0).Item("cor_fonte")
                Me.DadosGerais.CorDeFundo = _dtProdutosPesquisa.Rows(0).Item("cor_fundo")
                Me.DadosGerais.TempoPreparo = _dtProdutosPesquisa.Rows(0).Item("tempo")


                Me.DadosGerais.GrupoMontagem = _dtProdutosPesquisa.Rows(0).Item("montagem_titulo")
                Me.DadosGerais.GrupoObrigatorio = _dtProdutosPesquisa.Rows(0).Item("grupo_obrigatorio")
                Me.DadosGerais.GrupoAdicional = _dtProdutosPesquisa.Rows(0).Item("grupo_adicional")
                Me.DadosGerais.Pizza = _dtProdutosPesquisa.Rows(0).Item("pizza")
                Me.DadosGerais.Combo = _dtProdutosPesquisa.Rows(0).Item("combo")
                Me.DadosGerais.Hamburguer = _dtProdutosPesquisa.Rows(0).Item("montagem")
                ' The maximum number of pizza pieces is looked up only for pizza products that
                ' have an assembly group title. In every other case it is 0.
                If Me.DadosGerais.Pizza And _dtProdutosPesquisa.Rows(0).Item("montagem_titulo") <> "" Then
                    Me.DadosGerais.PizzaQtdMaxima = Await ObterQtdPedacoPizzaPeloGrupoAsyncronica(_dtProdutosPesquisa.Rows(0).Item("montagem_titulo"))
                Else
                    Me.DadosGerais.PizzaQtdMaxima = 0
                End If


                Me.DadosGerais.CodigoProduto = Me.DadosGerais.CodigoProduto
                ' The description is stored without accents and limited to 100 characters. The
                ' e-commerce description falls back to this value further down.
                Me.DadosGerais.DescricaoProduto = utilitarios.TrataTextoSemAcentuacaoComLimitador(Me.DtProdutosPesquisa.Rows(0).Item("descricao"), 100)

                ' A conversion factor of zero or less becomes 1, which keeps the unit cost
                ' division and the minimum-stock multiplication below valid.
                If CDec(Me.DtProdutosPesquisa.Rows(0).Item("fator_conversao")) > 0 Then
                    Me.DadosGerais.Fator = Me.DtProdutosPesquisa.Rows(0).Item("fator_conversao")
                Else
                    Me.DadosGerais.Fator = 1
                End If

                Me.DadosGerais.Grupo = Me.DtProdutosPesquisa.Rows(0).Item("grupo")
                Me.DadosGerais.SubGrupo = Me.DtProdutosPesquisa.Rows(0).Item("subgrupo")
                Me.DadosGerais.UnidadeCompra = Me.DtProdutosPesquisa.Rows(0).Item("und_compra")
                Me.DadosGerais.UnidadeVenda = Me.DtProdutosPesquisa.Rows(0).Item("und_venda")
                Me.DadosGerais.PrecoVenda = Me.DtProdutosPesquisa.Rows(0).Item("valor_venda")
                ' The price table is applied only when a table name is given and the loaded price
                ' is positive. A negative result throws, while a result of zero is accepted as the
                ' new sale price.
                If Not String.IsNullOrEmpty(tabelaPreco) And Me.DadosGerais.PrecoVenda > 0 Then
                    Dim tabela As New TabelaDePreco
                    Dim novoValor As Decimal = tabela.CalculaValorMarktPlace(tabelaPreco, Me.DadosGerais.PrecoVenda, Me.IdLoja)
                    If novoValor < 0 Then
                        Throw New Exception("Calculo da tabela de preço inválido R$ " & novoValor)
                    End If
                    Me.DadosGerais.PrecoVenda = novoValor
                End If
                Me.DadosGerais.PrecoCompra = Me.DtProdutosPesquisa.Rows(0).Item("preco_compra")


                ' The technical sheet needs the store and product code set before it is checked.
                ' When the product has a sheet, its cost replaces preco_compra, and that cost is
                ' the value divided by the factor below.
                Me.FichaTecnica.IdLoja = _idLoja
                Me.FichaTecnica.CodigoProduto = Me.DadosGerais.CodigoProduto
                If Me.FichaTecnica.VerificaProdutoComFichaTecnica = True Then
                    Me.DadosGerais.ContemFichaTecnica = True
                    Me.DadosGerais.PrecoCompra = Me.FichaTecnica.Valor_custo
                Else
                    Me.DadosGerais.ContemFichaTecnica = False
                End If


                ' The unit purchase cost is the purchase price divided by the factor and formatted
                ' to 4 decimals. For example, a cost of 12.00 with a factor of 6 gives 2.0000. A
                ' cost of zero or less is copied unchanged.
                If Me.DadosGerais.PrecoCompra > 0 Then 'ITEM USADO PARA ATUALIZAR OU SALVAR O PREÇO UNITÁRIO. NECESSÁRIO EXISTIR POR CONTA DO FATOR
                    Me.DadosGerais.PrecoCompraUnitario = utilitarios.FormataMoedaBrasil(Me.DadosGerais.PrecoCompra / Me.DadosGerais.Fator, True, 4)
                Else
                    Me.DadosGerais.PrecoCompraUnitario = Me.DadosGerais.PrecoCompra
                End If

                Me.DadosGerais.LocalImpressao = Me.DtProdutosPesquisa.Rows(0).Item("impressao")
                Me.DadosGerais.PlanoContaVenda1 = Me.DtProdutosPesquisa.Rows(0).Item("plano1_vendas")
                Me.DadosGerais.PlanoContaVenda2 = Me.DtProdutosPesquisa.Rows(0).Item("plano2_vendas")
                Me.DadosGerais.PlanoContaVenda3 = Me.DtProdutosPesquisa.Rows(0).Item("plano3_vendas")
                Me.DadosGerais.PlanoContaVenda4 = Me.DtProdutosPesquisa.Rows(0).Item("plano4_vendas")
                Me.DadosGerais.PlanoContaCompra1 = Me.DtProdutosPesquisa.Rows(0).Item("plano1_compras")
                Me.DadosGerais.PlanoContaCompra2 = Me.DtProdutosPesquisa.Rows(0).Item("plano2_compras")
                Me.DadosGerais.PlanoContaCompra3 = Me.DtProdutosPesquisa.Rows(0).Item("plano3_compras")
                Me.DadosGerais.PlanoContaCompra4 = Me.DtProdutosPesquisa.Rows(0).Item("plano4_compras")
                '    'REUNINDO AS INFORMAÇÕES DO PRODUTO********************************************************************

                Me.DadosFiscal.CfopVenda = Me.DtProdutosPesquisa.Rows(0).Item("cfop_dentro")
                Me.DadosFiscal.CodigoCest = Me.DtProdutosPesquisa.Rows(0).Item("codigo_cest")
                Me.DadosFiscal.CodigoEan = Me.DtProdutosPesquisa.Rows(0).Item("ean")
                Me.DadosFiscal.CodigoIssFederal = Me.DtProdutosPesquisa.Rows(0).Item("codigo_fiscal_servico")
                Me.DadosFiscal.CodigoIssMunicipal = Me.DtProdutosPesquisa.Rows(0).Item("iss_codigo_fiscal_proprio")
                Me.DadosFiscal.CodigoNcm = Me.DtProdutosPesquisa.Rows(0).Item("codigo_ncm")
                Me.DadosFiscal.EcfAliquota = Me.DtProdutosPesquisa.Rows(0).Item("alicota")
                Me.DadosFiscal.ecfIAT = Me.DtProdutosPesquisa.Rows(0).Item("ecf_iat")
                Me.DadosFiscal.EcfIPTT = Me.DtProdutosPesquisa.Rows(0).Item("ecf_iptt")
                Me.DadosFiscal.EcfTributo = Me.DtProdutosPesquisa.Rows(0).Item("tributo")
                Me.DadosFiscal.GrupoFiscalNfe = Me.DtProdutosPesquisa.Rows(0).Item("grupo_fiscal_nfe")
                Me.DadosFiscal.GrupoFiscalSatNfce = Me.DtProdutosPesquisa.Rows(0).Item("grupo_fiscal")
                ' A non-numeric IPI rate is stored as 0 instead of raising a conversion error.
                Me.DadosFiscal.IpiAliquota = IIf(IsNumeric(Me.DtProdutosPesquisa.Rows(0).Item("aliquota_ipi")), Me.DtProdutosPesquisa.Rows(0).Item("aliquota_ipi"), 0)
                Me.DadosFiscal.IpiCategoria = Me.DtProdutosPesquisa.Rows(0).Item("grupo_ipi")
                Me.DadosFiscal.IpiClasseEnquadramento = Me.DtProdutosPesquisa.Rows(0).Item("Ipi_codigo_classeenquadramento")
                Me.DadosFiscal.IpicnpjProutor = Me.DtProdutosPesquisa.Rows(0).Item("ipi_cnpjprodutos")
                Me.DadosFiscal.IpiCodigoEnquadramentoLegal = Me.DtProdutosPesquisa.Rows(0).Item("ipi_codigoenquadramento")
                Me.DadosFiscal.IpiCodigoSeloControle = Me.DtProdutosPesquisa.Rows(0).Item("ipi_codigoselo")
                Me.DadosFiscal.IpiQtdSeloControle = Me.DtProdutosPesquisa.Rows(0).Item("ipi_qtdselo")
                Me.DadosFiscal.OrigemMercadoria = Me.DtProdutosPesquisa.Rows(0).Item("origem_produto")
                ' Both fiscal text fields get the same cleaned, 100-character text. Only
                ' TextoFiscal later falls back to the product description, while
                ' TextoFiscalCadastro keeps the stored text even when it is empty.
                Me.DadosFiscal.TextoFiscal = utilitarios.TrataTextoSemAcentuacaoComLimitador(Me.DtProdutosPesquisa.Rows(0).Item("texto_fiscal"), 100)
                Me.DadosFiscal.TextoFiscalCadastro = utilitarios.TrataTextoSemAcentuacaoComLimitador(Me.DtProdutosPesquisa.Rows(0).Item("texto_fiscal"), 100)

                Me.DadosFiscal.IpiCnpjFabricante = Me.DtProdutosPesquisa.Rows(0).Item("CNPJFab")
                Me.DadosFiscal.CodigoBeneficioFiscal = Me.DtProdutosPesquisa.Rows(0).Item("cBenef")
                Me.DadosFiscal.IpiIndicadorEscalaRelevante = Me.DtProdutosPesquisa.Rows(0).Item("indEscala")

                'OBTENDO A INFORMAÇÃO DO TIPO DE UNIDADE DE MEDIDA  
                'Define-se se a unidade é decimal ou não
                Me.UnidadeCadastro.IdLoja = _idLoja
                ' The same UnidadeCadastro object is reused for both checks. The sale unit must be
                ' set and checked before the purchase unit replaces it, so this order decides
                ' which answer goes into which flag.
                Me.UnidadeCadastro.Unidade = Me.DadosGerais.UnidadeVenda
                Me.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda = Me.UnidadeCadastro.VerificaUnidadeFracionada()
                'pegando informação se o produto é de balança 
                Me.DadosGerais.ProdutoBalanca = Me.DtProdutosPesquisa.Rows(0).Item("produto_balanca")
                Me.UnidadeCadastro.Unidade = Me.DadosGerais.UnidadeCompra
                Me.DadosGerais.AceitaQuantidadeFracionadaCompra = Me.UnidadeCadastro.VerificaUnidadeFracionada()

                'SOLICITADO EM CONTA DE PRODUTOS NÃO ENCONTRADOS PELO FORMULARIO DE ITENS ADICIONAIS
                If Me.DadosFiscal.TextoFiscal = "" Then
                    Me.DadosFiscal.TextoFiscal = Me.DadosGerais.DescricaoProduto
                End If

                ''*************************************************************************************
                ''INCLUINDO A CONTA DE PRODUTO COM VALOR MINIMO
                ''*************************************************************************************
                ''Estoque Minimo Unidade de compra--------------------------------------------------
                Me.DadosGerais.EstoqueMinimoUndCompra = CDec(Me.DtProdutosPesquisa.Rows(0).Item("qtd_estoque_minima"))
                ' The minimum stock is kept in purchase units and converted to sale units by
                ' multiplying by the factor, formatted to 4 decimals. For example, a minimum of 2
                ' boxes with a factor of 12 gives 24.0000 sale units. A minimum of zero or less
                ' gives 0.
                If Me.DadosGerais.EstoqueMinimoUndCompra > 0 Then
                    Me.DadosGerais.EstoqueMinimoUndVenda = utilitarios.FormataMoedaBrasil(Me.DadosGerais.EstoqueMinimoUndCompra * Me.DadosGerais.Fator, True, 4)
                Else
                    Me.DadosGerais.EstoqueMinimoUndVenda = 0
                End If
                ''*************************************************************************************
                ''INCLUINDO A CONTA DE PRODUTO COM VALOR MINIMO
                ''*************************************************************************************

                Me.DadosGerais.ProdutoDeEstoque = Me.DtProdutosPesquisa.Rows(0).Item("nao_visualizar")
                Me.DadosGerais.ProdutoDeProducao = Me.DtProdutosPesquisa.Rows(0).Item("producao")
                Me.DadosGerais.ProdutoDeServico = Me.DtProdutosPesquisa.Rows(0).Item("servico")
                Me.DadosGerais.CobrarServico = Me.DtProdutosPesquisa.Rows(0).Item("cobrar_servico")

                Me.DadosGerais.ProdutoEcommerce = Me.DtProdutosPesquisa.Rows(0).Item("loja_virtual")
                Me._nomeOperadorQueAlterouORegistro = Me.DtProdutosPesquisa.Rows(0).Item("nome_operador")
                Me._dataAlteracao = Me.DtProdutosPesquisa.Rows(0).Item("datahora")
                Me.DadosGerais.ImagemCaminho = Me.DtProdutosPesquisa.Rows(0).Item("caminho_img")
                ' The reference code is taken from the row, which replaces the value set before
                ' the query.
                Me.DadosGerais.CodigoDeReferencia = Me.DtProdutosPesquisa.Rows(0).Item("codigo_referencia")

                Me.DadosGerais.Pizza = Me.DtProdutosPesquisa.Rows(0).Item("pizza")
                Me.DadosGerais.Combo = Me.DtProdutosPesquisa.Rows(0).Item("combo")
                Me.DadosGerais.grupoObservacao = Me.DtProdutosPesquisa.Rows(0).Item("grupo_observacao")
                Me.DadosGerais.ObservacaoAtiva = Me.DtProdutosPesquisa.Rows(0).Item("observacao")

                Me.DadosGerais.CodigoDepartamentoBalanca = Me.DtProdutosPesquisa.Rows(0).Item("codigo_departamento")
                Me.DadosGerais.CodigoEtiquetaBalanca = Me.DtProdutosPesquisa.Rows(0).Item("codigo_etiqueta")
                Me.DadosGerais.ReceitaInformacoesExtraBalanca = Me.DtProdutosPesquisa.Rows(0).Item("receita_produto")

                Me.DadosGerais.DiasVencimentoProduto = Me.DtProdutosPesquisa.Rows(0).Item("dias_vencimento")
                ' Only one product type is chosen, in the order pizza, combo, hamburger, then
                ' whole item. A product flagged as both pizza and combo is therefore typed as
                ' PIZZA.
                If Me.DadosGerais.Pizza = True Then
                    Me.DadosGerais.TipoProduto = OpcaoProdutosEspeciais.PIZZA
                ElseIf Me.DadosGerais.Combo = True Then
                    Me.DadosGerais.TipoProduto = OpcaoProdutosEspeciais.COMBO
                ElseIf Me.DadosGerais.Hamburguer = True Then
                    Me.DadosGerais.TipoProduto = OpcaoProdutosEspeciais.HAMBURGUER
                Else
                    Me.DadosGerais.TipoProduto = OpcaoProdutosEspeciais.INTEIRO
                End If
                Me.DadosGerais.EcommerceDescritivo = Me._dtProdutosPesquisa.Rows(0)("obs_produto")
                ' An empty e-commerce description falls back to the cleaned product description.
                If Me._dtProdutosPesquisa.Rows(0)("descricao_ecommerce") = "" Then
                    Me.DadosGerais.EcommerceDescricao = Me.DadosGerais.DescricaoProduto
                Else
                    Me.DadosGerais.EcommerceDescricao = Me._dtProdutosPesquisa.Rows(0)("descricao_ecommerce")
                End If
                ' An app price of zero or less falls back to the sale price, which already
                ' includes any price-table adjustment made above.
                If CDec(Me._dtProdutosPesquisa.Rows(0)("preco_venda_app")) <= 0 Then
                    Me.DadosGerais.EcommercePrecoVenda = Me.DadosGerais.PrecoVenda
                Else
                    Me.DadosGerais.EcommercePrecoVenda = CDec(Me._dtProdutosPesquisa.Rows(0)("preco_venda_app"))
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Only the message is kept in the new exception, so callers see the error text but not
            ' the original exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
