' Prints "pendura" receipts, which are customer credit-account movements, for one order. It loads
' every gw_penduras row for the order and the current store. For each row it loads the customer
' and writes a header, the previous balance, the moved amount and the new balance. It then lists
' the order's items, with their linked add-ons, from gw_vendas, or from gw_vendas_acumulado when
' gw_vendas has none. For VENDA rows it also prints a totals block. The method changes shared
' state in Impressao, cadastro, Movimento and LancamentoDados, and it restores
' LancamentoDados.Modulo before it returns or rethrows.
Imports GwLicenca
Imports CytaRio
Imports GwFiscal

Partial Public Class Vendas

#Region "Impressão"

    ''' <summary>
    ''' Builds one receipt per pendura row of the order. With eExtrato False each receipt is sent to
    ''' the printer as soon as it is built. With eExtrato True nothing is printed, and
    ''' Impressao.Conteudo is left holding only the last row's receipt. qtdColunasImpressora is the
    ''' line width that every padding calculation below uses. Returns True when all rows are
    ''' processed. Any failure surfaces as a new Exception that carries only the original message.
    ''' </summary>
    Public Function ImprimirPendura(ByVal numeroPedido As Integer, Optional ByVal eExtrato As Boolean = False, Optional ByVal qtdColunasImpressora As Integer = 42) As Boolean
        Inicializar()

        Dim FormaLancamento As ModuloSistema = LancamentoDados.Modulo
        Try
            ' Every store id below comes from licenca.Cliente(0), so license data must be loaded
            ' first. The async load is awaited synchronously, and a False result aborts the whole
            ' method.
            If licenca.Cliente.Count <= 0 Then
                If Not licenca.ObterDadosLicencaAsync.GetAwaiter().GetResult() Then
                    Throw New Exception("Não foi possível obter os dados da licença!")
                End If
            End If

            Dim tblItensVenda As DataTable = New DataTable

            Dim gh As DataTable = New DataTable

            Dim i As Integer = 0
            Dim j As Integer = 0


            Dim indice As Integer = 0

            Dim tipoLancamaento As String = ""

            Dim tblAdicional As DataTable = New DataTable

            Dim tblAdicional1 As DataTable = New DataTable

            Dim groupby As String = "codigo_produto,principal_id"
            Dim servicoZerado As Boolean = False

            Dim subTotalClientePrincipal As Decimal = 0.0
            Dim acrescimoCliente As Decimal = 0.0
            Dim DescontoCliente As Decimal = 0.0
            Dim totalCliente As Decimal = 0.0
            Dim servicoCliente As Decimal = 0.0
            Dim totalComServicoGeral As Decimal = 0.0
            Dim TextoServico As String = ""
            Dim idProd As Integer = 0

            Dim TotalComboGeral As Decimal = 0.0
            Dim TotalGeral As Decimal = 0.0
            Dim textoadicional As String = ""
            Dim SemServicoCarrinho As Boolean = False
            Dim textoServicoCarrinho As String = ""
            Dim totalCombo As Decimal = 0.0
            Dim textoAdicionalCarrinho As String = ""
            Dim textoTotalCarrinho As String = ""
            Dim TotalComboGeralCarrinho As Decimal = 0.0
            Dim acrescimoGeralCarrinho As Decimal = 0.0
            Dim DescontoGeralCarrinho As Decimal = 0.0
            Dim totalGeralCarrinho As Decimal = 0.0
            Dim servicoGeralCarrinho As Decimal = 0.0
            Dim totalComServicoGeralCarrinho As Decimal = 0.0

            Dim textoTotal As String = "Total R$"
            Dim tabela As String = "gw_vendas"
            Dim tbl As DataTable
            ' Fetches every pendura movement of this order in the current store. Each returned row
            ' produces one receipt.
            Dim tblPendura As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_penduras where numero_pedido='" & numeroPedido & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            ' An order without pendura rows is an error, not an empty success.
            If tblPendura.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível obter os dados da pendura!")
            End If

            For i = 0 To tblPendura.Rows.Count - 1

                ' Per-customer totals restart for each pendura row, so every receipt sums only its
                ' own items.
                subTotalClientePrincipal = 0.0
                acrescimoCliente = 0.0
                DescontoCliente = 0.0
                totalCliente = 0.0
                servicoCliente = 0.0
                totalComServicoGeral = 0.0

                ' Emptied at the start of every pendura row, whatever eExtrato is, so one receipt
                ' never carries lines from the previous row.
                Impressao.Conteudo.Clear()

                cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastro.Cliente.CodigoCliente = tblPendura.Rows(i)("cod_cliente")
                If Not cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) Then
                    Throw New Exception("Não foi possível obter os dados do cliente no cadastro segue o código: " & cadastro.Cliente.CodigoCliente)
                End If

                If Not eExtrato Then
                    Impressao.Conteudo.Clear()
                End If

                Impressao.Conteudo.Add(New cls_impressao("<e>Comprovante Pendura</e>"))
                Impressao.Conteudo.Add(New cls_impressao("<e>" & tblPendura.Rows(i)("tipo_operacao") & "</e>"))

                Impressao.Conteudo.Add(New cls_impressao("Código Cliente: " & cadastro.Cliente.CodigoCliente))
                Impressao.Conteudo.Add(New cls_impressao("Nome Cliente: " & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome))
                ' The phone line is written only when the customer has at least one phone, and
                ' only the first phone is used.
                If cadastro.Cliente.Telefone.Count > 0 Then
                    Impressao.Conteudo.Add(New cls_impressao("Telefone: " & cadastro.Cliente.Telefone(0).Ddd & " " & cadastro.Cliente.Telefone(0).Telefone))
                End If
                Impressao.Conteudo.Add(New cls_impressao("Data Operação: " & tblPendura.Rows(i)("datahora")))
                Impressao.Conteudo.Add(New cls_impressao("Data Impressão: " & Date.Now()))
                Impressao.Conteudo.Add(New cls_impressao("Data Base: " & tblPendura.Rows(i)("data_base")))
                Impressao.Conteudo.Add(New cls_impressao("Nº Cx: " & tblPendura.Rows(i)("numero_caixa")))
                Impressao.Conteudo.Add(New cls_impressao("Nº Operador: " & tblPendura.Rows(i)("nome_operador")))
                Impressao.Conteudo.Add(New cls_impressao("Nº Pedido: " & tblPendura.Rows(i)("numero_pedido")))
                ' The motivo line appears only when the column holds a non-empty text.
                If tblPendura.Rows(i)("motivo") <> "" Then
                    Impressao.Conteudo.Add(New cls_impressao("Motivo: " & tblPendura.Rows(i)("motivo")))
                End If
                ' Fills a full-width line with dashes to separate the header from the balances.
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "-", qtdColunasImpressora, PosicaoConteudo.Esquerda)))

                ' Turns the operation type into the label of the amount line. Any type other than
                ' the four listed prints as "Valor Pendurado".
                If tblPendura.Rows(i)("tipo_operacao") = "VENDA" Then
                    tipoLancamaento = "Valor Pendurado"
                ElseIf tblPendura.Rows(i)("tipo_operacao") = "ACERTO" Then
                    tipoLancamaento = "Acerto"
                ElseIf tblPendura.Rows(i)("tipo_operacao") = "CREDITO" Then
                    tipoLancamaento = "Crédito"
                ElseIf tblPendura.Rows(i)("tipo_operacao") = "DEBITO" Then
                    tipoLancamaento = "Debito"
                Else
                    tipoLancamaento = "Valor Pendurado"
                End If

                ' 14 is the length of "Saldo Anterior". The value's length is counted twice
                ' because it sits inside <e> tags. For example, with 42 columns and an 8-character
                ' value, j = 42 - 14 - 16 = 12 spaces.
                j = qtdColunasImpressora - 14
                j = j - (Len(utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("saldo_anterior"), True, 2)) * 2)
                ' Keeps at least one space between label and value when a long value would leave j
                ' at zero or below.
                If j <= 0 Then j = 1
                Impressao.Conteudo.Add(New cls_impressao("Saldo Anterior" & Space(j) & "<e>" & utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("saldo_anterior"), True, 2) & "</e>"))

                j = qtdColunasImpressora - Len(tipoLancamaento)
                j = j - (Len(utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("valor_pendura"), True, 2)) * 2)
                ' The extra 2 covers the one-character sign, which also sits inside the <e> tags
                ' and so counts twice like the value.
                j = j - 2
                If j <= 0 Then j = 1
                ' Crédito and Acerto print with "+". Every other label, including the fallback,
                ' prints with "-".
                Impressao.Conteudo.Add(New cls_impressao(tipoLancamaento & Space(j) & "<e>" & IIf(tipoLancamaento = "Crédito" Or tipoLancamaento = "Acerto", "+", "-") & utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("valor_pendura"), True, 2) & "</e>"))

                ' Same layout rule as the previous-balance line: label length plus twice the value
                ' length, with at least one space kept.
                j = qtdColunasImpressora - Len("Saldo Atual")
                j = j - (Len(utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("saldo"), True, 2)) * 2)
                If j <= 0 Then j = 1
                Impressao.Conteudo.Add(New cls_impressao("Saldo Atual" & Space(j) & "<e>" & utilitarios.FormataMoedaBrasil(tblPendura.Rows(i)("saldo"), True, 2) & "</e>"))

                Impressao.Conteudo.Add(New cls_impressao(" "))

                ' Adds a signature block: the customer's name, a blank line, 20 underscores for
                ' the handwritten signature and a closing blank line.
                Impressao.Conteudo.Add(New cls_impressao("Ass: " & cadastro.Cliente.Nome & " " & cadastro.Cliente.Sobrenome))
                Impressao.Conteudo.Add(New cls_impressao(" "))
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "_", 20, PosicaoConteudo.Esquerda)))
                Impressao.Conteudo.Add(New cls_impressao(" "))

                Movimento.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                Movimento.NumeroPedido = numeroPedido
                LancamentoDados.NumeroPedido = numeroPedido
                LancamentoDados.Modulo = ModuloSistema.DELIVERY

                ' Looks up the order's principal customer. Either IIf branch yields the same
                ' number, so when a row exists its codigo_cliente becomes
                ' LancamentoDados.CodigoCliente. Without a row, the pendura customer is used if
                ' its code is positive; otherwise the method fails.
                tbl = CarregarClientePrincipal(licenca.Cliente(0).DadosFiscais.IdLoja, numeroPedido)
                If tbl.Rows.Count > 0 Then

                    LancamentoDados.CodigoCliente = IIf(tbl.Rows(0)("codigo_cliente") <> cadastro.Cliente.CodigoCliente, tbl.Rows(0)("codigo_cliente"), cadastro.Cliente.CodigoCliente)
                ElseIf cadastro.Cliente.CodigoCliente > 0 Then
                    LancamentoDados.CodigoCliente = cadastro.Cliente.CodigoCliente
                Else
                    Throw New Exception("Cliente não encontrado, operação cancelada")
                End If

                ' Lists the order's sold items grouped by product code, newest id first, from
                ' gw_vendas.
                tblItensVenda = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, True, True, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", False, False, 0L, True, True)

                If tblItensVenda.Rows.Count <= 0 Then
                    tabela = "gw_vendas_acumulado"
                    tblItensVenda = CarregaVendaRealizadaListagem(True, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, True, True, True, False, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS_ACUMULADO, "", False, False, 0L, True, True)
                End If

                For x = 0 To tblItensVenda.Rows.Count - 1
                    ' totalCombo and the combo add-on text are rebuilt for each item, so one
                    ' combo's parts never carry into the next item.
                    totalCombo = 0.0

                    textoAdicionalCarrinho = ""
                    servicoZerado = tblItensVenda.Rows(x)("sem_servico")
                    If tblItensVenda.Rows(x)("tipo_produto") <> "COMBO" Then
                        Impressao.Conteudo.Add(New cls_impressao(FormataLinhaImpressao(tblItensVenda.Rows(x)("descricao_produto"), tblItensVenda.Rows(x)("valor_unitario"), tblItensVenda.Rows(x)("quantidade_texto"), tblItensVenda.Rows(x)("subtotal"), "", True, qtdColunasImpressora, qtdColunasImpressora / 2, False)))
                        If CDec(tblItensVenda.Rows(x)("acrescimo")) > 0 Then
                            ' Right-aligns the surcharge text. Mid first caps it at columns - 1
                            ' characters, then Space pads the rest. A 17-character text at 42
                            ' columns gets 25 leading spaces.
                            Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len(Mid("acrescimo " & "R$ " & utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("acrescimo"), True, 2), 1, qtdColunasImpressora - 1))) & Mid("acrescimo" & " R$ " & utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("acrescimo"), True, 2), 1, qtdColunasImpressora - 1)))
                        End If

                        If CDec(tblItensVenda.Rows(x)("desconto")) > 0 Then
                            ' The discount line uses the same right-alignment and truncation as
                            ' the surcharge line.
                            Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len(Mid("desconto " & "R$ " & utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("desconto"), True, 2), 1, qtdColunasImpressora - 1))) & Mid("desconto " & "R$ " & utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("desconto"), True, 2), 1, qtdColunasImpressora - 1)))
                        End If
                    End If

                    ' A positive principal_id marks an item that has linked rows. These are
                    ' components, obligatory choices or add-ons, found by matching montagem_id,
                    ' obrigatorio_id or adicionais_id.
                    If CInt(tblItensVenda.Rows(x)("principal_id")) > 0 Then

                        ' Reads the linked rows that are not excluded from whichever table holds
                        ' the items, in insertion order by id.
                        tblAdicional = utilitarios.RealizaConecaoMysqlDataTable("select * from " & tabela & " where excluido=0 and montagem_id='" & tblItensVenda.Rows(x)("principal_id") &
                                                                            "' or (excluido=0 and obrigatorio_id='" & tblItensVenda.Rows(x)("principal_id") & "')" &
                                                                            " or (excluido=0 and adicionais_id='" & tblItensVenda.Rows(x)("principal_id") & "') order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                        For z = 0 To tblAdicional.Rows.Count - 1
                            ' For a normal item each linked row prints as its own indented ">>"
                            ' line. For a combo, only obligatory or add-on rows with a positive
                            ' unit price are collected as text for later, with names cut to 30
                            ' characters.
                            If tblItensVenda.Rows(x)("tipo_produto") <> "COMBO" Then
                                Impressao.Conteudo.Add(New cls_impressao(FormataLinhaImpressao("  >>" & tblAdicional.Rows(z)("descricao_produto"), tblAdicional.Rows(z)("valor_unitario"), tblAdicional.Rows(z)("quantidade_texto"), tblAdicional.Rows(z)("subtotal"), "", True, qtdColunasImpressora, qtdColunasImpressora / 2, False)))
                            Else

                                If (tblAdicional.Rows(z)("obrigatorio_id") > 0 And tblAdicional.Rows(z)("valor_unitario") > 0) Or
                                    (tblAdicional.Rows(z)("adicionais_id") > 0 And tblAdicional.Rows(z)("valor_unitario") > 0) Then

                                    textoAdicionalCarrinho = textoAdicionalCarrinho & "  >>" & Mid(tblAdicional.Rows(z)("descricao_produto"), 1, 30) & "(+ R$ " & utilitarios.FormataMoedaBrasil(tblAdicional.Rows(z)("subtotal"), True, 2) & ")" & vbNewLine

                                End If
                            End If
                            ' Surcharges and discounts of linked rows print right-aligned for both
                            ' normal and combo items.
                            If CDec(tblAdicional.Rows(z)("acrescimo")) > 0 Then
                                Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len(Mid("acrescimo " & "R$ " & utilitarios.FormataMoedaBrasil(tblAdicional.Rows(z)("acrescimo"), True, 2), 1, qtdColunasImpressora - 1))) & Mid("acrescimo" & " R$ " & utilitarios.FormataMoedaBrasil(tblAdicional.Rows(z)("acrescimo"), True, 2), 1, qtdColunasImpressora - 1)))
                            End If

                            If CDec(tblAdicional.Rows(z)("desconto")) > 0 Then
                                Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len(Mid("desconto " & "R$ " & utilitarios.FormataMoedaBrasil(tblAdicional.Rows(z)("desconto"), True, 2), 1, qtdColunasImpressora - 1))) & Mid("desconto " & "R$ " & utilitarios.FormataMoedaBrasil(tblAdicional.Rows(z)("desconto"), True, 2), 1, qtdColunasImpressora - 1)))
                            End If

                            totalCombo = totalCombo + CDec(tblAdicional.Rows(z)("subtotal"))

                            subTotalClientePrincipal = subTotalClientePrincipal + CDec(tblAdicional.Rows(z)("subtotal"))
                            acrescimoCliente = acrescimoCliente + CDec(tblAdicional.Rows(z)("acrescimo"))
                            DescontoCliente = DescontoCliente + CDec(tblAdicional.Rows(z)("desconto"))
                            totalCliente = totalCliente + CDec(tblAdicional.Rows(z)("total"))
                            servicoCliente = servicoCliente + CDec(tblAdicional.Rows(z)("servico"))
                            totalComServicoGeral = totalComServicoGeral + CDec(tblAdicional.Rows(z)("total_com_servico"))
                            'GERAL CARRINHO
                            TotalComboGeralCarrinho = TotalComboGeralCarrinho + CDec(tblAdicional.Rows(z)("subtotal"))
                            acrescimoGeralCarrinho = acrescimoGeralCarrinho + CDec(tblAdicional.Rows(z)("acrescimo"))
                            DescontoGeralCarrinho = DescontoGeralCarrinho + CDec(tblAdicional.Rows(z)("desconto"))
                            totalGeralCarrinho = totalGeralCarrinho + CDec(tblAdicional.Rows(z)("total"))
                            servicoGeralCarrinho = servicoGeralCarrinho + CDec(tblAdicional.Rows(z)("servico"))
                            totalComServicoGeralCarrinho = totalComServicoGeralCarrinho + CDec(tblAdicional.Rows(z)("total_com_servico"))

                        Next

                        ' Combos print their summed line first, then the priced add-ons with a
                        ' separator after them. A combo without priced add-ons gets no separator.
                        ' A normal item gets its separator right after its linked rows.
                        If tblItensVenda.Rows(x)("tipo_produto") = "COMBO" Then
                            Impressao.Conteudo.Add(New cls_impressao(FormataLinhaImpressao(tblItensVenda.Rows(x)("descricao_produto"), totalCombo, tblItensVenda.Rows(x)("quantidade"), totalCombo, "", True, qtdColunasImpressora, qtdColunasImpressora / 2, False)))

                            If textoAdicionalCarrinho <> "" Then
                                Impressao.Conteudo.Add(New cls_impressao(textoAdicionalCarrinho))
                                Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))
                            End If
                        Else
                            Impressao.Conteudo.Add(New cls_impressao("</linha_simples>"))
                        End If

                    End If

                    ' Each item value goes through FormataMoedaBrasil with 2 decimals before CDec,
                    ' so the sums use the same rounded amounts that are printed. This runs for
                    ' every item, whether or not it has linked rows.
                    subTotalClientePrincipal = subTotalClientePrincipal + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("subtotal"), True, 2))
                    acrescimoCliente = acrescimoCliente + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("acrescimo"), True, 2))
                    DescontoCliente = DescontoCliente + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("desconto"), True, 2))
                    totalCliente = totalCliente + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("total"), True, 2))
                    servicoCliente = servicoCliente + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("servico"), True, 2))
                    totalComServicoGeral = totalComServicoGeral + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("total_com_servico"), True, 2))
                    'GERAL CARRINHO
                    TotalComboGeralCarrinho = TotalComboGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("subtotal"), True, 2))
                    acrescimoGeralCarrinho = acrescimoGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("acrescimo"), True, 2))
                    DescontoGeralCarrinho = DescontoGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("desconto"), True, 2))
                    totalGeralCarrinho = totalGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("total"), True, 2))
                    servicoGeralCarrinho = servicoGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("servico"), True, 2))
                    totalComServicoGeralCarrinho = totalComServicoGeralCarrinho + CDec(utilitarios.FormataMoedaBrasil(tblItensVenda.Rows(x)("total_com_servico"), True, 2))
                Next

                ' Parsed as (tipo_operacao = "VENDA") = False, so the empty first branch takes
                ' every non-VENDA row. Only VENDA receipts print the totals block.
                If tblPendura.Rows(i)("tipo_operacao") = "VENDA" = False Then


                Else
                    ' Right-aligns a 10-dash rule above the totals: columns - 10 spaces, then the
                    ' dashes.
                    Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - 10) & "----------" & vbNewLine))

                    ' The subtotal line is always printed for VENDA. Surcharge and discount lines
                    ' follow only when their sums are positive.
                    Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len("SubTotal" & " R$ " & utilitarios.FormataMoedaBrasil(subTotalClientePrincipal, True, 2))) & "SubTotal" & " R$ " & utilitarios.FormataMoedaBrasil(subTotalClientePrincipal, True, 2) & vbNewLine))

                    If acrescimoCliente > 0 Then
                        Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len("Acréscimo" & " R$ " & utilitarios.FormataMoedaBrasil(acrescimoCliente, True, 2))) & "Acréscimo" & " R$ " & utilitarios.FormataMoedaBrasil(acrescimoCliente, True, 2) & vbNewLine))
                    End If

                    If DescontoCliente > 0 Then
                        Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len("Desconto" & " R$ " & utilitarios.FormataMoedaBrasil(DescontoCliente, True, 2))) & "Desconto" & " R$ " & utilitarios.FormataMoedaBrasil(DescontoCliente, True, 2) & vbNewLine))
                    End If
                    ' Three cases. With service charged and the last item not flagged sem_servico,
                    ' the service line prints and the total includes service. With service charged
                    ' but that flag set, a "SEM SERVIÇO" banner prints and the total excludes
                    ' service. With no service, only the plain total prints.
                    If servicoCliente > 0 And servicoZerado = False Then
                        Impressao.Conteudo.Add(New cls_impressao(Space(qtdColunasImpressora - Len(TextoServico & " R$ " & utilitarios.FormataMoedaBrasil(servicoCliente, True, 2))) & TextoServico & " R$ " & utilitarios.FormataMoedaBrasil(servicoCliente, True, 2) & vbNewLine))
                        ' The bold total is padded against half the width because of the <e> tags.
                        ' At 42 columns, a 15-character total text gets 21 - 15 = 6 spaces.
                        Impressao.Conteudo.Add(New cls_impressao("<e>" & Space((qtdColunasImpressora / 2) - Len("Total R$ " & utilitarios.FormataMoedaBrasil(totalComServicoGeral, True, 2))) & "Total" & " R$ " & utilitarios.FormataMoedaBrasil(totalComServicoGeral, True, 2) & "</e>" & vbNewLine))
                    ElseIf servicoCliente > 0 And servicoZerado = True Then
                        Impressao.Conteudo.Add(New cls_impressao("<ce><e>SEM SERVIÇO</e></ce>" & vbNewLine))
                        Impressao.Conteudo.Add(New cls_impressao("<e>" & Space((qtdColunasImpressora / 2) - Len("Total R$ " & utilitarios.FormataMoedaBrasil(totalCliente, True, 2))) & "Total" & " R$ " & utilitarios.FormataMoedaBrasil(totalCliente, True, 2) & "</e>" & vbNewLine))
                    Else
                        Impressao.Conteudo.Add(New cls_impressao("<e>" & Space((qtdColunasImpressora / 2) - Len("Total R$ " & utilitarios.FormataMoedaBrasil(totalCliente, True, 2))) & "Total" & " R$ " & utilitarios.FormataMoedaBrasil(totalCliente, True, 2) & "</e>" & vbNewLine))
                    End If
                End If

                ' Closes every receipt, VENDA or not, with a simple-line marker and a full-width
                ' row of "=".
                Impressao.Conteudo.Add(New cls_impressao("</linha_simples>" & vbNewLine))
                Impressao.Conteudo.Add(New cls_impressao(utilitarios.PreencheValorComCaracter("", "=", qtdColunasImpressora, PosicaoConteudo.Esquerda)))

                ' Only the printed path sends the document here. In extrato mode the content just
                ' stays in Impressao.Conteudo until the next row clears it.
                If Not eExtrato Then
                    Impressao.ImprimeDocumentoNaoFiscal(fiscal, VesaoSistemaEnum.NOVO, "", 0)
                End If
            Next
            LancamentoDados.Modulo = FormaLancamento

            Return True
        Catch ex As Exception
            ' Restores the module on failure as well. The new Exception keeps only the message
            ' text, not the original type or stack trace.
            LancamentoDados.Modulo = FormaLancamento
            Throw New Exception(ex.Message)
        End Try


    End Function

#End Region

End Class
