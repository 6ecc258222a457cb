' Builds the item list and the totals block of a NotaFiscal. DocProdutos reads the order or quote
' lines from MySQL according to the sale module and appends one item per row through
' SetProdutoDFe, plus one extra service item when the rows carry a service charge. DocDivisaoNFCe
' spreads a global discount over those items, except on the NFe model. DocTotal then sums the item
' values into nota.Total and derives vNF. DocTotal reads the vProd and vDesc that the other two
' write, so it has to run after them for the totals to include them.
Imports GwCadastro
Imports MireVel.Configuracao.Funcoes
Imports GwEnum.Enuns
Imports CytaRio
Imports GwLicenca.Gw
Imports ACBrLib.Core.NFe
Imports ACBrLib.NFe
Imports System.Data.OleDb
Imports DFe.Classes
Imports DFe.Utils
Imports System.Xml.Serialization
Imports ACBrLib.Core

Namespace Emissor
    Partial Public Class Funcoes

        ''' <summary>
        ''' Walks every product once and adds its amounts onto whatever nota.Total already holds,
        ''' since nothing is zeroed first. With an empty product list the loop never runs and
        ''' nota.Total, vNF included, is left as it was.
        ''' </summary>
        Private Sub DocTotal(ByVal nota As NotaFiscal)
            Try
                Dim total As TotalNFe = nota.Total
                For prod As Long = 0 To nota.Produtos.Count - 1
                    total.vBC = total.vBC + 0
                    If Not IsNothing(nota.Produtos(prod).ICMS.vBC) Then total.vBC += nota.Produtos(prod).ICMS.vBC
                    total.vICMS = total.vICMS + 0
                    If Not IsNothing(nota.Produtos(prod).ICMS.vICMS) Then total.vICMS += nota.Produtos(prod).ICMS.vICMS
                    ' Optional totals such as vFCP, vFCPST, vFCPSTRet, vICMSDeson, vIPIDevol and
                    ' vTotTrib start at 0 only when some product actually carries that value, so
                    ' they stay unset if no item has one.
                    If Not IsNothing(nota.Produtos(prod).ICMS.vFCP) Then
                        If IsNothing(total.vFCP) Then total.vFCP = 0
                        total.vFCP += nota.Produtos(prod).ICMS.vFCP
                    End If
                    If Not IsNothing(nota.Produtos(prod).ICMS.vFCPST) Then
                        If IsNothing(total.vFCPST) Then total.vFCPST = 0
                        total.vFCPST += nota.Produtos(prod).ICMS.vFCPST
                    End If
                    If Not IsNothing(nota.Produtos(prod).ICMS.vFCPSTRet) Then
                        If IsNothing(total.vFCPSTRet) Then total.vFCPSTRet = 0
                        total.vFCPSTRet += nota.Produtos(prod).ICMS.vFCPSTRet
                    End If
                    ' Item value and discount are added for every product, with no Nothing check
                    ' as the tax fields have.
                    total.vProd = total.vProd + nota.Produtos(prod).vProd
                    total.vDesc = total.vDesc + nota.Produtos(prod).vDesc
                    total.vICMSDeson = total.vICMSDeson + 0
                    If Not IsNothing(nota.Produtos(prod).ICMS.vICMSDeson) Then
                        If IsNothing(total.vICMSDeson) Then total.vICMSDeson = 0
                        total.vICMSDeson += nota.Produtos(prod).ICMS.vICMSDeson
                    End If
                    total.vST = total.vST + 0
                    If Not IsNothing(nota.Produtos(prod).ICMS.vICMSST) Then total.vST = total.vST + nota.Produtos(prod).ICMS.vICMSST
                    total.vFrete = total.vFrete + 0
                    If Not IsNothing(nota.Produtos(prod).vFrete) Then total.vFrete = total.vFrete + nota.Produtos(prod).vFrete
                    total.vSeg = total.vSeg + 0
                    If Not IsNothing(nota.Produtos(prod).vSeg) Then total.vSeg = total.vSeg + nota.Produtos(prod).vSeg
                    total.vOutro = total.vOutro + 0
                    If Not IsNothing(nota.Produtos(prod).vOutro) Then total.vOutro = total.vOutro + nota.Produtos(prod).vOutro
                    ' vII only ever gets + 0 here, so it keeps the value it already had and adds
                    ' no product amount.
                    total.vII = total.vII + 0
                    total.vIPI = total.vIPI + 0
                    If Not IsNothing(nota.Produtos(prod).IPI.vIPI) Then total.vIPI = total.vIPI + nota.Produtos(prod).IPI.vIPI
                    If Not IsNothing(nota.Produtos(prod).vIPIDevol) Then
                        If IsNothing(total.vIPIDevol) Then total.vIPIDevol = 0
                        total.vIPIDevol += nota.Produtos(prod).vIPIDevol
                    End If
                    total.vPIS = total.vPIS + 0
                    If Not IsNothing(nota.Produtos(prod).PIS.vPIS) Then total.vPIS = total.vPIS + nota.Produtos(prod).PIS.vPIS
                    total.vCOFINS = total.vCOFINS + 0
                    If Not IsNothing(nota.Produtos(prod).COFINS.vCOFINS) Then total.vCOFINS = total.vCOFINS + nota.Produtos(prod).COFINS.vCOFINS
                    If Not IsNothing(nota.Produtos(prod).vTotTrib) Then
                        If IsNothing(total.vTotTrib) Then total.vTotTrib = 0
                        total.vTotTrib += nota.Produtos(prod).vTotTrib
                    End If
                    total.vBCST = total.vBCST + 0
                    If Not IsNothing(nota.Produtos(prod).ICMS.vBCST) Then total.vBCST = total.vBCST + nota.Produtos(prod).ICMS.vBCST
                    ' vNF is rebuilt from the running totals on each pass, so after the last item
                    ' it covers all products. Example: vProd 100, vFrete 5, vDesc 10 and no ST,
                    ' IPI or other charges gives vNF 95.
                    total.vNF = total.vProd + total.vST + total.vFrete + total.vSeg + total.vOutro + total.vII + total.vIPI - total.vDesc
                    ' FCP-ST and returned IPI are added only when present, matching the optional
                    ' totals above.
                    If Not IsNothing(total.vFCPST) Then total.vNF += total.vFCPST
                    If Not IsNothing(total.vIPIDevol) Then total.vNF += total.vIPIDevol
                Next
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' For documents that are not the NFe model, shares the order-level discount in
        ''' parametros.Desconto among the items. A single percentage is derived from the sum of
        ''' vProd, and each item gets that same percentage of its own vProd as its discount.
        ''' </summary>
        Private Sub DocDivisaoNFCe(ByVal nota As NotaFiscal, ByVal parametros As cls_fiscal_parametro)
            Try

                Dim total As Decimal = Nothing
                Dim porcentagem As Decimal = Nothing
                Dim desconto As Decimal = Nothing
                ' The NFe model is left untouched, so the division only ever reaches the other
                ' document models.
                If nota.Identificacao.modelo = ModeloNFe.moNFe Then Exit Sub
                If parametros.Desconto > 0 Then
                    For Each item As ProdutoNFe In nota.Produtos
                        total += item.vProd
                    Next
                    ' The products' total and the global discount give one percentage, computed
                    ' with 8 as the last argument, which every item below shares.
                    porcentagem = utilitarios.AchaPorcentagem(total, parametros.Desconto, 8)
                    For Each item As ProdutoNFe In nota.Produtos
                        desconto = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(item.vProd, porcentagem), True, 2)
                        ' vDesc is replaced rather than added to, so any discount SetProdutoDFe
                        ' had put on the item is overwritten when a global discount exists.
                        item.vDesc = desconto
                        item.vProd = utilitarios.FormataMoedaBrasil(item.vProd, True, 2)
                    Next
                End If
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        Private Sub GravaServico(ByVal idLoja As Integer, ByVal numeroPedido As Long, ByVal codigoServico As Long, ByVal descricao As String, ByVal valor As Decimal, ByVal codigoOperador As Integer, ByVal nomeOperador As String)
            Try

            Catch ex As Exception
                Throw ex
            End Try
        End Sub
        ''' <summary>
        ''' Fills nota.Produtos from the database, choosing the source table by parametros.Modulo.
        ''' The ORCAMENTO branch reads gw_nota_produto by control number. Counter sales, tables,
        ''' cards and delivery read gw_vendas and may add a final service-charge item. Both branches
        ''' throw when no row is found.
        ''' </summary>
        Private Sub DocProdutos(ByVal nota As NotaFiscal, ByVal parametros As cls_fiscal_parametro)
            Try

                Dim produtos As New DataTable
                ' cont is the item sequence number passed to SetProdutoDFe. It starts at 1 and
                ' only advances when an item is actually added. haSerSem stays True only while
                ' every added sale row is flagged sem_servico.
                Dim cont As Long = 1, vlrServico As Decimal = 0, cod_servico As Long = 0, haSerSem As Boolean = True
                Select Case parametros.Modulo
                    Case ModuloVenda.ORCAMENTO
                        produtos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_produto where excluido=0 and numero_controle='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.Mysql, "", "evrafen")
                        ' An empty result stops the whole emission with an exception instead of
                        ' producing a document without items.
                        If produtos.Rows.Count <= 0 Then
                            Throw New Exception("Nº de controle não foi encontrado nos produtos!")
                        End If

                        ' The store id comes from the first licence client and is set before any
                        ' item is built, for both branches.
                        cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        For prod As Long = 0 To produtos.Rows.Count - 1
                            ' Arguments run in a fixed order: code, order number, sequence,
                            ' infAdProd, indEscala, CNPJFab, cBenef, quantity, unit price,
                            ' subtotal, discount, surcharge, total, freight, insurance, fiscal
                            ' group, CFOP, unit and returned IPI.
                            nota.Produtos.Add(SetProdutoDFe(nota,
                                                            produtos.Rows(prod).Item("codigo_produto"),
                                                            parametros.NumeroPedido,
                                                            cont,
                                                            produtos.Rows(prod).Item("infAdProd"),
                                                            produtos.Rows(prod).Item("indEscala"),
                                                            produtos.Rows(prod).Item("CNPJFab"),
                                                            produtos.Rows(prod).Item("cBenef"),
                                                            produtos.Rows(prod).Item("qtd"),
                                                            produtos.Rows(prod).Item("valor_unitario"),
                                                            produtos.Rows(prod).Item("subtotal"),
                                                            produtos.Rows(prod).Item("valor_desconto"),
                                                            produtos.Rows(prod).Item("valor_acrescimo"),
                                                            produtos.Rows(prod).Item("total"),
                                                            produtos.Rows(prod).Item("valor_frete"),
                                                            produtos.Rows(prod).Item("valor_seguro"),
                                                            produtos.Rows(prod).Item("grupo_fiscal"),
                                                            produtos.Rows(prod).Item("cfop"),
                                                            produtos.Rows(prod).Item("und"),
                                                            produtos.Rows(prod).Item("vIPIDevol")))
                            cont += 1
                        Next

                    ' Table and card sales are read through the SQL filter built by
                    ' MesaMontaSqlMesaCartao, ordered by id. Counter and delivery sales filter by
                    ' store and order number.
                    Case ModuloVenda.BALCAO, ModuloVenda.MESA, ModuloVenda.CARTAO, ModuloVenda.DELIVERY
                        If parametros.Modulo = ModuloVenda.MESA Or parametros.Modulo = ModuloVenda.CARTAO Then
                            produtos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.NenhumaSituacao, licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao, False, True, False, "") & " order by id asc", TipoConexaoBancoDados.Mysql, "", "evrafen")
                        Else
                            produtos = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.Mysql, "", "evrafen")
                        End If
                        If produtos.Rows.Count <= 0 Then
                            Throw New Exception("Nº de controle não foi encontrado!")
                        End If

                        cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                        For prod As Long = 0 To produtos.Rows.Count - 1
                            ' Rows with a zero or negative unit price are ignored and do not
                            ' consume a sequence number.
                            If produtos.Rows(prod).Item("valor_unitario") > 0 Then
                                ' Product 9991 is left out only when emitting NFC-e.
                                If produtos.Rows(prod).Item("codigo_produto") = 9991 And parametros.ModuloFiscal = TipoEmissorSistema.NFCE Then
                                    Continue For
                                Else
                                    ' One row without the sem_servico flag is enough to turn
                                    ' haSerSem False.
                                    haSerSem = haSerSem And CBool(produtos.Rows(prod).Item("sem_servico"))
                                    ' gw_vendas has no infAdProd, indEscala, CNPJFab, cBenef,
                                    ' CFOP, freight, insurance or returned-IPI data, so these go
                                    ' as empty strings or 0. The order number comes from each row,
                                    ' because a table or card query can span several orders.
                                    nota.Produtos.Add(SetProdutoDFe(nota,
                                                                                    produtos.Rows(prod).Item("codigo_produto"),
                                                                                    produtos.Rows(prod).Item("numero_pedido"),
                                                                                    cont, "",
                                                                                    "", "", "", produtos.Rows(prod).Item("quantidade"),
                                                                                    produtos.Rows(prod).Item("valor_unitario"),
                                                                                    produtos.Rows(prod).Item("subtotal"),
                                                                                    produtos.Rows(prod).Item("desconto"),
                                                                                    produtos.Rows(prod).Item("acrescimo"),
                                                                                    produtos.Rows(prod).Item("total"),
                                                                                    0, 0, produtos.Rows(prod).Item("grupo_fiscal"), "", produtos.Rows(prod).Item("unidade_venda"), 0))
                                    ' Service amounts are summed only from rows that accept the
                                    ' service charge.
                                    If produtos.Rows(prod).Item("sem_servico") = False Then
                                        vlrServico += produtos.Rows(prod).Item("servico")
                                    End If
                                    cont += 1
                                End If
                            End If
                        Next
                        ' The service item is added only when some service was summed and at least
                        ' one row accepts service. Example: two rows with servico 5.00 and 7.50,
                        ' both not sem_servico, give vlrServico 12.50.
                        If vlrServico > 0 And haSerSem = False Then
                            ' Delivery uses service product 9998, and every other module in this
                            ' branch uses 9999.
                            If parametros.Modulo = ModuloVenda.DELIVERY Then
                                cod_servico = 9998
                            Else
                                cod_servico = 9999
                            End If
                            cadastro.Produtos.DadosGerais.CodigoProduto = cod_servico
                            ' Loading the registry record for that code supplies the fiscal group
                            ' and sale unit used below. A missing record aborts with an exception
                            ' naming the code.
                            If cadastro.Produtos.CarregaCadastroProdutosVendas(0, "", False, False, False, True, OrdenacaoCadastrosGerais.codigo, False, False) = False Then
                                Throw New Exception("Serviço não cadastrado código: " & cod_servico & " verifique no cadastro!")
                            End If
                            ' The service goes in as quantity vlrServico at unit price 1, so 12.50
                            ' becomes 12.50 units at 1.00 with total 12.50, taking the next
                            ' sequence number.
                            nota.Produtos.Add(SetProdutoDFe(nota,
                                                            cod_servico,
                                                            parametros.NumeroPedido,
                                                            cont, "",
                                                            "", "", "",
                                                            vlrServico, 1, vlrServico, 0, 0, vlrServico, 0, 0,
                                                            cadastro.Produtos.DadosFiscal.GrupoFiscalSatNfce,
                                                            "",
                                                            cadastro.Produtos.DadosGerais.UnidadeVenda, 0))
                            If configuracaoDll.Geral.NfseAtivo Then

                            End If
                        End If
                End Select
            Catch ex As Exception
                Throw ex
            End Try
        End Sub
    End Class
End Namespace
