' Appends stock and supplier sections of a cash-register closing report to the shared text buffer
' _conteudoFechamento, one private function per section. Each function points the shared report
' object vendas.Relatorios.VendasProdutos (or the estoque object) at the current store and closing
' number, runs one query, and writes fixed-width lines sized to _qtdColunasImpressora, using
' inline tags such as <e> and </linha_dupla>. Column positions come from padding each value with
' Space(field width minus its length), clamped so a gap never drops below one space (or zero in
' one case). A function that finds no rows appends nothing and still returns True. Any failure is
' rethrown as a plain Exception carrying only the original message.
Imports NFe.Classes.Informacoes.Pagamento.Tipos
Imports CytaRio
Imports GwCadastro
Imports GwFiscal
Imports MireVel
Imports GwEnum
Imports ACBrLib.Core.NFe
Imports NFe.Classes

Partial Public Class cls_fechamento_de_caixa

#If DUPLICADO Then ' one copy is built: IdLoja and NumeroFechamento in cls_fechamento_de_caixa.vb
    Public Property IdLoja As Integer
    Public Property NumeroFechamento As Integer
#End If

    ''' <summary>
    ''' Lists fractioned products sold in this closing with their "contador" value right-aligned in
    ''' a 7-column field at the end of each line, under a "Produtos Fracionados" heading.
    ''' </summary>
    Private Function ResumoProdutosVendidosProdutosFracionados() As Boolean

        Try
            Dim c_produtosVendidos As New DataTable
            Dim soma_caracter As Integer = 1
            Dim aux_qtdColunas As Integer = 1
            Dim aux_colunas As Integer = 1
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0

            ' The query call below takes neither the store nor the closing number as an argument,
            ' so both are set on the shared report object first; every section in this file
            ' repeats this before each query.
            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            c_produtosVendidos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_VENDA_AGRUPADO_FRACIONADO, False, False, True, True, "", 0, "")

            ' With no rows, no heading or closing separator is written and the section is omitted
            ' entirely.
            If c_produtosVendidos.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Produtos Fracionados</e></ce>" & vbNewLine
                _conteudoFechamento &= "Ex: Saber a quantidade em unidade de Kilo" & vbNewLine


                espacamento_direita = _qtdColunasImpressora - 19

                aux_colunas = espacamento_direita - 9
                soma_caracter = 7 - Len("Qtd")

                ' The header is padded the same way as the rows: with 48 columns, soma_caracter is
                ' 7 - 3 = 4 and aux_colunas is 48 - 7 - 9 = 32, so "Descrição" + 36 spaces + "Qtd"
                ' fills exactly 48.
                aux_colunas = _qtdColunasImpressora - 7 - Len("Descrição")

                _conteudoFechamento &= "Descrição" & Space(aux_colunas + soma_caracter) & "Qtd" & vbNewLine


                For item = 0 To c_produtosVendidos.Rows.Count - 1

                    ' Rows whose count is null are skipped, since CStr on a DBNull would throw and
                    ' abort the whole section.
                    If IsDBNull(c_produtosVendidos.Rows(item).Item("contador")) = False Then

                        soma_caracter = 7 - Len(CStr(c_produtosVendidos.Rows(item).Item("contador")))
                        ' The description is cut to the width left of the 7-column quantity field,
                        ' and the padding is measured on that cut text so the quantity still lands
                        ' at the right edge.
                        aux_colunas = _qtdColunasImpressora - 7 - Len(Mid(c_produtosVendidos.Rows(item).Item("descricao_produto"), 1, (_qtdColunasImpressora - 7)))

                        ' Clamping to 1 keeps at least one space between fields when a value is
                        ' wider than its field; the line then runs past the printer width instead
                        ' of merging the columns.
                        If soma_caracter <= 0 Then
                            soma_caracter = 1
                        End If

                        If aux_colunas <= 0 Then
                            aux_colunas = 1
                        End If

                        ' Example at 48 columns: a 20-character description and count "12" give
                        ' aux_colunas 21 and soma_caracter 5, so 20 + 26 spaces + 2 = 48
                        ' characters.
                        _conteudoFechamento &= Mid(c_produtosVendidos.Rows(item).Item("descricao_produto"), 1, (_qtdColunasImpressora - 7)) & Space(aux_colunas + soma_caracter) & c_produtosVendidos.Rows(item).Item("contador") & vbNewLine


                    End If

                Next

                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            ' Rethrowing with only ex.Message drops the original exception type and stack trace;
            ' callers see just the text.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Prints the current stock of each product returned for this closing, in the sale unit, as
    ''' description plus "estoque atual und_venda" right-aligned in a 14-column field.
    ''' </summary>
    Private Function PosicaoEstoqueProdutosVendidos() As Boolean

        Try
            Dim c_estoque As New DataTable
            Dim soma_caracter As Integer = 1
            Dim aux_qtdColunas As Integer = 1
            Dim aux_colunas As Integer = 1
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0

            Dim estConfig As New GwEstoque.cls_estoque_config
            Dim tamanho_estoque_anterior As Integer = 0
            Dim tamanho_qtdInformada As Integer = 0
            Dim tamanho_estoque_atual As Integer = 0

            ' Stock is loaded by closing number with the operation type left as NaoDefinida, so
            ' the query is keyed only on store and closing number.
            With estConfig
                .IdLoja = _idLoja
                .NumeroOperacao = _numeroFechamento
                .OperacaoEstoque = GwEstoque.OperacaoEstoqueEnum.NaoDefinida
            End With

            c_estoque = estoque.CarregaProdutosPorSetor(estConfig)

            If c_estoque.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Posicao de Estoque</e></ce>" & vbNewLine
                _conteudoFechamento &= "Pela Unidade de Venda" & vbNewLine


                tamanho_estoque_anterior = 10 - Len("Anterior")
                soma_caracter = 10 - Len("Venda")
                tamanho_estoque_atual = 14 - Len("Estoque Atual")

                aux_colunas = _qtdColunasImpressora - 14 - Len("Descrição")

                ' With 48 columns the header is "Descrição" + (25 + 1) spaces + "Estoque Atual",
                ' again totalling 48.
                _conteudoFechamento &= "Descrição" & Space(aux_colunas + tamanho_estoque_atual) & "Estoque Atual" & vbNewLine

                For item = 0 To c_estoque.Rows.Count - 1

                    ' Each row is formatted inside its own Try with an empty Catch: a row whose
                    ' values fail to convert (for example a null passed to CStr) is left out
                    ' silently, and the remaining rows still print.
                    Try
                        tamanho_estoque_anterior = 10 - Len(CStr(c_estoque.Rows(item).Item("estoque_fator_venda_anterior")))
                        soma_caracter = 10 - Len(CStr(c_estoque.Rows(item).Item("qtdinformada_fator_venda")))
                        tamanho_estoque_atual = 14 - Len(CStr(c_estoque.Rows(item).Item("estoque_fator_venda_atual") & " " & c_estoque.Rows(item).Item("und_venda")))

                        ' The description is cut to width minus 30 while the padding reserves only
                        ' 14 on the right, so longer names leave extra blank space before the
                        ' stock value rather than overlapping it.
                        aux_colunas = _qtdColunasImpressora - 14 - Len(Mid(c_estoque.Rows(item).Item("descricao"), 1, (_qtdColunasImpressora - 30)))

                        If tamanho_estoque_anterior <= 0 Then
                            tamanho_estoque_anterior = 1
                        End If

                        If soma_caracter <= 0 Then
                            soma_caracter = 1
                        End If

                        If tamanho_estoque_atual <= 0 Then
                            tamanho_estoque_atual = 1
                        End If

                        If aux_colunas <= 0 Then
                            aux_colunas = 1
                        End If

                        ' Example at 48 columns: a description cut to 18 characters and stock "5
                        ' KG" give aux_colunas 16 and tamanho_estoque_atual 10, so 18 + 26 spaces
                        ' + 4 = 48.
                        _conteudoFechamento &= Mid(c_estoque.Rows(item).Item("descricao"), 1, (_qtdColunasImpressora - 30)) & Space(aux_colunas + tamanho_estoque_atual) & c_estoque.Rows(item).Item("estoque_fator_venda_atual") & " " & c_estoque.Rows(item).Item("und_venda") & vbNewLine
                    Catch ex As Exception

                    End Try


                Next

                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Prints one line per supplier with the total sold from that supplier right-aligned in a
    ''' 12-column field, followed by a bold grand total.
    ''' </summary>
    Private Function ResumoProdutosVendidosFornecedorAgrupado() As Boolean

        Try
            Dim c_insumos As New DataTable
            Dim soma_caracter As Integer = 0
            Dim aux_qtdColunas As Integer = 0
            Dim aux_colunas As Integer = 0
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0
            Dim nome_fornecedor As String = ""
            Dim soma_total As Decimal = 0
            Dim soma_custo As Decimal = 0
            Dim soma_lucro As Decimal = 0


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' FORNECEDOR_AGRUPADO returns one row per supplier, with at least the columns
            ' fantasia_fornecedor and total read below.
            c_insumos = vendas.Relatorios.VendasProdutos.InsumosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_AGRUPADO)

            If c_insumos.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Fornecedor Agrupado</e></ce>" & vbNewLine

                soma_caracter = 12 - Len("Total")
                ' At 48 columns: soma_caracter 12 - 5 = 7 and espacamento_direita 48 - 12 - 10 =
                ' 26, so "Fornecedor" + 33 spaces + "Total" is 48 wide.
                espacamento_direita = _qtdColunasImpressora - 12 - Len("Fornecedor")

                _conteudoFechamento &= "Fornecedor" & Space(espacamento_direita + soma_caracter) & "Total" & vbNewLine

                For item = 0 To c_insumos.Rows.Count - 1

                    ' An empty trade name is printed as "SEM FORNECEDOR" so the line never starts
                    ' with blank space.
                    If c_insumos.Rows(item).Item("fantasia_fornecedor") = "" Then
                        nome_fornecedor = "SEM FORNECEDOR"
                    Else
                        ' Mid from 1 for the full length returns the whole name; unlike the other
                        ' sections, the supplier name is not truncated.
                        nome_fornecedor = Mid(c_insumos.Rows(item).Item("fantasia_fornecedor"), 1, Len(c_insumos.Rows(item).Item("fantasia_fornecedor")))
                    End If

                    soma_caracter = 12 - Len(utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("total"), True, 2))

                    ' Because the name is not cut, a name longer than width minus 13 clamps this
                    ' padding to 1 and pushes the total past the printer width.
                    espacamento_direita = _qtdColunasImpressora - 12 - Len(nome_fornecedor)

                    If soma_caracter <= 0 Then
                        soma_caracter = 1
                    End If


                    If espacamento_direita <= 0 Then
                        espacamento_direita = 1
                    End If

                    ' Example at 48 columns: a 15-character name and a 6-character formatted total
                    ' give espacamento_direita 21 and soma_caracter 6, so 15 + 27 + 6 = 48.
                    _conteudoFechamento &= nome_fornecedor & Space(espacamento_direita + soma_caracter) & utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("total"), True, 2) & vbNewLine

                    ' The running sum uses the raw column value, not the formatted string, so the
                    ' grand total is computed before any rounding applied by the formatter.
                    soma_total = soma_total + c_insumos.Rows(item).Item("total")

                Next

                ' The grand total line uses ObterEspacamentoEsquerdaCaixaAlta for its gap instead
                ' of the 12-column arithmetic, because the amount is wrapped in <e> tags.
                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(soma_total, True, 2), True, False)

                _conteudoFechamento &= "Total" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_total, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' For every supplier, prints its name, then each of its items with unit cost, quantity and
    ''' total, then a supplier subtotal; after all suppliers a "Total Geral" line follows.
    ''' </summary>
    Private Function ResumoProdutosVendidosFornecedorListagem() As Boolean

        Try
            Dim c_insumos As New DataTable
            Dim c_produtos As New DataTable

            Dim soma_caracter As Integer = 0
            Dim aux_qtdColunas As Integer = 0
            Dim aux_colunas As Integer = 0
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0
            Dim nome_fornecedor As String = ""
            Dim soma_total As Decimal = 0
            Dim soma_custo As Decimal = 0
            Dim soma_lucro As Decimal = 0

            Dim tamanho_qtd As Integer = 0
            Dim tamanho_unitario As Integer = 0
            Dim tamanho_total As Integer = 0

            Dim soma_total_fornecedor As Decimal = 0
            Dim soma_total_geral As Decimal = 0


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' The outer query only supplies the supplier list and codes; item lines come from a
            ' second query per supplier inside the loop.
            c_insumos = vendas.Relatorios.VendasProdutos.InsumosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_AGRUPADO)

            If c_insumos.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Fornecedor Listagem</e></ce>" & vbNewLine

                tamanho_qtd = 7 - Len("Qtd")
                tamanho_unitario = 10 - Len("Unitário")
                soma_caracter = 12 - Len("Total")
                ' The right block is 29 columns: unit cost 10, quantity 7, total 12. At 48 columns
                ' the header is "Descrição" + 12 spaces + "Unitário" + 4 + "Qtd" + 7 + "Total" =
                ' 48.
                espacamento_direita = _qtdColunasImpressora - 29 - Len("Descrição")

                _conteudoFechamento &= "Descrição" & Space(espacamento_direita + tamanho_unitario) & "Unitário" & Space(tamanho_qtd) & "Qtd" & Space(soma_caracter) & "Total" & vbNewLine

                For item = 0 To c_insumos.Rows.Count - 1


                    If c_insumos.Rows(item).Item("fantasia_fornecedor") = "" Then
                        _conteudoFechamento &= "SEM FORNECEDOR" & vbNewLine
                    Else
                        _conteudoFechamento &= c_insumos.Rows(item).Item("fantasia_fornecedor") & vbNewLine
                    End If

                    ' CodigoFornecedor must be set before each FORNECEDOR_SELECAO call, since that
                    ' query reads the supplier from the shared report object rather than from an
                    ' argument.
                    vendas.Relatorios.VendasProdutos.CodigoFornecedor = c_insumos.Rows(item).Item("codigo_fornecedor")
                    c_produtos = vendas.Relatorios.VendasProdutos.InsumosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.OpcaoInsumosVendidosAgrupadoEnum.FORNECEDOR_SELECAO)

                    For item2 = 0 To c_produtos.Rows.Count - 1

                        tamanho_qtd = 7 - Len(CStr(c_produtos.Rows(item2).Item("qtd")))
                        tamanho_unitario = 10 - Len(utilitarios.FormataMoedaBrasil(c_produtos.Rows(item2).Item("valor_compra"), True, 2))
                        soma_caracter = 12 - Len(utilitarios.FormataMoedaBrasil(c_produtos.Rows(item2).Item("total"), True, 2))
                        ' Padding is measured on the full product name even though the name is
                        ' printed cut to width minus 29.
                        espacamento_direita = _qtdColunasImpressora - 29 - Len(c_produtos.Rows(item2).Item("nome_produto"))

                        If tamanho_qtd <= 0 Then
                            tamanho_qtd = 1
                        End If

                        If tamanho_unitario <= 0 Then
                            tamanho_unitario = 1
                        End If


                        If soma_caracter <= 0 Then
                            soma_caracter = 1
                        End If


                        ' Clamping to 0 rather than 1 matches the truncation: a long name is
                        ' printed at exactly width minus 29 characters, so zero extra spaces keeps
                        ' the line at the full width and the unit-cost padding still provides the
                        ' gap.
                        If espacamento_direita <= 0 Then
                            espacamento_direita = 0
                        End If

                        ' Example at 48 columns: name 9, unit cost 5, quantity "3", total 5
                        ' characters give gaps 15, 6 and 7, so 9 + 15 + 5 + 6 + 1 + 7 + 5 = 48.
                        _conteudoFechamento &= Mid(c_produtos.Rows(item2).Item("nome_produto"), 1, (_qtdColunasImpressora - 29)) & Space(espacamento_direita + tamanho_unitario) & utilitarios.FormataMoedaBrasil(c_produtos.Rows(item2).Item("valor_compra"), True, 2) & Space(tamanho_qtd) & c_produtos.Rows(item2).Item("qtd") & Space(soma_caracter) & utilitarios.FormataMoedaBrasil(c_produtos.Rows(item2).Item("total"), True, 2) & vbNewLine

                        soma_total_fornecedor = soma_total_fornecedor + c_produtos.Rows(item2).Item("total")
                        ' Each item total feeds both the per-supplier subtotal and the grand total
                        ' in the same step.
                        soma_total_geral = soma_total_geral + c_produtos.Rows(item2).Item("total")

                    Next

                    soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(soma_total_fornecedor, True, 2), True, False)

                    _conteudoFechamento &= "Total" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_total_fornecedor, True, 2) & "</e>" & vbNewLine
                    ' Resetting after printing keeps each supplier's subtotal independent; without
                    ' it the subtotals would become running totals.
                    soma_total_fornecedor = 0

                Next

                ' The grand total is the sum of item totals from the per-supplier queries, not of
                ' the outer query's supplier totals.
                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(soma_total_geral, True, 2), True, False)

                _conteudoFechamento &= "Total Geral" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_total_geral, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lists every input item sold in the closing, one line each with unit cost, quantity and
    ''' total, followed by a bold total.
    ''' </summary>
    Private Function ResumoProdutosVendidosInsumosListagem() As Boolean

        Try
            Dim c_insumos As New DataTable

            Dim soma_caracter As Integer = 0
            Dim aux_qtdColunas As Integer = 0
            Dim aux_colunas As Integer = 0
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0
            Dim soma_total As Decimal = 0
            Dim soma_custo As Decimal = 0
            Dim soma_lucro As Decimal = 0

            Dim tamanho_qtd As Integer = 0
            Dim tamanho_unitario As Integer = 0
            Dim tamanho_total As Integer = 0


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' CODIGO_PRODUTO_INSUMO_AGRUPADO returns one row per input item, so this list is not
            ' split by supplier.
            c_insumos = vendas.Relatorios.VendasProdutos.InsumosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.OpcaoInsumosVendidosAgrupadoEnum.CODIGO_PRODUTO_INSUMO_AGRUPADO)

            If c_insumos.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Insumos Listagem</e></ce>" & vbNewLine

                tamanho_qtd = 7 - Len("Qtd")
                tamanho_unitario = 10 - Len("Unitário")
                soma_caracter = 11 - Len("Total")
                ' In this section the right block is 28 columns and the row total field is 11. The
                ' header also pads "Total" to 11.
                espacamento_direita = _qtdColunasImpressora - 28 - Len("Descrição")

                ' At 48 columns: "Descrição" + 13 spaces + "Unitário" reaches 30, then 4 + "Qtd"
                ' reaches 37 and 6 + "Total" reaches 48.
                _conteudoFechamento &= "Descrição" & Space(espacamento_direita + tamanho_unitario) & "Unitário" & Space(tamanho_qtd) & "Qtd" & Space(soma_caracter) & "Total" & vbNewLine

                For item = 0 To c_insumos.Rows.Count - 1

                    tamanho_qtd = 7 - Len(CStr(c_insumos.Rows(item).Item("qtd")))
                    tamanho_unitario = 10 - Len(utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("valor_compra"), True, 2))
                    soma_caracter = 11 - Len(utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("total"), True, 2))
                    ' Padding uses the full name length, so names longer than the space left of
                    ' the right block clamp to one space and shift the numbers right.
                    espacamento_direita = _qtdColunasImpressora - 28 - Len(c_insumos.Rows(item).Item("nome_produto"))

                    If tamanho_qtd <= 0 Then
                        tamanho_qtd = 1
                    End If

                    If tamanho_unitario <= 0 Then
                        tamanho_unitario = 1
                    End If


                    If soma_caracter <= 0 Then
                        soma_caracter = 1
                    End If


                    If espacamento_direita <= 0 Then
                        espacamento_direita = 1
                    End If

                    ' Example at 48 columns: name 9, unit cost 5, quantity "1", total 5 characters
                    ' give gaps 16, 6 and 6, so the line is exactly 48 wide.
                    _conteudoFechamento &= Mid(c_insumos.Rows(item).Item("nome_produto"), 1, (_qtdColunasImpressora - 29)) & Space(espacamento_direita + tamanho_unitario) & utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("valor_compra"), True, 2) & Space(tamanho_qtd) & c_insumos.Rows(item).Item("qtd") & Space(soma_caracter) & utilitarios.FormataMoedaBrasil(c_insumos.Rows(item).Item("total"), True, 2) & vbNewLine

                    soma_total = soma_total + c_insumos.Rows(item).Item("total")


                Next

                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(soma_total, True, 2), True, False)

                _conteudoFechamento &= "Total" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_total, True, 2) & "</e>" & vbNewLine

                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Cost-of-goods section: for each product sold, prints its description on one line and its
    ''' sale total, cost and profit or loss on the next, then three bold summary totals.
    ''' </summary>
    Private Function ResumoProdutosVendidosCMV() As Boolean

        Try
            Dim c_produtosVendidos As New DataTable
            Dim soma_caracter As Integer = 0
            Dim aux_qtdColunas As Integer = 0
            Dim aux_colunas As Integer = 0
            Dim aux_lucro_prejuizo As Decimal
            Dim conteudo As String

            Dim espacamento_direita As Integer = 0

            Dim soma_total_produto As Decimal = 0
            Dim soma_custo_produto As Decimal = 0
            Dim soma_lucro_produto As Decimal = 0


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' CODIGO_PRODUTO_AGRUPAMENTO groups sales per product code, and each row supplies
            ' total, custo and lucro_prejuizo.
            c_produtosVendidos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, TorvaBex.opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            If c_produtosVendidos.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Cmv de Vendas</e></ce>" & vbNewLine


                soma_caracter = 12 - Len("Venda")
                aux_colunas = 12 - Len("Custo")

                espacamento_direita = _qtdColunasImpressora - 24 - Len("Lucro/Prejuizo")

                ' The header right-aligns "Venda" in the first 12 columns and "Custo" in the next
                ' 12, leaving width minus 24 for "Lucro/Prejuizo"; at 48 columns the gaps are 7, 7
                ' and 10.
                _conteudoFechamento &= Space(soma_caracter) & "Venda" & Space(aux_colunas) & "Custo" & Space(espacamento_direita) & "Lucro/Prejuizo" & vbNewLine


                For item = 0 To c_produtosVendidos.Rows.Count - 1

                    ' The description gets its own line, cut to width minus 1, so the three
                    ' amounts below always have the full width available.
                    _conteudoFechamento &= Mid(c_produtosVendidos.Rows(item).Item("descricao_produto"), 1, _qtdColunasImpressora - 1) & vbNewLine

                    soma_caracter = 12 - Len(utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("total"), True, 2))
                    aux_colunas = 12 - Len(utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("custo"), True, 2))

                    ' Profit is right-aligned in whatever remains after the two 12-column fields,
                    ' so its field widens with the printer.
                    espacamento_direita = _qtdColunasImpressora - 24 - Len(utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("lucro_prejuizo"), True, 2))

                    If soma_caracter <= 0 Then
                        soma_caracter = 1
                    End If

                    If aux_colunas <= 0 Then
                        aux_colunas = 1
                    End If

                    If espacamento_direita <= 0 Then
                        espacamento_direita = 1
                    End If

                    ' Example at 48 columns: a 6-character total, 5-character cost and 5-character
                    ' profit give gaps 6, 7 and 19, so 6 + 6 + 7 + 5 + 19 + 5 = 48.
                    _conteudoFechamento &= Space(soma_caracter) & utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("total"), True, 2) & Space(aux_colunas) & utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("custo"), True, 2) & Space(espacamento_direita) & utilitarios.FormataMoedaBrasil(c_produtosVendidos.Rows(item).Item("lucro_prejuizo"), True, 2) & vbNewLine

                    soma_total_produto = soma_total_produto + c_produtosVendidos.Rows(item).Item("total")
                    soma_custo_produto = soma_custo_produto + c_produtosVendidos.Rows(item).Item("custo")
                    ' The profit total sums the lucro_prejuizo column as returned; it is not
                    ' recomputed as sale total minus cost.
                    soma_lucro_produto = soma_lucro_produto + c_produtosVendidos.Rows(item).Item("lucro_prejuizo")

                Next

                ' Each summary line computes its own gap because the labels and formatted amounts
                ' differ in length.
                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total Venda", utilitarios.FormataMoedaBrasil(soma_total_produto, True, 2), True, False)

                _conteudoFechamento &= "Total Venda" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_total_produto, True, 2) & "</e>" & vbNewLine

                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Total Custo", utilitarios.FormataMoedaBrasil(soma_custo_produto, True, 2), True, False)

                _conteudoFechamento &= "Total Custo" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_custo_produto, True, 2) & "</e>" & vbNewLine

                soma_caracter = ObterEspacamentoEsquerdaCaixaAlta("Lucro/Prejuizo", utilitarios.FormataMoedaBrasil(soma_lucro_produto, True, 2), True, False)

                _conteudoFechamento &= "Lucro/Prejuizo" & Space(soma_caracter) & "<e>" & utilitarios.FormataMoedaBrasil(soma_lucro_produto, True, 2) & "</e>" & vbNewLine


                _conteudoFechamento &= "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
