' Builds the seller, period and module sections of a cash-closing printout by querying the
' products sold in the current closing and appending fixed-width text lines to
' _conteudoFechamento. Every section method first copies _idLoja and _numeroFechamento onto the
' shared vendas.Relatorios.VendasProdutos object, then calls ProdutosVendidos with a grouping
' option, and writes its section only when that query returns rows. The "Agrupado" methods print
' one line per group, while the "Listagem" methods set a filter property on the same object for
' each group, run a second query and pass its rows to TrataItensConsulta, which prints the item
' lines and a subtotal. Column positions come from _qtdColunasImpressora, and the labelled total
' lines use the spacing returned by ObterEspacamentoEsquerdaCaixaAlta.
Partial Public Class cls_fechamento_de_caixa

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por atendente agrupado
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosAtendenteAgrupado() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_quantidade As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim total_geral As Decimal = 0
            Dim descricao_produto As String = ""

            ' The report object is shared by every method here, so the store and closing number
            ' are set again before each query. Filters that other methods leave on it
            ' (CodigoAtendente, Periodo, Modulo) are not cleared here.
            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO, False, False, True, True, "", 0, "")

            ' An empty result writes nothing, not even the section heading, and the method still
            ' returns True.
            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Atendente Agrupado</e></ce>" & vbNewLine

                For i = 0 To dtDados.Rows.Count - 1

                    ' Each group line is the seller name, then the space count from
                    ' ObterEspacamentoEsquerdaCaixaAlta for that name and formatted total, then
                    ' the total. The count is not clamped here, so a negative value would make
                    ' Space throw.
                    Me._conteudoFechamento += dtDados.Rows(i)("nome_atendente") & Space(ObterEspacamentoEsquerdaCaixaAlta(dtDados.Rows(i)("nome_atendente"), utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2), False, False)) & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2) & vbNewLine

                    ' The grand total adds the raw column values rather than the formatted text,
                    ' so no rounding from FormataMoedaBrasil builds up across rows.
                    total_geral += CDec(dtDados.Rows(i)("total"))

                Next

                ' The padding is forced to at least 1 so that "Geral" and the amount stay
                ' separated even when the helper returns zero or less.
                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)
                If espacamento_esquerda <= 0 Then espacamento_esquerda = 1

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine
                ' The double-line tag closes the section, and it is written only when the section
                ' itself was written.
                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            ' The original exception is replaced by a plain Exception that carries only its
            ' message, so callers cannot tell its type or see where it was thrown.
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por atendente listagem
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosPorAtendenteListagem() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_quantidade As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim descricao_produto As String = ""
            Dim total_geral As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.ATENDENTE_AGRUPAMENTO, False, False, True, True, "", 0, "")

            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Atendente Listagem</e></ce>" & vbNewLine
                ' Header layout for a printer width C: the value area starts at C-19, the gap
                ' after "Descrição" is (C-28)+4 spaces, then "Qtd", 7 spaces and "Total". With C =
                ' 48 that is 9+24+3+7+5 = 48 characters, and in general the header is exactly C
                ' wide. C must be at least 24 or the Space call gets a negative count.
                tamanho_posicao_valor = _qtdColunasImpressora - 19
                espacamento_direita = tamanho_posicao_valor - 9
                espacamento_esquerda = 4
                separacao_coluna = 7
                Me._conteudoFechamento += "Descrição" & Space(espacamento_direita + espacamento_esquerda) & "Qtd" & Space(separacao_coluna) & "Total" & vbNewLine

                For i = 0 To dtDados.Rows.Count - 1
                    ' The seller code from the grouped row is set on the shared object before the
                    ' detail query, and it stays set after the loop ends.
                    vendas.Relatorios.VendasProdutos.CodigoAtendente = dtDados.Rows(i)("codigo_atendente")

                    ' The ATENDENTE_SELECAO query supplies the item rows for this seller.
                    ' TrataItensConsulta reads the descricao_produto, quantidade and total columns
                    ' from them.
                    dtDadosItens = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.ATENDENTE_SELECAO, False, False, True, True, "", 0, "")

                    Me._conteudoFechamento += "<e>" & dtDados.Rows(i)("nome_atendente") & "</e>" & vbNewLine

                    ' The subtotal returned here is ignored. Only the printed item lines and the
                    ' "Total" line matter in this section.
                    TrataItensConsulta(dtDadosItens)
                    ' Geral adds the grouped row's total, not the item subtotal, so it comes from
                    ' the same figure the Agrupado section uses.
                    total_geral += CDec(dtDados.Rows(i)("total"))

                Next

                ' The final total line follows the same clamped-padding rule as the Agrupado
                ' section.
                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)
                If espacamento_esquerda <= 0 Then espacamento_esquerda = 1

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine
                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por periodo agrupado
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosPeriodoAgrupado() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_quantidade As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim total_geral As Decimal = 0
            Dim descricao_produto As String = ""

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            ' Same flow as the seller version, but grouped by the "periodo" column.
            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Periodo Agrupado</e></ce>" & vbNewLine

                For i = 0 To dtDados.Rows.Count - 1

                    ' The period value is written as the label. Its padding comes straight from
                    ' the helper without clamping.
                    Me._conteudoFechamento += dtDados.Rows(i)("periodo") & Space(ObterEspacamentoEsquerdaCaixaAlta(dtDados.Rows(i)("periodo"), utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2), False, False)) & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2) & vbNewLine

                    total_geral += CDec(dtDados.Rows(i)("total"))

                Next

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)
                If espacamento_esquerda <= 0 Then espacamento_esquerda = 1

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine
                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por periodo listagem
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosPeriodoListagem() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_quantidade As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim descricao_produto As String = ""
            Dim total_geral As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.PERIODO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Periodo Listagem</e></ce>" & vbNewLine
                tamanho_posicao_valor = _qtdColunasImpressora - 19
                espacamento_direita = tamanho_posicao_valor - 9
                espacamento_esquerda = 4
                separacao_coluna = 7
                Me._conteudoFechamento += "Descrição" & Space(espacamento_direita + espacamento_esquerda) & "Qtd" & Space(separacao_coluna) & "Total" & vbNewLine

                For i = 0 To dtDados.Rows.Count - 1
                    ' The period filter is set on the shared object before each detail query and
                    ' is left on it afterwards.
                    vendas.Relatorios.VendasProdutos.Periodo = dtDados.Rows(i)("periodo")

                    dtDadosItens = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.PERIODO_SELECAO, False, False, True, True, "", 0, "")

                    ' The period heading is wrapped in the emphasis tag, and its item lines follow
                    ' it directly.
                    Me._conteudoFechamento += "<e>" & dtDados.Rows(i)("periodo") & "</e>" & vbNewLine

                    TrataItensConsulta(dtDadosItens)
                    ' As in the seller listing, Geral adds the grouped totals and not the
                    ' subtotals returned by TrataItensConsulta.
                    total_geral += CDec(dtDados.Rows(i)("total"))

                Next

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)
                If espacamento_esquerda <= 0 Then espacamento_esquerda = 1

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine
                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por modulo agrupado
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosModuloAgrupado() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_couvert_medio_bebida As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim descricao_produto As String = ""
            Dim total_pessoas As Integer = 0
            Dim total_geral As Decimal = 0
            Dim total_couvert_medio As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            ' This section adds head-count figures: each module row must supply a "numero_pessoas"
            ' column as well as "modulo" and "total".
            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Modulo Agrupado</e></ce>" & vbNewLine
                tamanho_posicao_valor = _qtdColunasImpressora - 19
                espacamento_direita = tamanho_posicao_valor - 9
                espacamento_esquerda = 4
                separacao_coluna = 7

                For i = 0 To dtDados.Rows.Count - 1

                    ' The module line is printed before its head count and average, so each module
                    ' appears as a block of three lines.
                    Me._conteudoFechamento += dtDados.Rows(i)("modulo") & Space(ObterEspacamentoEsquerdaCaixaAlta(dtDados.Rows(i)("modulo"), utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2), False, False)) & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2) & vbNewLine

                    ' The row total is converted implicitly to Decimal and becomes the numerator
                    ' of the per-module average.
                    total_couvert_medio_bebida = dtDados.Rows(i)("total")
                    total_geral += CDec(dtDados.Rows(i)("total"))
                    total_pessoas += CInt(dtDados.Rows(i)("numero_pessoas"))

                    ' A module with zero people shows its whole total as the average instead of
                    ' dividing by zero.
                    If CInt(dtDados.Rows(i)("numero_pessoas")) > 0 Then
                        ' The quotient goes through FormataMoedaBrasil, and the returned text is
                        ' converted back to Decimal on assignment, so the stored average holds
                        ' only what that text gives. Example: total 300 and 4 people gives 75.
                        total_couvert_medio = utilitarios.FormataMoedaBrasil(total_couvert_medio_bebida / CInt(dtDados.Rows(i)("numero_pessoas")), True, 2)
                    Else
                        total_couvert_medio = total_couvert_medio_bebida
                    End If

                    'Exibe o rodape do relatorio
                    espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Nº Pessoas", CInt(dtDados.Rows(i)("numero_pessoas")), True, False)
                    Me._conteudoFechamento += "Nº Pessoas" & Space(espacamento_esquerda) & "<e>" & CInt(dtDados.Rows(i)("numero_pessoas")) & "</e>" & vbNewLine

                    espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Couvert Médio", utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2), True, False)
                    Me._conteudoFechamento += "Couvert Médio" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2) & "</e>" & vbNewLine
                    ' A single-line separator closes each module block. The listing variant below
                    ' has no such separator.
                    Me._conteudoFechamento += "</linha_simples>" & vbNewLine

                Next


                ' Unlike the non-module sections, this padding and the ones below are not clamped
                ' to at least 1.
                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Total Pessoas", total_pessoas, True, False)
                Me._conteudoFechamento &= "Total Pessoas" & Space(espacamento_esquerda) & "<e>" & total_pessoas & "</e>" & vbNewLine

                ' The overall average is weighted by head count, not an average of the module
                ' averages. Example: modules with 300 for 4 people and 200 for 6 people give
                ' 500/10 = 50, while the per-module figures are 75 and 33.33. With no people at
                ' all it shows the whole total.
                If total_pessoas > 0 Then
                    total_couvert_medio = utilitarios.FormataMoedaBrasil(total_geral / total_pessoas, True, 2)
                Else
                    total_couvert_medio = total_geral
                End If

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Couvert Médio Geral", utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2), True, False)
                Me._conteudoFechamento &= "Couvert Médio Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2) & "</e>" & vbNewLine

                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo que faz resumo produtos vendidos por modulo listagem
    '*******************************************************************************************************************************
    Private Function ResumoProdutosVendidosModuloListagem() As Boolean
        Try

            Dim dtDados As New DataTable
            Dim dtDadosItens As New DataTable
            Dim espacamento_esquerda As Integer = 1
            Dim separacao_coluna As Integer = 1
            Dim espacamento_direita As Integer = 1
            Dim total_modulo As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim descricao_produto As String = ""
            Dim total_pessoas As Integer = 0
            Dim total_geral As Decimal = 0
            Dim total_couvert_medio As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            'Lista dados agrupados por produtos
            dtDados = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.MODULO_AGRUPAMENTO, False, False, True, True, "", 0, "")

            ' The grouped query is the same as in the Agrupado method. Each module then gets its
            ' own item query and average.
            If dtDados.Rows.Count > 0 Then
                Me._conteudoFechamento &= "<e>Modulo Listagem</e></ce>" & vbNewLine
                tamanho_posicao_valor = _qtdColunasImpressora - 19
                espacamento_direita = tamanho_posicao_valor - 9
                espacamento_esquerda = 4
                separacao_coluna = 7
                Me._conteudoFechamento += "Descrição" & Space(espacamento_direita + espacamento_esquerda) & "Qtd" & Space(separacao_coluna) & "Total" & vbNewLine

                For i = 0 To dtDados.Rows.Count - 1
                    ' The module filter is set on the shared object before each detail query and
                    ' is not cleared after the loop.
                    vendas.Relatorios.VendasProdutos.Modulo = dtDados.Rows(i)("modulo")

                    dtDadosItens = vendas.Relatorios.VendasProdutos.ProdutosVendidos(TorvaBex.OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO,
                                                                        TorvaBex.opcaoAgrupamentoProdutosVendidos.MODULO_SELECAO, False, False, True, True, "", 0, "")

                    Me._conteudoFechamento += "<e>" & dtDados.Rows(i)("modulo") & "</e>" & vbNewLine

                    ' Here the subtotal returned by TrataItensConsulta (the sum of the item rows)
                    ' is kept and used as the numerator of the module average.
                    total_modulo = TrataItensConsulta(dtDadosItens)
                    ' Geral still adds the grouped row's total. If the item rows do not add up to
                    ' it, the per-module averages and the overall average use different totals.
                    total_geral += CDec(dtDados.Rows(i)("total"))
                    total_pessoas += CInt(dtDados.Rows(i)("numero_pessoas"))

                    ' A zero head count falls back to the item subtotal itself, which avoids
                    ' division by zero.
                    If CInt(dtDados.Rows(i)("numero_pessoas")) > 0 Then
                        total_couvert_medio = utilitarios.FormataMoedaBrasil(total_modulo / CInt(dtDados.Rows(i)("numero_pessoas")), True, 2)
                    Else
                        total_couvert_medio = total_modulo
                    End If

                    'Exibe o rodape do relatorio
                    espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Nº Pessoas", CInt(dtDados.Rows(i)("numero_pessoas")), True, False)
                    Me._conteudoFechamento += "Nº Pessoas" & Space(espacamento_esquerda) & "<e>" & CInt(dtDados.Rows(i)("numero_pessoas")) & "</e>" & vbNewLine

                    espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Couvert Médio", utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2), True, False)
                    ' No separator tag follows each module here, so the blocks run straight into
                    ' one another.
                    Me._conteudoFechamento += "Couvert Médio" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2) & "</e>" & vbNewLine
                Next


                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)

                'Total geral
                Me._conteudoFechamento &= "Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Total Pessoas", total_pessoas, True, False)
                Me._conteudoFechamento &= "Total Pessoas" & Space(espacamento_esquerda) & "<e>" & total_pessoas & "</e>" & vbNewLine

                If total_pessoas > 0 Then
                    ' The overall average is again total_geral divided by the summed head count,
                    ' weighted by people.
                    total_couvert_medio = utilitarios.FormataMoedaBrasil(total_geral / total_pessoas, True, 2)
                Else
                    total_couvert_medio = total_geral
                End If

                espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Couvert Médio Geral", utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2), True, False)
                Me._conteudoFechamento &= "Couvert Médio Geral" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_couvert_medio, True, 2) & "</e>" & vbNewLine

                ' The double-line tag ends the module listing section.
                Me._conteudoFechamento += "</linha_dupla>" & vbNewLine

            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    '*******************************************************************************************************************************
    '* Metodo utilizado para tratar o retorno da consulta
    '*******************************************************************************************************************************
    Private Function TrataItensConsulta(dtDados As DataTable) As Decimal
        Try

            Dim espacamento_esquerda As Integer = 1
            Dim espacamento_pos_quantidade As Integer = 1
            Dim espacamento_pos_descricao As Integer = 1
            Dim total_geral As Decimal = 0
            Dim tamanho_posicao_valor As Integer = 0
            Dim descricao_produto As String = ""
            Dim total_quantidade As Decimal = 0

            ' Fixed layout for width C: the description takes up to C-19 characters, the quantity
            ' ends 7 characters later at column C-12, and the amount fills the last 12 characters.
            ' The starting values set here are replaced for each row inside the loop.
            tamanho_posicao_valor = _qtdColunasImpressora - 19
            espacamento_pos_descricao = tamanho_posicao_valor - 9
            espacamento_esquerda = 4
            espacamento_pos_quantidade = 7

            For i = 0 To dtDados.Rows.Count - 1
                ' The gap after the description fills it out to C-19 characters. A longer
                ' description gives a negative gap, which is raised to 0, and the Mid call below
                ' cuts the text to that width, so the quantity column stays aligned. Example with
                ' C = 48: "Coca" (4 characters) gets 25 spaces.
                espacamento_pos_descricao = tamanho_posicao_valor - Len(dtDados.Rows(i)("descricao_produto"))
                If espacamento_pos_descricao <= 0 Then espacamento_pos_descricao = 0
                ' The quantity is right-aligned in a 7-character field. Example: "3" gets 6
                ' spaces, so with C = 48 it ends at column 36. A quantity of 7 characters or more
                ' keeps at least one space and pushes the amount to the right.
                espacamento_esquerda = 7 - Len(CStr(dtDados.Rows(i)("quantidade")))
                If espacamento_esquerda <= 0 Then espacamento_esquerda = 1
                ' The formatted amount is right-aligned in a 12-character field ending at column
                ' C. Example: an 8-character amount gets 4 spaces. Anything of 12 characters or
                ' more gets a single space and the line grows past C.
                espacamento_pos_quantidade = 12 - Len(utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2))
                If espacamento_pos_quantidade <= 0 Then espacamento_pos_quantidade = 1
                ' Mid uses the same C-19 width as the gap calculation. The description is cut to
                ' that width, and the full quantity and amount are printed after it.
                Me._conteudoFechamento += Mid(dtDados.Rows(i)("descricao_produto"), 1, _qtdColunasImpressora - 19) & Space(espacamento_pos_descricao + espacamento_esquerda) & dtDados.Rows(i)("quantidade") & Space(espacamento_pos_quantidade) & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2) & vbNewLine

                ' The subtotal adds the raw row totals, so it can differ from a sum of the
                ' printed, rounded amounts.
                total_geral += CDec(dtDados.Rows(i)("total"))
            Next

            ' The subtotal line is clamped to a one-space gap like the grand totals. An empty
            ' table still prints "Total" with a zero amount.
            espacamento_esquerda = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)
            If espacamento_esquerda <= 0 Then espacamento_esquerda = 1

            'Total geral
            Me._conteudoFechamento &= "Total" & Space(espacamento_esquerda) & "<e>" & utilitarios.FormataMoedaBrasil(total_geral, True, 2) & "</e>" & vbNewLine

            ' The caller receives the item subtotal. Only the module listing uses it, for its
            ' per-module average.
            Return total_geral

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
