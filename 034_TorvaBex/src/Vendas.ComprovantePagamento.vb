' Prints a payment receipt for a settled order on the non-fiscal printer. The code first loads the
' license and settings and honours switches that turn receipts off, globally or per module. It
' then finds the order's settled cash-detail rows, taking grouped orders into account for counter
' and card sales. Using the grouped order number from the first row, it loads the payments. It
' builds either a full sales summary with items or a short payment voucher in the shared
' Impressao.Conteudo list. Finally it appends totals, the payment lines, tip and change, and sends
' the list to print.
Imports GwEnum.Enuns
Imports TorvaBex.cls_caixa
Imports MireVel.Configuracao
Imports GwLicenca.Gw
Imports GwFiscal.Emissor
Imports GwCadastro.Cadastro.Autenticacao
Imports GwEstoque
Imports GwFiscal
Imports CytaRio.Funcoes
Imports MireVel
Imports TorvaBex.cls_caixa_produto_venda

Partial Public Class Vendas

    ''' <summary>
    ''' Returns True when a receipt is printed and also when settings turn receipts off. It returns
    ''' False when the order's detail row exists but no payments load, and it throws when no settled
    ''' detail row is found. A qtdColuna of zero or less falls back to 48. A numeroTerminal above
    ''' zero is written into the loaded license data before any query runs.
    ''' </summary>
    Function ImprimeComprovantePagamento(ByVal numeroPedido As Integer, Optional ByVal qtdColuna As Integer = 48, Optional ByVal qtdColunaFonteAlta As Integer = 24, Optional ByVal numeroTerminal As Integer = 0) As Boolean
        Try
            Inicializar()

            ' The license must load first, because every query and header line below reads store,
            ' address and fiscal data from licenca.Cliente(0).
            If licenca.ObterDadosLicenca = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If configuracao.ObterConfiguracao(0) = False Then
                Throw New Exception("Não foi possível obter os dados da configuração!")
            End If

            ' With receipts turned off globally, the method returns True without touching the
            ' print buffer, so callers treat it as a success.
            If configuracao.Geral.ImprimirReciboPagamento = False Then
                Return True
            End If

            ' This overwrites the terminal number in the in-memory license data. Later calls in
            ' this process therefore see the new value too.
            If numeroTerminal > 0 Then
                licenca.Cliente(0).DadosFiscais.NumeroCaixa = numeroTerminal
            End If

            ' Each module has its own receipt switch. A module not listed here, such as
            ' BILHETERIA, is not filtered and goes on to print.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO
                    If configuracao.Geral.ReciboBalcao = False Then
                        Return True
                    End If
                Case ModuloSistema.CARTAO
                    If configuracao.Geral.ReciboCartao = False Then
                        Return True
                    End If
                Case ModuloSistema.MESA
                    If configuracao.Geral.ReciboMesa = False Then
                        Return True
                    End If
                Case ModuloSistema.DELIVERY
                    If configuracao.Geral.ReciboDelivery = False Then
                        Return True
                    End If
            End Select

            Dim dadosRecibo As New DataTable
            Dim dadosProdutoRecibo As DataTable
            Dim c As Integer = 0
            Dim linha As Integer = 0
            Dim totalRecebimento As Double = 0
            Dim totalTroco As Double = 0
            Dim parteSql As String = ""

            ' Protects the padding arithmetic below. With a width of zero or less, Space() would
            ' get negative counts.
            If qtdColuna <= 0 Then
                qtdColuna = 48
            End If

            If qtdColunaFonteAlta <= 0 Then
                qtdColunaFonteAlta = 24
            End If

            ' Counter and card sales can be grouped with other orders after settlement, so their
            ' detail rows are looked up through every grouped order number. The other modules
            ' query the single order.
            Select Case LancamentoDados.Modulo
                Case ModuloSistema.BALCAO, ModuloSistema.CARTAO

                    Dim pedidos As List(Of GwEnum.Requisicoes.Mesa) = GetNumeroPedidoAgrupadoDepoisDaBaixa(numeroPedido)
                    If pedidos.Count > 0 Then
                        For Each item As GwEnum.Requisicoes.Mesa In pedidos
                            If item.numeroPedido > 0 Then
                                ' Builds one WHERE clause joined by OR. For orders 10 and 11 it
                                ' yields "...numero_pedido='10' and baixa=1 or
                                ' (...numero_pedido='11' and baixa=1)". In SQL AND binds tighter
                                ' than OR, so the unbracketed first term still stays one group.
                                parteSql += IIf(String.IsNullOrEmpty(parteSql) = True, "excluido = 0 And idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & item.numeroPedido & "' and baixa=1", " or (excluido = 0 And idloja ='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & item.numeroPedido & "' and baixa=1)")
                            End If
                        Next
                        ' When every listed order number is zero, no query runs. dadosRecibo stays
                        ' the empty table created above, and the method ends in the not-found
                        ' exception.
                        If String.IsNullOrEmpty(parteSql) = False Then
                            dadosRecibo = utilitarios.RealizaConecaoMysqlDataTable("select mesa_agrupamento_numero_pedido,nome_cliente from gw_caixa_detalha where " & parteSql & " order by id asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                        End If
                    Else
                        ' No grouped orders were returned, so this falls back to the same
                        ' single-order query that the other modules use.
                        dadosRecibo = utilitarios.RealizaConecaoMysqlDataTable("select mesa_agrupamento_numero_pedido,nome_cliente from gw_caixa_detalha where excluido=0 And idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "' and baixa=1 order by id asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
                    End If

                Case Else
                    dadosRecibo = utilitarios.RealizaConecaoMysqlDataTable("select mesa_agrupamento_numero_pedido,nome_cliente from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedido & "' and baixa=1 order by id asc", CytaRio.TipoConexaoBancoDados.PADRAO, "", "evrafen")
            End Select
            ' Only the first detail row matters from here on. Its mesa_agrupamento_numero_pedido
            ' selects the payments and the products.
            If dadosRecibo.Rows.Count > 0 Then

                ' The order number is stored in the shared LancamentoDados before the payment and
                ' product loads run.
                LancamentoDados.NumeroPedido = numeroPedido

                ' dadosRecibo is replaced by the payment rows. From here on each row is one
                ' payment, and the sale totals are read from row 0.
                dadosRecibo = CarregaPagamentosLancados(LancamentoDados.Modulo, OrdenacaoProdutosVendidos.ID_ASC, False, True, False, False, dadosRecibo.Rows(0)("mesa_agrupamento_numero_pedido"), True, numeroTerminal, AgrupamentoRecebimento.NENHUM, "")

                If dadosRecibo.Rows.Count > 0 Then

                    Impressao.Conteudo.Clear()
                    ' ReciboResumoVenda picks the full sales receipt, with the store header and
                    ' item list. Otherwise a short payment voucher is printed. Both variants then
                    ' receive the same totals block.
                    If configuracao.Geral.ReciboResumoVenda = True Then
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</e></ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce>" & licenca.Cliente(0).DadosFiscais.RazaoSocial & "</ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).Endereco.Endereco & " " & licenca.Cliente(0).Endereco.Numero & "</ce>" & vbCrLf))
                        If String.IsNullOrEmpty(licenca.Cliente(0).Endereco.Complemento) = False Then
                            Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).Endereco.Complemento & "</ce>" & vbCrLf))
                        End If
                        Impressao.Conteudo.Add(New cls_impressao("<ce>" & licenca.Cliente(0).Endereco.Bairro & " - " & licenca.Cliente(0).Endereco.Cidade & " - " & licenca.Cliente(0).Endereco.Estado & " CEP: " & licenca.Cliente(0).Endereco.Cep & "</ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao(" " & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera>CNPJ/CPF: " & licenca.Cliente(0).DadosFiscais.Cnpj & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera>IE: " & licenca.Cliente(0).DadosFiscais.InscricaoEstadual & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera>EMAIL: " & licenca.Cliente(0).DadosFiscais.EmailFinanceiro & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera>TEL: (" & licenca.Cliente(0).DadosFiscais.DddFixo & ") " & licenca.Cliente(0).DadosFiscais.TelefoneFixo & vbCrLf & vbCrLf & vbCrLf))

                        Impressao.Conteudo.Add(New cls_impressao("</linha_simples>" & vbCrLf))
                        ' The order password is printed only for counter sales, and only when the
                        ' counter password setting is on.
                        If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                            If configuracao.Geral.BalcaoSenhaPedido Then
                                Impressao.Conteudo.Add(New cls_impressao("</zera>SENHA: <e>" & LancamentoDados.SenhaPedido & "</e>" & vbCrLf))
                            End If
                        End If
                        Impressao.Conteudo.Add(New cls_impressao("</zera>" & CDate(dadosRecibo.Rows(0)("datahora")).Date & " ás " & CDate(dadosRecibo.Rows(0)("datahora")).Hour & ":" & CDate(dadosRecibo.Rows(0)("datahora")).Minute & Space(5) & " Nº: <e>" & numeroPedido & "</e>" & vbCrLf))
                        If configuracao.Geral.ReciboExibirModulo Then
                            Select Case dadosRecibo.Rows(0)("modulo")
                                Case "MESA"
                                    Impressao.Conteudo.Add(New cls_impressao("</zera>MESA: " & dadosRecibo.Rows(0)("mesa_agrupamento") & vbCrLf))
                                Case "CARTAO"
                                    Impressao.Conteudo.Add(New cls_impressao("</zera>CARTAO: " & dadosRecibo.Rows(0)("mesa_agrupamento") & vbCrLf))
                                Case "BALCAO"
                                    Impressao.Conteudo.Add(New cls_impressao("</zera>BALCAO: " & dadosRecibo.Rows(0)("mesa_agrupamento_numero_pedido") & vbCrLf))
                                Case "DELIVERY"
                                    Impressao.Conteudo.Add(New cls_impressao("</zera>DELIVERY: " & dadosRecibo.Rows(0)("mesa_agrupamento_numero_pedido") & vbCrLf))
                            End Select
                        End If

                        ' Receives the payment rows and the text of the most recently added print
                        ' item. The True flag marks the sales-summary variant, while the voucher
                        ' branch passes False.
                        ConteudoImpressaoIncluirNomeCliente(dadosRecibo, Impressao.Conteudo.Last.Documento, True)


                        Impressao.Conteudo.Add(New cls_impressao("</linha_simples>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><e>     RECIBO DE VENDA</e>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao(" " & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("<n>COD.DESC.QTD UND VL.UNIT V.DESC V.ACRES SUBTOTAL</n>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao(" " & vbCrLf))
                        ' Loads the sold items for the grouped order number, grouped by product
                        ' code for receipts. This is the source of every item line in the loop
                        ' below.
                        dadosProdutoRecibo = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, True, False, True, True, True, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_RECIBO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, dadosRecibo.Rows(0)("mesa_agrupamento_numero_pedido"), False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, numeroTerminal, True, True)

                        For c = 0 To dadosProdutoRecibo.Rows.Count - 1
                            If configuracao.Geral.ReciboExibirCodigoBarras Then
                                ' When configured, the barcode replaces the product code in the
                                ' loaded table itself, before the item lines are formatted.
                                dadosProdutoRecibo.Rows(c)("codigo_produto") = dadosProdutoRecibo.Rows(c)("codigo_barras")
                            End If
                            ' First item line: the code is cut to 13 characters and padded to 14,
                            ' and the description, cut to qtdColuna - 15, is right-aligned. With
                            ' width 48, code "123" and a 20-character description: 14 +
                            ' (48-14-20=14 spaces) + 20 = 48.
                            Impressao.Conteudo.Add(New cls_impressao(Mid(dadosProdutoRecibo.Rows(c)("codigo_produto"), 1, 13) & Space(14 - Len(Mid(dadosProdutoRecibo.Rows(c)("codigo_produto").ToString(), 1, 13))) & Space(qtdColuna - 14 - Len(Mid(dadosProdutoRecibo.Rows(c)("descricao_produto").ToString(), 1, qtdColuna - 15))) & Mid(dadosProdutoRecibo.Rows(c)("descricao_produto").ToString(), 1, qtdColuna - 15) & vbCrLf))
                            ' Second item line: a 9-space indent, then quantity, unit, " X "
                            ' and unit price, with the item total pushed to the right edge.
                            ' The padding has a floor of 1 space, as on the totals lines,
                            ' so a text longer than qtdColuna - 9 runs past qtdColuna.
                            Impressao.Conteudo.Add(New cls_impressao(Space(9) & dadosProdutoRecibo.Rows(c)("quantidade") & dadosProdutoRecibo.Rows(c)("unidade_venda") & " X " & utilitarios.FormataMoedaBrasil(dadosProdutoRecibo.Rows(c)("valor_unitario"), True, 2) & Space(Math.Max(1, qtdColuna - 9 - Len(dadosProdutoRecibo.Rows(c)("quantidade").ToString() & dadosProdutoRecibo.Rows(c)("unidade_venda").ToString() & " X " & utilitarios.FormataMoedaBrasil(dadosProdutoRecibo.Rows(c)("valor_unitario"), True, 2).ToString & utilitarios.FormataMoedaBrasil(dadosProdutoRecibo.Rows(c)("total"), True, 2).ToString))) & utilitarios.FormataMoedaBrasil(dadosProdutoRecibo.Rows(c)("total"), True, 2) & vbCrLf))
                        Next

                        ' Ten dashes right-aligned under the item totals, ending at column
                        ' qtdColuna.
                        Impressao.Conteudo.Add(New cls_impressao(Space(qtdColuna - 10) & "----------" & vbCrLf))
                    Else

                        Impressao.Conteudo.Add(New cls_impressao("<e>Comprovante de Pagamento</e>" & vbCrLf))
                        ' Short voucher header with the control number, operator, cash register,
                        ' dates and module, all read from payment row 0.
                        Impressao.Conteudo.Add(New cls_impressao("</zera>Ctrl:<e> " & numeroPedido & "</e>"))
                        If LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                            If configuracao.Geral.BalcaoSenhaPedido Then
                                Impressao.Conteudo.Add(New cls_impressao("</zera>SENHA: <e>" & LancamentoDados.SenhaPedido & "</e>" & vbCrLf))
                            End If
                        End If

                        Impressao.Conteudo.Add(New cls_impressao("Operador: " & dadosRecibo.Rows(0)("nome_operador")))
                        Impressao.Conteudo.Add(New cls_impressao("Nº Caixa: " & dadosRecibo.Rows(0)("numero_caixa")))
                        Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & dadosRecibo.Rows(0)("datahora")))
                        Impressao.Conteudo.Add(New cls_impressao("Data Base: " & dadosRecibo.Rows(0)("data_base")))
                        Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & Date.Now))
                        Impressao.Conteudo.Add(New cls_impressao("Modulo: " & dadosRecibo.Rows(0)("modulo") & vbCrLf))

                        ' The payment table is renamed after the detail table before it is handed
                        ' to the client-name routine below.
                        dadosRecibo.TableName = "gw_caixa_detalha"

                        ConteudoImpressaoIncluirNomeCliente(dadosRecibo, Impressao.Conteudo.Last.Documento, False)

                        ' The module text of the payment row is mapped to the enum. Only card and
                        ' table sales print the table or card identifier, and the other modules
                        ' add nothing.
                        Select Case Abertura.ObterModuloRetornoVariavel(dadosRecibo.Rows(0)("modulo"))
                            Case ModuloSistema.BALCAO
                            Case ModuloSistema.BILHETERIA
                            Case ModuloSistema.DELIVERY
                            Case ModuloSistema.CARTAO, ModuloSistema.MESA
                                Impressao.Conteudo.Add(New cls_impressao("Mesa/Cartao: <e>" & dadosRecibo.Rows(0)("mesa_agrupamento") & "</e>"))
                        End Select

                    End If

                    ' Right-aligns each total: padding = width - label length - formatted value
                    ' length, with a floor of 1 space. With width 48 and a 9-character value after
                    ' "SubTotal", that gives 48 - (8 + 9) = 31 spaces.
                    linha = qtdColuna - (8 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("subtotal_venda"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("SubTotal" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("subtotal_venda"), True, 2)))

                    linha = qtdColuna - (8 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("desconto_venda"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Desconto" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("desconto_venda"), True, 2)))

                    ' The 9 is the length of "Acrescimo", as 8 is for "SubTotal" and "Desconto",
                    ' and 5 and 7 are for "Total" and "Serviço".
                    linha = qtdColuna - (9 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("acrescimo_venda"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Acrescimo" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("acrescimo_venda"), True, 2)))

                    linha = qtdColuna - (5 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("total_venda"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Total" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("total_venda"), True, 2)))

                    linha = qtdColuna - (7 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("servico_liquido"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Serviço" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("servico_liquido"), True, 2)))

                    ' This line prints in expanded font (<e>), where each character takes two
                    ' columns. The label and value are doubled, subtracted from the width, and the
                    ' remaining gap is halved. For width 48 and an 8-character value: 48 - 19*2 =
                    ' 10, halved to 5 spaces.
                    linha = qtdColuna - (11 + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("total_com_servico"), True, 2))) * 2
                    If linha > 0 Then
                        ' linha is an Integer, so the halved value is rounded on assignment, with
                        ' halves going to even. For example 9 becomes 4 and 11 becomes 6.
                        linha /= 2
                    End If
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("<e>Total Final" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("total_com_servico"), True, 2) & "</e>"))

                    ' A full-width rule of "=" characters separates the totals from the list of
                    ' payments.
                    Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", qtdColuna, CytaRio.PosicaoConteudo.Inicio)))

                    ' Prints one line per payment, with its description and gross value. Across
                    ' all rows it adds up the amount received and the change.
                    For c = 0 To dadosRecibo.Rows.Count - 1

                        linha = qtdColuna - (Len(dadosRecibo.Rows(c)("descricao")) + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(c)("valor_bruto"), True, 2)))
                        If linha <= 0 Then
                            linha = 1
                        End If
                        Impressao.Conteudo.Add(New cls_impressao(dadosRecibo.Rows(c)("descricao") & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(c)("valor_bruto"), True, 2)))

                        totalRecebimento += dadosRecibo.Rows(c)("valor_bruto")
                        totalTroco += dadosRecibo.Rows(c)("troco_diferenca")
                    Next

                    ' Same expanded-font centring as Total Final, applied to the summed gross
                    ' payments.
                    linha = qtdColuna - (11 + Len(utilitarios.FormataMoedaBrasil(totalRecebimento, True, 2))) * 2
                    If linha > 0 Then
                        linha /= 2
                    End If
                    If linha <= 0 Then
                        linha = 1
                    End If

                    Impressao.Conteudo.Add(New cls_impressao("<e>Recebimento" & Space(linha) & utilitarios.FormataMoedaBrasil(totalRecebimento, True, 2) & "</e>"))


                    linha = qtdColuna - (Len("Repique") + Len(utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("repique_total"), True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Repique" & Space(linha) & utilitarios.FormataMoedaBrasil(dadosRecibo.Rows(0)("repique_total"), True, 2)))

                    ' A positive tip total (repique) resets the summed change to zero, so the
                    ' receipt prints a change of 0.
                    If dadosRecibo.Rows(0)("repique_total") > 0 <> False Then
                        totalTroco = 0
                    End If

                    linha = qtdColuna - (Len("Troco") + Len(utilitarios.FormataMoedaBrasil(totalTroco, True, 2)))
                    If linha <= 0 Then
                        linha = 1
                    End If
                    Impressao.Conteudo.Add(New cls_impressao("Troco" & Space(linha) & utilitarios.FormataMoedaBrasil(totalTroco, True, 2)))

                    ' Outside management mode, a centred notice says the receipt is not a fiscal
                    ' document.
                    If licenca.Cliente(0).Modulos.ModoGerencial = False Then
                        Impressao.Conteudo.Add(New cls_impressao("</linha_simples>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>DOCUMENTO</e></ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>NAO FISCAL</e></ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>EXIJA O SEU</e></ce>" & vbCrLf))
                        Impressao.Conteudo.Add(New cls_impressao("</zera><ce><e>CUPOM FISCAL</e></ce>" & vbCrLf))
                    End If

                    Impressao.Conteudo.Add(New cls_impressao("</linha_simples>" & vbCrLf))

                    ' Sends every item collected in Impressao.Conteudo to the non-fiscal printer
                    ' through the fiscal emitter.
                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                Else
                    Return False
                End If

            Else
                ' Reached when the settled-detail query returns no rows, including when the
                ' grouped-order clause ends up empty.
                Throw New Exception("Pagamento não foi encontrado, para emissão do recibo!")
            End If

            Return True
        Catch ex As Exception
            ' Every failure, including the exceptions thrown above, reaches the caller as a new
            ' Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
