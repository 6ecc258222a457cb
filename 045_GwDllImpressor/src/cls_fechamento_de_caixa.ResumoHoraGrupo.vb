' Builds the per-hour, per-subgroup and per-group/subgroup sections of the cash-closing report by
' appending marked-up text lines to the shared _conteudoFechamento buffer. Each section method
' sets the store and closing number on vendas.Relatorios.VendasProdutos, runs an aggregated
' ProdutosVendidos query, and writes nothing when that query returns no rows. The Agrupado
' variants print one value line per aggregated row. The Listagem variants copy a filter value from
' each aggregated row into VendasProdutos and run a second selection query for that row's
' products. Every section ends with a Geral total and a </linha_dupla> line, and the spacing
' helpers right-align values within _qtdColunasImpressora columns.
Imports System.Data
Imports TorvaBex

Partial Public Class cls_fechamento_de_caixa

    ''' <summary>
    ''' Writes the hour-by-hour listing: one highlighted hour heading per aggregated hour, followed
    ''' by whatever TrataItensConsulta produces from that hour's product table, then a Geral line.
    ''' Returns True whenever no exception occurs, including when there were no sales.
    ''' </summary>
    Private Function ResumoProdutosVendidosPorHoraListagem() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim encontrouGrupo As String = ""
            Dim acumuladorTotalGeral As Decimal = 0

            ' VendasProdutos keeps its filters as properties, so the store and closing number must
            ' be assigned before each ProdutosVendidos call that relies on them; the values are
            ' not reset here and remain set for later callers.
            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            ' HORA_PEDIDO_AGRUPAMENTO gives one row per hour with the columns horaPedido and
            ' total, which drive both the headings and the general total.
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO, False, False, True, True)

            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>Por Hora Listagem</e></ce>" + vbNewLine
                ' The description column is the printer width minus 19; the remaining 19 columns
                ' hold a 7-wide quantity field and a 12-wide total field. With 48 columns the
                ' description gets 29, the header padding is 20 + 4 = 24, and "Descrição" + 24 +
                ' "Qtd" + 7 + "Total" is exactly 48 characters.
                qtdColunasDestaque = _qtdColunasImpressora - 19
                qtdAcresc3 = qtdColunasDestaque - 9
                qtdAcresc = 4
                qtdAcresc2 = 7

                _conteudoFechamento += "Descrição" + Space(qtdAcresc3 + qtdAcresc) + "Qtd" + Space(qtdAcresc2) + "Total" + vbNewLine
                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    ' The hour filter must be set before the HORA_PEDIDO_SELECAO query so that the
                    ' second query returns only that hour's products; it stays set after the loop.
                    vendas.Relatorios.VendasProdutos.Hora = dtProdutos.Rows(z).Item("horaPedido")
                    dtProdutosGrupo = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_SELECAO, False, False, True, True)
                    ' The heading is built from the raw horaPedido value, so hour 9 prints as
                    ' "9:00 as 9:59" with no zero padding.
                    _conteudoFechamento += "<e>" & dtProdutos.Rows(z).Item("horaPedido") & ":00 as " & dtProdutos.Rows(z).Item("horaPedido") & ":59" & "</e>" & vbNewLine
                    TrataItensConsulta(dtProdutosGrupo)
                    ' The general total is summed from the aggregated hour rows rather than from
                    ' the detail rows passed to TrataItensConsulta.
                    acumuladorTotalGeral += CDec(dtProdutos.Rows(z).Item("total"))
                Next

                ' The Geral value is wrapped in <e> and is measured with caixaAlta True, so each
                ' of its characters counts as two columns when the padding is computed.
                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                ' ObterEspacamentoEsquerdaCaixaAlta already returns at least 1, so this check only
                ' repeats that floor.
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine

                _conteudoFechamento += "</linha_dupla>" + vbNewLine
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes one line per hour with the hour range on the left and that hour's total
    ''' right-aligned, then a Geral line; no second query is made.
    ''' </summary>
    Private Function ResumoProdutosVendidosPorHoraAgrupado() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim acumuladorTotalGeral As Decimal = 0
            Dim encontrouGrupo As String = ""

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.HORA_PEDIDO_AGRUPAMENTO, False, False, True, True)
            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>Por Hora Agrupado</e></ce>" + vbNewLine

                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    ' Padding is the column count minus the label and value lengths, measured
                    ' without doubling. With 48 columns, label "9:00 as 9:59" (12 chars) and an
                    ' 8-character value, 28 spaces are inserted; the helper never returns less
                    ' than 1.
                    _conteudoFechamento += dtProdutos.Rows(z).Item("horaPedido") & ":00 as " & dtProdutos.Rows(z).Item("horaPedido") & ":59" & Space(ObterEspacamentoEsquerdaCaixaAlta(dtProdutos.Rows(z).Item("horaPedido") & ":00 as " & dtProdutos.Rows(z).Item("horaPedido") & ":59", utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True), False)) & utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True) & vbNewLine
                    acumuladorTotalGeral += CDec(dtProdutos.Rows(z).Item("total"))
                Next

                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine

                _conteudoFechamento += "</linha_dupla>" + vbNewLine
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one right-aligned total per subgroup from the SUBGRPO_AGRUPAMENTO query, then the
    ''' Geral line.
    ''' </summary>
    Private Function ResumoProdutosVendidosSubGrupoAgrupado() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim acumuladorTotalGeral As Decimal = 0
            Dim encontrouGrupo As String = ""


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            ' The same SUBGRPO_AGRUPAMENTO result is also used by the group/subgroup sections
            ' below, which additionally read its grupo column.
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True)
            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>SubGrupo Agrupado</e></ce>" + vbNewLine

                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    _conteudoFechamento += dtProdutos.Rows(z).Item("subgrupo") & Space(ObterEspacamentoEsquerdaCaixaAlta(dtProdutos.Rows(z).Item("subgrupo"), utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True), False)) & utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True) & vbNewLine
                    acumuladorTotalGeral += CDec(dtProdutos.Rows(z).Item("total"))
                Next

                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine

                _conteudoFechamento += "</linha_dupla>" + vbNewLine

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists every product of each subgroup in description, quantity and total columns, closes each
    ''' subgroup with a Total line, and ends with a Geral line.
    ''' </summary>
    Private Function ResumoProdutosVendidosSubGrupoListagem() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim encontrouGrupo As String = ""
            Dim acumuladorTotalGeral As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True)
            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>SubGrupo Listagem</e></ce>" + vbNewLine
                qtdColunasDestaque = _qtdColunasImpressora - 19
                qtdAcresc3 = qtdColunasDestaque - 9
                qtdAcresc = 4
                qtdAcresc2 = 7

                _conteudoFechamento += "Descrição" + Space(qtdAcresc3 + qtdAcresc) + "Qtd" + Space(qtdAcresc2) + "Total" + vbNewLine
                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    ' The subgroup filter has to be assigned before the SUBGRUPO_SELECAO query; it
                    ' remains set on VendasProdutos after this method returns.
                    vendas.Relatorios.VendasProdutos.SubGrupo = dtProdutos.Rows(z).Item("subgrupo")
                    dtProdutosGrupo = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.SUBGRUPO_SELECAO, False, False, True, True)
                    _conteudoFechamento += "<e>" & dtProdutos.Rows(z).Item("subgrupo") & "</e>" & vbNewLine

                    For i As Integer = 0 To dtProdutosGrupo.Rows.Count - 1
                        ' Padding is measured from the full description while the printed text is
                        ' cut to the description width, so a long description fills that width
                        ' exactly with 0 padding. Example with 48 columns: an 8-character
                        ' description gets 21 spaces.
                        qtdAcresc3 = qtdColunasDestaque - (Len(dtProdutosGrupo.Rows(i).Item("descricao_produto")))
                        If qtdAcresc3 <= 0 Then qtdAcresc3 = 0
                        ' The quantity is right-aligned so that it ends in the 7th column after
                        ' the description width, under the "Qtd" header. A one-digit quantity gets
                        ' 6 spaces, and anything 7 or more digits long gets a single space.
                        qtdAcresc = 7 - (Len(CStr(dtProdutosGrupo.Rows(i).Item("quantidade"))))
                        If qtdAcresc <= 0 Then qtdAcresc = 1
                        ' The value is right-aligned in the last 12 columns. An 8-character
                        ' formatted value gets 4 spaces, so 29 + 7 + 12 = 48 columns in total;
                        ' values of 12 or more characters keep one space and overflow the line.
                        qtdAcresc2 = 12 - (Len(utilitarios.FormataMoedaBrasil(dtProdutosGrupo.Rows(i).Item("total"), True)))
                        If qtdAcresc2 <= 0 Then qtdAcresc2 = 1
                        _conteudoFechamento += Mid(dtProdutosGrupo.Rows(i).Item("descricao_produto"), 1, _qtdColunasImpressora - 19) + Space(qtdAcresc3 + qtdAcresc) & dtProdutosGrupo.Rows(i).Item("quantidade") & Space(qtdAcresc2) & utilitarios.FormataMoedaBrasil(dtProdutosGrupo.Rows(i).Item("total"), True) & vbNewLine
                        ' Here both totals come from the detail rows. The subgroup total is reset
                        ' after each Total line, while the general total runs across all
                        ' subgroups.
                        acumuladorTotalGrupo += CDec(dtProdutosGrupo.Rows(i).Item("total"))
                        acumuladorTotalGeral += CDec(dtProdutosGrupo.Rows(i).Item("total"))
                    Next

                    qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(acumuladorTotalGrupo, True), True)
                    If qtdAcresc <= 0 Then qtdAcresc = 1
                    _conteudoFechamento += "Total" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGrupo, True) + "</e>" + vbNewLine
                    ' The reset must follow the Total line; without it, each subgroup's Total
                    ' would include all the previous subgroups.
                    acumuladorTotalGrupo = 0
                Next

                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine
                _conteudoFechamento += "</linha_dupla>" + vbNewLine
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints each group name as a heading with its subgroups indented beneath it, each showing its
    ''' aggregated total, followed by the Geral line.
    ''' </summary>
    Private Function ResumoProdutosVendidosGrupoSubGrupoAgrupado() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim acumuladorTotalGeral As Decimal = 0
            Dim encontrouGrupo As String = ""

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True)
            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>Grupo e SubGrupo Agrupado</e></ce>" + vbNewLine
                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    ' A heading is written only when grupo differs from the previous row's grupo.
                    ' Rows of the same group therefore need to arrive consecutively, or that
                    ' group's heading appears more than once.
                    If encontrouGrupo <> dtProdutos.Rows(z).Item("grupo") Then
                        _conteudoFechamento += dtProdutos.Rows(z).Item("grupo") & vbNewLine
                        encontrouGrupo = dtProdutos.Rows(z).Item("grupo")
                    End If
                    ' The leading space indents the subgroup and is included in the measured
                    ' label, so the value still ends at the last column.
                    _conteudoFechamento += " " & dtProdutos.Rows(z).Item("subgrupo") & Space(ObterEspacamentoEsquerdaCaixaAlta(" " & dtProdutos.Rows(z).Item("subgrupo"), utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True), False)) & utilitarios.FormataMoedaBrasil(dtProdutos.Rows(z).Item("total"), True) & vbNewLine
                    acumuladorTotalGeral += CDec(dtProdutos.Rows(z).Item("total"))
                Next
                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine
                _conteudoFechamento += "</linha_dupla>" + vbNewLine
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Combines the group headings of the previous method with the per-product listing of the
    ''' subgroup listing. It queries products separately for each group/subgroup pair and prints a
    ''' Total line after each subgroup.
    ''' </summary>
    Private Function ResumoProdutosVendidosGrupoSubGrupoListagem() As Boolean
        Try
            Dim dtProdutos As New DataTable
            Dim dtProdutosGrupo As New DataTable
            Dim qtdAcresc As Integer = 1
            Dim qtdAcresc2 As Integer = 1
            Dim qtdAcresc3 As Integer = 1
            Dim acumuladorTotalGrupo As Decimal = 0
            Dim qtdColunasDestaque As Integer = 0
            Dim encontrouGrupo As String = ""
            Dim acumuladorTotalGeral As Decimal = 0


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtProdutos = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.SUBGRPO_AGRUPAMENTO, False, False, True, True)
            If dtProdutos.Rows.Count > 0 Then
                _conteudoFechamento += "<e>Grupo e SubGrupo Listagem</e></ce>" + vbNewLine
                qtdColunasDestaque = _qtdColunasImpressora - 19
                qtdAcresc3 = qtdColunasDestaque - 9
                qtdAcresc = 4
                qtdAcresc2 = 7

                _conteudoFechamento += "Descrição" + Space(qtdAcresc3 + qtdAcresc) + "Qtd" + Space(qtdAcresc2) + "Total" + vbNewLine
                For z As Integer = 0 To dtProdutos.Rows.Count - 1
                    ' Both filters are set before the GRUPO_E_SUBGRUPO_SELECAO query so that it
                    ' returns only the products for this pair.
                    vendas.Relatorios.VendasProdutos.Grupo = dtProdutos.Rows(z).Item("grupo")
                    vendas.Relatorios.VendasProdutos.SubGrupo = dtProdutos.Rows(z).Item("subgrupo")
                    dtProdutosGrupo = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.GRUPO_E_SUBGRUPO_SELECAO, False, False, True, True)
                    ' The heading check is based on the aggregated row order. Consecutive rows
                    ' with the same grupo share one highlighted heading, while each subgroup
                    ' always gets its own indented heading.
                    If encontrouGrupo <> dtProdutos.Rows(z).Item("grupo") Then
                        _conteudoFechamento += "<e>" & dtProdutos.Rows(z).Item("grupo") & "</e>" & vbNewLine
                        encontrouGrupo = dtProdutos.Rows(z).Item("grupo")
                    End If
                    _conteudoFechamento += "<e> " & dtProdutos.Rows(z).Item("subgrupo") & "</e>" & vbNewLine

                    For i As Integer = 0 To dtProdutosGrupo.Rows.Count - 1
                        qtdAcresc3 = qtdColunasDestaque - (Len(dtProdutosGrupo.Rows(i).Item("descricao_produto")))
                        If qtdAcresc3 <= 0 Then qtdAcresc3 = 0
                        qtdAcresc = 7 - (Len(CStr(dtProdutosGrupo.Rows(i).Item("quantidade"))))
                        If qtdAcresc <= 0 Then qtdAcresc = 1
                        qtdAcresc2 = 12 - (Len(utilitarios.FormataMoedaBrasil(dtProdutosGrupo.Rows(i).Item("total"), True)))
                        If qtdAcresc2 <= 0 Then qtdAcresc2 = 1
                        _conteudoFechamento += Mid(dtProdutosGrupo.Rows(i).Item("descricao_produto"), 1, _qtdColunasImpressora - 19) + Space(qtdAcresc3 + qtdAcresc) & dtProdutosGrupo.Rows(i).Item("quantidade") & Space(qtdAcresc2) & utilitarios.FormataMoedaBrasil(dtProdutosGrupo.Rows(i).Item("total"), True) & vbNewLine
                        acumuladorTotalGrupo += CDec(dtProdutosGrupo.Rows(i).Item("total"))
                        acumuladorTotalGeral += CDec(dtProdutosGrupo.Rows(i).Item("total"))
                    Next

                    qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(acumuladorTotalGrupo, True), True)
                    If qtdAcresc <= 0 Then qtdAcresc = 1
                    _conteudoFechamento += "Total" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGrupo, True) + "</e>" + vbNewLine
                    ' Resetting after each subgroup means the Total lines are per subgroup; no
                    ' separate per-group total is printed.
                    acumuladorTotalGrupo = 0
                Next
                qtdAcresc = ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True), True)
                If qtdAcresc <= 0 Then qtdAcresc = 1
                _conteudoFechamento += "Geral" + Space(qtdAcresc) + "<e>" + utilitarios.FormataMoedaBrasil(acumuladorTotalGeral, True) + "</e>" + vbNewLine
                _conteudoFechamento += "</linha_dupla>" + vbNewLine
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the padding between two texts for a line width of one third more than the printer
    ''' column count, with neither length doubled. With 40 columns, 40 + 40/3 = 53.33; minus a
    ''' 20-character pair that is 33.33, which CInt rounds to 33. The result is never below 1.
    ''' </summary>
    Public Function ObterEspacamentoEsquerdaCaixaBaixa(textoEsquerdo As String, textoDireito As String) As Integer
        Try
            Dim qtdEspacos As Integer = 0
            Dim qtdtextoEsquerdo As Integer
            Dim qtdtextoDireito As Integer

            qtdtextoEsquerdo = Len(textoEsquerdo)
            qtdtextoDireito = Len(textoDireito)
            ' The division produces a Double, so CInt applies the usual VB rounding to the nearest
            ' integer, with halves going to the even number.
            qtdEspacos = CInt(((_qtdColunasImpressora + (_qtdColunasImpressora / 3)) - (qtdtextoEsquerdo + qtdtextoDireito)))
            If qtdEspacos <= 0 Then qtdEspacos = 1
            Return qtdEspacos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Computes how many spaces to place between a left label and a right value so the pair fills
    ''' _qtdColunasImpressora columns. When caixaAlta is True, each character of the right text
    ''' counts as two columns.
    ''' </summary>
    Public Function ObterEspacamentoEsquerdaCaixaAlta(textoEsquerdo As String, textoDireito As String, caixaAlta As Boolean, Optional ByVal textoEsquerdaMaiusculo As Boolean = False) As Integer
        Try
            Dim qtdEspacos As Integer = 0
            Dim qtdtextoEsquerdo As Integer
            Dim qtdtextoDireito As Integer = 0

            qtdtextoEsquerdo = Len(textoEsquerdo)
            If caixaAlta Then
                ' Example: with 48 columns, "Geral" (5) and a 9-character value give 48 - (18 + 5)
                ' = 25 spaces; with caixaAlta False the result would be 34.
                qtdtextoDireito = Len(textoDireito) * 2
            Else
                qtdtextoDireito = Len(textoDireito)
            End If
            qtdEspacos = _qtdColunasImpressora - (qtdtextoDireito + qtdtextoEsquerdo)
            ' Lines that are too long still get one separating space rather than zero or a
            ' negative count, which would make Space fail.
            If qtdEspacos <= 0 Then qtdEspacos = 1
            Return qtdEspacos
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
