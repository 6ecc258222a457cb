' Builds a markup-tagged commission summary for the RESUMO_GERAL_CAIXA query, laid out in
' 42-character lines, and sends it to the non-fiscal printer. GerarImpressaoComissoesCaixaAberto
' fetches three tables through vendasFuncoes.Relatorios: attendant commissions, repiques and
' delivery fees. It fetches them either for every attendant or for one operator, then appends one
' section per non-empty table, a Geral grand total and a version footer. When
' configuracao.Geral.ServicoPorSetor is on, the commission section is rendered by
' FormataImpressaoSetorComissao from the form-level dtComissoesSetorAtendente table, so that table
' must already be loaded. The formatters rethrow their errors, while the entry point logs any
' failure through funcoesLocais.GravaErroGeral instead of raising it.
Imports ACBrFramework.validadorcnpjcpf
Imports DevExpress.XtraEditors.Controls
Imports GwContoles.GeradorEtiquetasValidade
Imports GwEnum.fechamento
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns at once when either form-level setor table is Nothing; it builds no text itself,
    ''' since the setor layout is printed by GerarImpressaoComissoesCaixaAberto through
    ''' FormataImpressaoSetorComissao.
    ''' </summary>
    Public Sub GeraImpressaoComissaoPorSetor(ByVal codigoOperador As Long)

        Try

            If IsNothing(dtComissoesSetor) Then
                Exit Sub
            End If
            If IsNothing(dtComissoesSetorAtendente) Then
                Exit Sub
            End If

        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Renders one block per row of dtDados, reading the fixed columns nome_atendente, total,
    ''' servico, comissao_porcentagem and liquido. An empty table yields only the opening separator
    ''' and a blank line.
    ''' </summary>
    Private Function FormataImpressaoSetorComissao(ByVal dtDados As DataTable, ByVal titulo As String, ByVal descricaoTexto As String, ByVal campoTexto As String, ByVal descricaoValor As String, ByVal campoValor As String) As String
        Try
            Dim qtdEspacos(4) As Integer
            Dim texto As String = ""
            Dim total As Decimal = 0

            texto &= "</linha_simples>" & vbNewLine
            texto &= " " & vbNewLine
            For i = 0 To dtDados.Rows.Count - 1
                ' The attendant name is cut to 18 characters and wrapped in <e> markup as the
                ' heading of the block.
                texto &= "Atendente: <e>" & Mid(dtDados.Rows(i)("nome_atendente"), 1, 18) & "</e>" & vbNewLine
                ' Each figure line pairs a <n>-wrapped label with an <e>-wrapped value.
                ' ObterEspacamentoEsquerdaCaixaAlta receives both the label and the already
                ' formatted value and returns the number of spaces placed between them.
                texto &= "<n>" & "Total Venda" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Venda", utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("total"), True, 2) & "</e>" & vbNewLine
                texto &= "<n>" & "Comissao Bruta" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Comissao Bruta", utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("servico"), True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("servico"), True, 2) & "</e>" & vbNewLine
                ' comissao_porcentagem is multiplied by 100 before formatting, so 0.1 prints as 10
                ' with a trailing %. The % sign is part of the string passed for spacing, so the
                ' gap accounts for it.
                texto &= "<n>" & "Porcentagem %" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Porcentagem %", utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i)("comissao_porcentagem")) * 100, True, 2) & "%", True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(CDec(dtDados.Rows(i)("comissao_porcentagem")) * 100, True, 2) & "%</e>" & vbNewLine
                texto &= "<n>" & "Comissao Liquida" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Comissao Liquida", utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("liquido"), True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(dtDados.Rows(i)("liquido"), True, 2) & "</e>" & vbNewLine
                ' Each attendant's block closes with a separator, so blocks follow one another
                ' with no extra blank lines.
                texto &= "</linha_simples>" & vbNewLine
            Next

            Return texto
        Catch ex As Exception
            Throw
        End Try


    End Function
    ''' <summary>
    ''' Prints a title, a two-column header and one line per row, with the label taken from column
    ''' campoTexto and the amount from campoValor, then a total of campoValor. Both fields are 21
    ''' characters wide, which gives the 42-column lines that GerarImpressaoComissoesCaixaAberto
    ''' sets as QtdColunasImpressora.
    ''' </summary>
    Private Function FormataImpressao(ByVal dtDados As DataTable, ByVal titulo As String, ByVal descricaoTexto As String, ByVal campoTexto As String, ByVal descricaoValor As String, ByVal campoValor As String) As String
        Try
            Dim qtdEspacos(4) As Integer
            Dim texto As String = ""
            Dim total As Decimal = 0

            texto &= "<e>" & titulo & "</e>" & vbNewLine
            ' descricaoTexto is padded to 21 columns and descricaoValor is preceded by 21 minus
            ' its length. With 'Produto' (7) and 'Valor' (5) that is 14 + 16 spaces, and the
            ' header ends at column 42.
            qtdEspacos(0) = 21 - Len(Mid(descricaoTexto, 1, 20))
            qtdEspacos(1) = 21 - Len(Mid(descricaoValor, 1, 20))
            texto &= descricaoTexto & Space(qtdEspacos(0)) & Space(qtdEspacos(1)) & descricaoValor & vbNewLine
            texto &= vbNewLine

            For i = 0 To dtDados.Rows.Count - 1
                qtdEspacos(0) = 24 - Len(Mid(dtDados.Rows(i)(campoTexto).ToString(), 1, 23))
                qtdEspacos(1) = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(dtDados.Rows(i)(campoValor), True, 2), 1, 23))
                ' The label is cut to 20 characters and padded to 21, so at least one space always
                ' follows it. The amount is right-aligned in the second 21-character field, so an
                ' 8-character amount gets 13 leading spaces. The formatted amount must fit in 21
                ' characters, because Space rejects a negative count.
                texto &= Mid(dtDados.Rows(i)(campoTexto).ToString(), 1, 20) & Space(21 - Len(Mid(dtDados.Rows(i)(campoTexto).ToString(), 1, 20))) & Space(21 - Len(utilitarios.FormataMoedaBrasil(CDec(Mid(dtDados.Rows(i)(campoValor), 1, 20)), True, 2))) & Mid(utilitarios.FormataMoedaBrasil(dtDados.Rows(i)(campoValor), True, 2), 1, 20) & vbNewLine
                ' The total adds the raw column value through late binding, so campoValor must
                ' hold a value convertible to Decimal.
                total = total + dtDados.Rows(i)(campoValor)

            Next
            texto &= vbNewLine
            ' The total line uses the same label/value spacing helper as every other total in this
            ' file.
            texto &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(total, True, 2) & "</e>" & vbNewLine
            texto &= vbNewLine

            Return texto
        Catch ex As Exception
            Throw
        End Try


    End Function
    ''' <summary>
    ''' With the default codigoOperador of 0 the report covers every attendant; any other value
    ''' restricts all three queries to that operator. Any exception goes to
    ''' funcoesLocais.GravaErroGeral, and the print call is skipped when an earlier step throws.
    ''' </summary>
    Public Sub GerarImpressaoComissoesCaixaAberto(Optional ByVal codigoOperador As Long = 0)
        Try

            Dim texto As String
            ' The report text starts with the shared header and grows by appending; each section
            ' below adds its own lines in print order.
            texto = GeraCabecalhoRelatorio("Resumo de Comissões", False)

            ' Only a non-positive base width is replaced by 48, so a width set elsewhere is kept.
            ' The Fechamento width is always forced to 42, the width that every layout in this
            ' file is padded to.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 42

            ' Both report helpers are scoped to the store of the first licensed client before any
            ' query runs, so Cliente(0) must exist.
            vendasFuncoes.Relatorios.VendasProdutos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            vendasFuncoes.Relatorios.Repique.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja


            Dim dtProdutos As New DataTable
            Dim dtRepiques As New DataTable
            Dim dtTaxasEntrega As New DataTable

            Dim qtdEspacos(4) As Integer
            Dim totalRepique As Decimal = 0
            Dim totalServico As Decimal = 0
            Dim totalVenda As Decimal = 0
            Dim totalVendaComServico As Decimal = 0
            Dim totalTaxas As Decimal = 0

            ' In all-attendant mode each query uses the grouping option without the _INDIVIDUAL
            ' suffix.
            If codigoOperador = 0 Then
                dtProdutos = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS, False, False, False, True, "", 0, "")
                dtRepiques = vendasFuncoes.Relatorios.Repique.CarregaRepiques(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, OpcaoAgrupamentoRepique.CODIGO_ATENDENTE, False, False)
                dtTaxasEntrega = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR, False, False, False, True, "", 0, "")
            Else
                ' CodigoAtendente is assigned on both helpers before the _INDIVIDUAL queries are
                ' called, so the values are in place when those calls run.
                vendasFuncoes.Relatorios.VendasProdutos.CodigoAtendente = codigoOperador
                vendasFuncoes.Relatorios.Repique.CodigoAtendente = codigoOperador
                dtProdutos = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, opcaoAgrupamentoProdutosVendidos.COMISSAO_ATENDENTE_VENDAS_INDIVIDUAL, False, False, False, True, "", 0, "")
                dtTaxasEntrega = vendasFuncoes.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, opcaoAgrupamentoProdutosVendidos.DELIVERY_TAXAS_CODIGO_ENTREGADOR_INDIVIDUAL, False, False, False, True, "", 0, "")
                dtRepiques = vendasFuncoes.Relatorios.Repique.CarregaRepiques(OpcaoConsultaRelatorioVendas.RESUMO_GERAL_CAIXA, OpcaoAgrupamentoRepique.CODIGO_ATENDENTE_INDIVIDUAL, False, False)

            End If

            ' The whole commission section, setor layout included, is skipped when the products
            ' query returns no rows, which leaves totalServico at 0 for the Geral line.
            If dtProdutos.Rows.Count > 0 Then

                qtdEspacos(0) = 21 - Len(Mid("Atendente", 1, 21))
                qtdEspacos(1) = 21 - Len(Mid("Comissão", 1, 21))

                If Not configuracao.Geral.ServicoPorSetor Then
                    texto &= "<e>" & "Comissões" & "</e>" & vbNewLine
                    ' The column header is a fixed literal rather than computed padding.
                    texto &= "Atendente                         " & "Comissão" & vbNewLine
                End If

                texto &= vbNewLine

                For i = 0 To dtProdutos.Rows.Count - 1
                    qtdEspacos(0) = 24 - Len(Mid(dtProdutos.Rows(i)("nome_atendente").ToString(), 1, 23))
                    qtdEspacos(1) = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(dtProdutos.Rows(i)("servico"), True, 2), 1, 23))

                    If Not configuracao.Geral.ServicoPorSetor Then
                        ' The name is cut to 31 characters and padded to 32, then the commission
                        ' is right-aligned in a 10-character field, 42 columns in all. The amount
                        ' is cut to 9 characters both before conversion and after formatting, so
                        ' at least one space separates the columns. A 12-character name gets 20
                        ' spaces, and a 6-character amount gets 4 more.
                        texto &= Mid(dtProdutos.Rows(i)("nome_atendente").ToString(), 1, 31) & Space(32 - Len(Mid(dtProdutos.Rows(i)("nome_atendente").ToString(), 1, 31))) & Space(10 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(Mid(dtProdutos.Rows(i)("servico"), 1, 9)), True, 2), 1, 9))) & Mid(utilitarios.FormataMoedaBrasil(CDec(Mid(dtProdutos.Rows(i)("servico"), 1, 9)), True, 2), 1, 9) & vbNewLine
                    End If

                    ' Totals are accumulated in both layouts, so totalServico still feeds the
                    ' Geral line when the setor blocks replace the per-attendant lines.
                    totalVenda = totalVenda + dtProdutos.Rows(i)("total")
                    totalServico = totalServico + dtProdutos.Rows(i)("servico")
                    totalVendaComServico += dtProdutos.Rows(i)("total_com_servico")
                Next

                If Not configuracao.Geral.ServicoPorSetor Then
                    texto &= vbNewLine
                    texto &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalServico, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalServico, True, 2) & "</e>" & vbNewLine
                    texto &= vbNewLine

                End If
                If configuracao.Geral.ServicoPorSetor Then
                    If codigoOperador = 0 Then
                    End If
                    If codigoOperador > 0 Then
                        ' dtAtendente declares the columns the setor formatter reads, plus setor
                        ' and codigo_atendente, so a copied row keeps the same column names.
                        Dim dtAtendente As New DataTable
                        dtAtendente.Columns.Add("setor", GetType(String))
                        dtAtendente.Columns.Add("nome_atendente", GetType(String))
                        dtAtendente.Columns.Add("total", GetType(Decimal))
                        dtAtendente.Columns.Add("servico", GetType(Decimal))
                        dtAtendente.Columns.Add("comissao_porcentagem", GetType(Decimal))
                        dtAtendente.Columns.Add("liquido", GetType(Decimal))
                        dtAtendente.Columns.Add("codigo_atendente", GetType(Long))
                        ' Only the first row whose codigo_atendente equals the operator is copied,
                        ' because of the Exit For. If no row matches, the formatter receives an
                        ' empty table and prints only its opening separator.
                        For i = 0 To dtComissoesSetorAtendente.Rows.Count - 1
                            If dtComissoesSetorAtendente.Rows(i)("codigo_atendente") = codigoOperador Then
                                dtAtendente.Rows.Add(dtComissoesSetorAtendente.Rows(i)("setor"), dtComissoesSetorAtendente.Rows(i)("nome_atendente"), dtComissoesSetorAtendente.Rows(i)("total"), dtComissoesSetorAtendente.Rows(i)("servico"), dtComissoesSetorAtendente.Rows(i)("comissao_porcentagem"), dtComissoesSetorAtendente.Rows(i)("liquido"), dtComissoesSetorAtendente.Rows(i)("codigo_atendente"))
                                Exit For
                            End If
                        Next
                        texto &= FormataImpressaoSetorComissao(dtAtendente, "Comissao Atendente", "Atendente", "nome_atendente", "Liquido", "liquido")

                    Else
                        ' All-attendant setor mode prints every row of the form-level table. If
                        ' that table is Nothing, the resulting exception is logged by the outer
                        ' handler.
                        texto &= FormataImpressaoSetorComissao(dtComissoesSetorAtendente, "Comissao Atendente", "Atendente", "nome_atendente", "Liquido", "liquido")

                    End If


                End If


            End If

            ' 'Atendente' (9) gets 12 spaces and 'Total Repique' (13) is preceded by 8, so the
            ' header ends at column 42 like the rows.
            If dtRepiques.Rows.Count > 0 Then

                texto &= vbNewLine
                texto &= "</linha_simples>" & vbNewLine
                texto &= "<e>" & "Repiques" & "</e>" & vbNewLine
                qtdEspacos(0) = 21 - Len(Mid("Atendente", 1, 20))
                qtdEspacos(1) = 21 - Len(Mid("Total Repique", 1, 20))
                texto &= "Atendente" & Space(qtdEspacos(0)) & Space(qtdEspacos(1)) & "Total Repique" & vbNewLine
                texto &= vbNewLine

                For i = 0 To dtRepiques.Rows.Count - 1

                    qtdEspacos(0) = 24 - Len(Mid(dtRepiques.Rows(i)("nome_atendente").ToString(), 1, 23))
                    qtdEspacos(1) = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtRepiques.Rows(i)("valor")), True, 2), 1, 23))

                    ' This uses the same 21+21 layout as FormataImpressao. Both the name and the
                    ' amount are cut to 20 characters, so the padding never drops below one space.
                    texto &= Mid(dtRepiques.Rows(i)("nome_atendente").ToString(), 1, 20) & Space(21 - Len(Mid(dtRepiques.Rows(i)("nome_atendente").ToString(), 1, 20))) & _
                        Space(21 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtRepiques.Rows(i)("valor")), True, 2), 1, 20))) & _
                        Mid(utilitarios.FormataMoedaBrasil(CDec(dtRepiques.Rows(i)("valor")), True, 2), 1, 20) & vbNewLine
                    ' valor goes through CDec before summing; the total is printed below this
                    ' section and also added into Geral.
                    totalRepique = totalRepique + CDec(dtRepiques.Rows(i)("valor"))
                Next

                texto &= vbNewLine
                texto &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRepique, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalRepique, True, 2) & "</e>" & vbNewLine

                texto &= vbNewLine

            End If

            ' 'Atendente' gets 12 spaces and 'Total Taxas' (11) is preceded by 10, again 42
            ' columns.
            If dtTaxasEntrega.Rows.Count > 0 Then

                texto &= vbNewLine
                texto &= "</linha_simples>" & vbNewLine
                texto &= "<e>" & "Taxas" & "</e>" & vbNewLine
                qtdEspacos(0) = 21 - Len(Mid("Atendente", 1, 23))
                qtdEspacos(1) = 21 - Len(Mid("Total Taxas", 1, 23))

                texto &= "Atendente" & Space(qtdEspacos(0)) & Space(qtdEspacos(1)) & "Total Taxas" & vbNewLine
                texto &= vbNewLine
                ' For a single operator, the deliverer's name is printed once from the first row
                ' as a subheading. The rows below then list client and order number instead of the
                ' deliverer.
                If codigoOperador > 0 Then
                    texto &= "<e>" & dtTaxasEntrega.Rows(0)("delivery_nome_entregador").ToString() & "</e>" & vbNewLine
                End If

                For i = 0 To dtTaxasEntrega.Rows.Count - 1

                    If codigoOperador > 0 Then
                        qtdEspacos(0) = 24 - Len(Mid(dtTaxasEntrega.Rows(i)("nome_cliente").ToString() & " " & dtTaxasEntrega.Rows(i)("numero_pedido").ToString(), 1, 23))
                        qtdEspacos(1) = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 23))

                        ' Client name and order number are joined with a space and cut to 20
                        ' characters, so a 10-character label gets 11 spaces of padding before the
                        ' amount field.
                        texto &= Mid(dtTaxasEntrega.Rows(i)("nome_cliente").ToString() & " " & dtTaxasEntrega.Rows(i)("numero_pedido").ToString(), 1, 20) & Space(21 - Len(Mid(dtTaxasEntrega.Rows(i)("nome_cliente").ToString() & " " & dtTaxasEntrega.Rows(i)("numero_pedido").ToString(), 1, 20))) & _
                                    Space(21 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 20))) & _
                                    Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 20) & vbNewLine
                    Else
                        qtdEspacos(0) = 24 - Len(Mid(dtTaxasEntrega.Rows(i)("delivery_nome_entregador").ToString(), 1, 23))
                        qtdEspacos(1) = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 23))

                        ' In all-attendant mode each row shows the deliverer's name in the left
                        ' field.
                        texto &= Mid(dtTaxasEntrega.Rows(i)("delivery_nome_entregador").ToString(), 1, 20) & Space(21 - Len(Mid(dtTaxasEntrega.Rows(i)("delivery_nome_entregador").ToString(), 1, 20))) & _
                                   Space(21 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 20))) & _
                                   Mid(utilitarios.FormataMoedaBrasil(CDec(dtTaxasEntrega.Rows(i)("servico")), True, 2), 1, 20) & vbNewLine
                    End If


                    ' The fee total sums the delivery table's servico column, which is separate
                    ' from the commission total even though it shares the column name.
                    totalTaxas = totalTaxas + CDec(dtTaxasEntrega.Rows(i)("servico"))
                Next

                texto &= vbNewLine
                texto &= "<n>" & "Total" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalTaxas, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalTaxas, True, 2) & "</e>" & vbNewLine

                texto &= vbNewLine
                texto &= "</linha_simples>" & vbNewLine

            End If

            texto &= vbNewLine
            ' Geral adds the three section totals, and a skipped section contributes 0. For
            ' example, commissions of 30.00, repiques of 20.00 and no delivery rows give 50.00.
            texto &= "<n>" & "Geral" & "</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Geral", utilitarios.FormataMoedaBrasil(totalTaxas + totalServico + totalRepique, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalTaxas + totalServico + totalRepique, True, 2) & "</e>" & vbNewLine

            texto &= vbNewLine
            texto &= "</linha_simples>" & vbNewLine

            texto &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine
            ' Conteudo is replaced by a fresh list holding only this report, so anything left in
            ' it earlier is dropped before printing.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(texto))
            ' Printing happens only after the whole text, footer included, has been built.
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.NOVO, "", 0)
        Catch ex As Exception
            ' Errors are logged here instead of being raised, so callers are not told when the
            ' report failed.
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub
End Class
