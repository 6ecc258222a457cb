' Builds sections of a cash-closing printout by appending text to the shared _conteudoFechamento
' string. Each private function gives a report object under vendas.Relatorios the store id and
' closing number, loads a DataTable, and, when rows come back, appends a title wrapped in <e> tags
' and followed by </ce>, a column header, one fixed-width line per row and, in most sections, a
' Total line and a </linha_dupla> tag. Column widths come from _qtdColunasImpressora. Money
' columns are padded on the left with Space so that values right-align, and any gap that would be
' zero or negative is forced to 1. Because every section appends to the same string, the order in
' which they are called sets the order of the sections in the output.
Imports System.Data
Imports System.Math
Imports GwEnum.Enuns
Imports CytaRio
Imports TorvaBex

Partial Public Class cls_fechamento_de_caixa


#If DUPLICADO Then ' one copy is built: IdLoja and NumeroFechamento in cls_fechamento_de_caixa.vb
    Public Property IdLoja As Integer
    Public Property NumeroFechamento As Integer
#End If


    ''' <summary>
    ''' Prints the pendura records whose balance changed in this closing. Each record takes two
    ''' lines: the client name with previous and current balance, then the motivo text, followed by
    ''' a &lt;/linha_simples&gt; tag. This section has no Total line. The name column gets
    ''' _qtdColunasImpressora - 24 characters, and each balance gets a 12-character right-aligned
    ''' column.
    ''' </summary>
    Private Function ResumoAlteracaoSaldoPendura() As Boolean
        Try

            Dim dtInfoRegistros As New DataTable
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False

            ' The store and closing number reach the report object as properties, not as
            ' arguments, so they are assigned before CarregaPenduras is called.
            vendas.Relatorios.Penduras.IdLoja = _idLoja
            vendas.Relatorios.Penduras.NumeroFechamento = _numeroFechamento
            dtInfoRegistros = vendas.Relatorios.Penduras.CarregaPenduras(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO_PENDURA_SALDO_ALTERADO, OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, False, False, False)


            If dtInfoRegistros.Rows.Count > 0 Then
                _conteudoFechamento &= "<e>Alteração de Saldo</e></ce>" & vbCrLf

                ' Header example with a 48-column printer: "Cliente" (7) plus Space(17 + 2) plus
                ' "S.Anterior" (10) plus Space(5) plus "S.Atual" (7) comes to exactly 48
                ' characters, so both labels end at their column edges.
                qtdEspacos = _qtdColunasImpressora - 24 - Len("Cliente")
                qtdEspacosColuna2 = 12 - Len("S.Anterior")
                qtdEspacosColuna3 = 12 - Len("S.Atual")

                _conteudoFechamento &= "Cliente" & Space(qtdEspacos + qtdEspacosColuna2) & "S.Anterior" & Space(qtdEspacosColuna3) & "S.Atual" & vbCrLf

                For linhas = 0 To dtInfoRegistros.Rows.Count - 1

                    ' Row gaps are recomputed from the actual formatted strings. A 9-character
                    ' balance leaves 3 spaces in its 12-character column, and that keeps the last
                    ' digit on the column's right edge.
                    qtdEspacosColuna2 = 12 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("saldo_anterior"), True, 2))
                    qtdEspacosColuna3 = 12 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("saldo"), True, 2))
                    ' The name is measured after the same Mid truncation used when it is printed,
                    ' so this gap is never negative before the clamp. A name that fills its whole
                    ' width still gets one space from the clamp below.
                    qtdEspacos = _qtdColunasImpressora - 24 - Len(Mid(dtInfoRegistros.Rows(linhas).Item("nome_cliente"), 1, _qtdColunasImpressora - 24))

                    ' When a value is wider than its column, the gap is forced to one space
                    ' instead of zero or a negative count. Space would reject a negative count,
                    ' and a zero gap would run two fields together. The line then runs longer than
                    ' the printer width.
                    If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                    If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                    If qtdEspacos <= 0 Then qtdEspacos = 1


                    _conteudoFechamento &= Mid(dtInfoRegistros.Rows(linhas).Item("nome_cliente"), 1, _qtdColunasImpressora - 24) & Space(qtdEspacos + qtdEspacosColuna2) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("saldo_anterior"), True, 2) & Space(qtdEspacosColuna3) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("saldo"), True, 2) & vbCrLf
                    ' The motivo text is cut to one character less than the printer width and gets
                    ' a line of its own under the balances.
                    _conteudoFechamento &= Mid(dtInfoRegistros.Rows(linhas).Item("motivo"), 1, _qtdColunasImpressora - 1) & vbCrLf

                    _conteudoFechamento &= "</linha_simples>" & vbCrLf


                Next

                _conteudoFechamento &= "</linha_dupla>" & vbCrLf
            End If
            ' The function returns True whether or not any rows were found, so a return value of
            ' True does not show whether the section was printed.
            Return True
        Catch ex As Exception
            ' Only the message is carried over into the new Exception. The caller loses the
            ' original exception type and stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the products sold in this closing without grouping and prints only those with a
    ''' non-null desconto_manual greater than zero. The cabecalhoImpresso flag prints the title and
    ''' header lazily, on the first qualifying row. If the query returns rows but none of them has a
    ''' manual discount, nothing at all is appended.
    ''' </summary>
    Private Function ResumoDescontosManuais() As Boolean
        Try
            Dim dtInfoRegistros As New DataTable
            Dim linhas As Integer
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim qtdEspacosColuna4 As Integer = 1
            Dim qtdEspacosColuna5 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtInfoRegistros = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.sem_agrupamento, False, False, True, True, "", 0L, "")

            If dtInfoRegistros.Rows.Count > 0 Then
                For linhas = 0 To dtInfoRegistros.Rows.Count - 1
                    ' DBNull is tested first because CDec cannot convert DBNull.Value and would
                    ' throw.
                    If Not IsDBNull(dtInfoRegistros.Rows(linhas).Item("desconto_manual")) Then
                        If CDec(dtInfoRegistros.Rows(linhas).Item("desconto_manual")) > 0 Then
                            If Not cabecalhoImpresso Then
                                _conteudoFechamento &= "<e>Descontos Manuais</e></ce>" & vbCrLf
                                qtdEspacosColuna2 = 9 - Len("SubTotal")
                                qtdEspacosColuna3 = 9 - Len("D.Manual")
                                qtdEspacosColuna4 = 9 - Len("D.Auto.")
                                qtdEspacosColuna5 = 9 - Len("Acresc.")
                                ' Four 9-character columns take 36 characters, and Total gets the
                                ' rest. With 48 columns that leaves 12, so "Total" is preceded by
                                ' 48 - 36 - 5 = 7 spaces.
                                qtdEspacos = _qtdColunasImpressora - 36 - Len("Total")

                                _conteudoFechamento &= Space(qtdEspacosColuna2) & "SubTotal" & Space(qtdEspacosColuna3) & "D.Manual" & Space(qtdEspacosColuna4) & "D.Auto." & Space(qtdEspacosColuna5) & "Acresc." & Space(qtdEspacos) & "Total" & vbCrLf
                                cabecalhoImpresso = True
                            End If

                            qtdEspacosColuna2 = 9 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("subtotal"), True, 2))
                            qtdEspacosColuna3 = 9 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("desconto_manual"), True, 2))
                            qtdEspacosColuna4 = 9 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("desconto_automatico"), True, 2))
                            qtdEspacosColuna5 = 9 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("acrescimo"), True, 2))
                            qtdEspacos = _qtdColunasImpressora - 36 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2))

                            If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                            If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                            If qtdEspacosColuna4 <= 0 Then qtdEspacosColuna4 = 1
                            If qtdEspacosColuna5 <= 0 Then qtdEspacosColuna5 = 1
                            If qtdEspacos <= 0 Then qtdEspacos = 1

                            ' Each product prints its description on its own line, cut to width -
                            ' 1, and its numbers on the next line, because five money columns
                            ' leave no room for the name.
                            _conteudoFechamento &= Mid(dtInfoRegistros.Rows(linhas).Item("descricao_produto"), 1, (_qtdColunasImpressora - 1)) & vbCrLf

                            _conteudoFechamento &= Space(qtdEspacosColuna2) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("subtotal"), True, 2) & _
                            Space(qtdEspacosColuna3) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("desconto_manual"), True, 2) & _
                            Space(qtdEspacosColuna4) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("desconto_automatico"), True, 2) & _
                            Space(qtdEspacosColuna5) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("acrescimo"), True, 2) & _
                            Space(qtdEspacos) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2) & vbCrLf

                            _conteudoFechamento &= "</linha_simples>" & vbCrLf

                            ' The section total adds up only the manual discount, not the subtotal
                            ' or total columns shown on the row.
                            totalRegistro += CDec(dtInfoRegistros.Rows(linhas).Item("desconto_manual"))
                        End If
                    End If
                Next

                ' Every amount added here is greater than zero, so this test is true exactly when
                ' at least one row was printed. The Total line and the closing tag therefore
                ' appear together with the header, or not at all.
                If totalRegistro > 0 Then
                    ' The gap before the emphasised total comes from
                    ' ObterEspacamentoEsquerdaCaixaAlta, which receives the label, the formatted
                    ' sum and two flags. Row lines use plain subtraction instead.
                    qtdEspacos = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRegistro, True, 2), True, False)
                    _conteudoFechamento &= "Total" & Space(qtdEspacos) & "<e>" & utilitarios.FormataMoedaBrasil(totalRegistro, True, 2) & "</e>" & vbCrLf
                    _conteudoFechamento &= "</linha_dupla>" & vbCrLf
                End If

            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Prints every receipt returned for this closing, under a note saying that each was cancelled
    ''' after being received. The columns are the order number (width - 22), the modulo value (10
    ''' characters) and the value (12 characters), and the valor amounts are summed into the Total
    ''' line.
    ''' </summary>
    Private Function ResumoCuponsExcluidos() As Boolean
        Try
            Dim dtInfoRegistros As New DataTable
            Dim linhas As Integer
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False


            vendas.Relatorios.Recebimentos.IdLoja = _idLoja
            vendas.Relatorios.Recebimentos.NumeroFechamento = _numeroFechamento
            dtInfoRegistros = vendas.Relatorios.Recebimentos.CarregaRecebimentos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, OpcaoAgrupamentoReccebimentosEnum.LISTAGEM_SEM_AGRUPAMENTO, True, True)

            If dtInfoRegistros.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Cupons Excluídos</e></ce>" & vbCrLf
                _conteudoFechamento &= "*Após o recebimento foi efetuado o cancelamento" & vbCrLf
                qtdEspacos = _qtdColunasImpressora - 22 - Len("Cupom")
                qtdEspacosColuna2 = 12 - Len("Valor")
                qtdEspacosColuna3 = 10 - Len("Modulo")

                ' Header example with 48 columns: "Cupom" (5) plus Space(21 + 4) plus "Modulo" (6)
                ' plus Space(7) plus "Valor" (5) comes to 48 characters. Modulo is printed before
                ' Valor even though it uses qtdEspacosColuna3.
                _conteudoFechamento &= "Cupom" & Space(qtdEspacos + qtdEspacosColuna3) & "Modulo" & Space(qtdEspacosColuna2) & "Valor" & vbCrLf
                For linhas = 0 To dtInfoRegistros.Rows.Count - 1

                    ' The modulo value is measured through CStr so that it right-aligns inside its
                    ' 10-character column.
                    qtdEspacosColuna3 = 10 - Len(CStr(dtInfoRegistros.Rows(linhas).Item("modulo")))
                    qtdEspacosColuna2 = 12 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("valor"), True, 2))
                    qtdEspacos = _qtdColunasImpressora - 22 - Len(Mid(dtInfoRegistros.Rows(linhas).Item("numero_pedido"), 1, _qtdColunasImpressora - 19))

                    If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                    If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                    If qtdEspacos <= 0 Then qtdEspacos = 1

                    _conteudoFechamento += Mid(dtInfoRegistros.Rows(linhas).Item("numero_pedido"), 1, _qtdColunasImpressora - 22) & Space(qtdEspacos + qtdEspacosColuna3) & _
                                           dtInfoRegistros.Rows(linhas).Item("modulo") & _
                                           Space(qtdEspacosColuna2) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("valor"), True, 2) & vbCrLf

                    totalRegistro += CDec(dtInfoRegistros.Rows(linhas).Item("valor"))

                Next

                ' The Total line is printed even when the summed valor is zero, as long as the
                ' query returned at least one row.
                qtdEspacosColuna2 = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRegistro, True, 2), True, False)

                _conteudoFechamento &= "Total" & Space(qtdEspacosColuna2) & "<e>" & utilitarios.FormataMoedaBrasil(totalRegistro, True, 2) & "</e>" & vbCrLf
                _conteudoFechamento &= "</linha_dupla>" & vbCrLf

            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the products cancelled during counter sales in this closing, grouped by product code
    ''' by the query option passed in. Every returned row is printed with its description (width -
    ''' 19), quantity (7 characters) and total (12 characters), and the total column is summed.
    ''' </summary>
    Private Function ResumoProdutosDesistenciaBalcao() As Boolean
        Try
            Dim dtInfoRegistros As New DataTable
            Dim linhas As Integer
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtInfoRegistros = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_DESISTENCIA, True, False, True, True, "", 0L, "")

            If dtInfoRegistros.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Desistência Balcão</e></ce>" & vbCrLf
                _conteudoFechamento &= "*Produtos cancelados na venda do balcão" & vbCrLf
                qtdEspacosColuna2 = 7 - Len("Qtd")
                qtdEspacosColuna3 = 12 - Len("Valor")
                qtdEspacos = _qtdColunasImpressora - 19 - Len("Descrição")

                ' Header example with 48 columns: "Descrição" (9) plus Space(20 + 4) plus "Qtd"
                ' (3) plus Space(7) plus "Valor" (5) comes to 48 characters.
                _conteudoFechamento &= "Descrição" & Space(qtdEspacos + qtdEspacosColuna2) & "Qtd" & Space(qtdEspacosColuna3) & "Valor" & vbCrLf
                For linhas = 0 To dtInfoRegistros.Rows.Count - 1

                    ' The quantity is printed through its default string conversion, so it shows
                    ' as many decimals as the column value carries. A quantity longer than 7
                    ' characters reduces its gap to one space.
                    qtdEspacosColuna2 = 7 - Len(CStr(dtInfoRegistros.Rows(linhas).Item("quantidade")))
                    qtdEspacosColuna3 = 12 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2))
                    qtdEspacos = _qtdColunasImpressora - 19 - Len(Mid(dtInfoRegistros.Rows(linhas).Item("descricao_produto"), 1, _qtdColunasImpressora - 19))

                    If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                    If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                    If qtdEspacos <= 0 Then qtdEspacos = 1

                    _conteudoFechamento += Mid(dtInfoRegistros.Rows(linhas).Item("descricao_produto"), 1, _qtdColunasImpressora - 19) & Space(qtdEspacos + qtdEspacosColuna2) & _
                                           dtInfoRegistros.Rows(linhas).Item("quantidade") & _
                                           Space(qtdEspacosColuna3) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2) & vbCrLf

                    totalRegistro += CDec(dtInfoRegistros.Rows(linhas).Item("total"))

                Next

                qtdEspacosColuna2 = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRegistro, True, 2), True, False)

                _conteudoFechamento &= "Total" & Space(qtdEspacosColuna2) & "<e>" & utilitarios.FormataMoedaBrasil(totalRegistro, True, 2) & "</e>" & vbCrLf
                _conteudoFechamento &= "</linha_dupla>" & vbCrLf
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Unlike the other sections, this one first reads data_base from gw_abertura_caixa for this
    ''' store and closing number. It then asks GetPerdas for ungrouped losses of the store on that
    ''' single day, passing the same date as both start and end.
    ''' </summary>
    Private Function ResumoProdutosPerdas() As Boolean
        Try

            Dim dtInfoRegistros As New DataTable
            Dim linhas As Integer
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False
            Dim totalLin As Decimal = 0

            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento

            ' The query text is built from the IdLoja and NumeroFechamento properties, each
            ' wrapped in quotes.
            dtInfoRegistros = utilitarios.RealizaConecaoMysqlDataTable("select data_base from gw_abertura_caixa where idloja='" & IdLoja & "' and numero_fechamento='" & NumeroFechamento & "'", TipoConexaoBancoDados.MySql, "", "evrafen")

            ' If no opening row matches, the section is skipped and nothing is appended.
            If dtInfoRegistros.Rows.Count = 0 Then Return True
            ' Only the first row's data_base is used, even if the query returns more than one row.
            dtInfoRegistros = vendas.Relatorios.Perdas.GetPerdas(AgrupamentoPerdas.nao, _idLoja, dtInfoRegistros.Rows(0).Item("data_base"), dtInfoRegistros.Rows(0).Item("data_base"))
            If dtInfoRegistros.Rows.Count > 0 Then
                _conteudoFechamento &= "<e>Produtos Perdas</e></ce>" & vbCrLf
                qtdEspacosColuna2 = 7 - Len("Qtd")
                qtdEspacosColuna3 = 12 - Len("Valor")
                qtdEspacos = _qtdColunasImpressora - 19 - Len("Descrição")

                _conteudoFechamento &= "Descrição" & Space(qtdEspacos + qtdEspacosColuna2) & "Qtd" & Space(qtdEspacosColuna3) & "Valor" & vbCrLf
                For linhas = 0 To dtInfoRegistros.Rows.Count - 1

                    ' The line value is the sale price times the informed quantity. For example,
                    ' 2.50 × 4 gives 10.00. It is computed once per row, so the value that is
                    ' measured, printed and summed is the same.
                    totalLin = CDec(dtInfoRegistros.Rows(linhas).Item("preco_venda")) * CDec(dtInfoRegistros.Rows(linhas).Item("qtdinformada_fator_venda"))

                    qtdEspacosColuna2 = 7 - Len(CStr(dtInfoRegistros.Rows(linhas).Item("qtdinformada_fator_venda")))
                    qtdEspacosColuna3 = 12 - Len(utilitarios.FormataMoedaBrasil(totalLin, True, 2))
                    qtdEspacos = _qtdColunasImpressora - 19 - Len(Mid(dtInfoRegistros.Rows(linhas).Item("descricao"), 1, _qtdColunasImpressora - 19))

                    If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                    If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                    If qtdEspacos <= 0 Then qtdEspacos = 1

                    _conteudoFechamento += Mid(dtInfoRegistros.Rows(linhas).Item("descricao"), 1, _qtdColunasImpressora - 19) & Space(qtdEspacos + qtdEspacosColuna2) & _
                                           dtInfoRegistros.Rows(linhas).Item("qtdinformada_fator_venda") & _
                                           Space(qtdEspacosColuna3) & utilitarios.FormataMoedaBrasil(totalLin, True, 2) & vbCrLf

                    totalRegistro += totalLin

                Next

                ' Losses have no value column of their own, so the total is the sum of the
                ' computed line values rather than a field read from the table.
                qtdEspacosColuna2 = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRegistro, True, 2), True, False)


                _conteudoFechamento &= "Total" & Space(qtdEspacosColuna2) & "<e>" & utilitarios.FormataMoedaBrasil(totalRegistro, True, 2) & "</e>" & vbCrLf
                _conteudoFechamento &= "</linha_dupla>" & vbCrLf
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Uses the same layout as the counter-cancellation section. The only differences are the query
    ''' grouping option, which selects manually excluded products, and the absence of the
    ''' explanatory note line.
    ''' </summary>
    Private Function ResumoProdutosExcluidosManual() As Boolean
        Try
            Dim dtInfoRegistros As New DataTable
            Dim linhas As Integer
            Dim qtdEspacos As Integer = 1
            Dim qtdEspacosColuna2 As Integer = 1
            Dim qtdEspacosColuna3 As Integer = 1
            Dim totalRegistro As Decimal = 0
            Dim contRegistros As Integer = 0
            Dim cabecalhoImpresso As Boolean = False


            vendas.Relatorios.VendasProdutos.IdLoja = _idLoja
            vendas.Relatorios.VendasProdutos.NumeroFechamento = _numeroFechamento
            dtInfoRegistros = vendas.Relatorios.VendasProdutos.ProdutosVendidos(OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO, opcaoAgrupamentoProdutosVendidos.CODIGO_PRODUTO_AGRUPADO_SOMENTE_EXCLUSAO_MANUAL, True, False, True, True, "", 0L, "")

            If dtInfoRegistros.Rows.Count > 0 Then

                _conteudoFechamento &= "<e>Produtos Excluidos</e></ce>" & vbCrLf
                qtdEspacosColuna2 = 7 - Len("Qtd")
                qtdEspacosColuna3 = 12 - Len("Valor")
                qtdEspacos = _qtdColunasImpressora - 19 - Len("Descrição")

                _conteudoFechamento &= "Descrição" & Space(qtdEspacos + qtdEspacosColuna2) & "Qtd" & Space(qtdEspacosColuna3) & "Valor" & vbCrLf
                For linhas = 0 To dtInfoRegistros.Rows.Count - 1

                    ' The quantity and total for each product come from the grouped query row. The
                    ' section total is the sum of the row totals as they were printed.
                    qtdEspacosColuna2 = 7 - Len(CStr(dtInfoRegistros.Rows(linhas).Item("quantidade")))
                    qtdEspacosColuna3 = 12 - Len(utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2))
                    qtdEspacos = _qtdColunasImpressora - 19 - Len(Mid(dtInfoRegistros.Rows(linhas).Item("descricao_produto"), 1, _qtdColunasImpressora - 19))

                    If qtdEspacosColuna2 <= 0 Then qtdEspacosColuna2 = 1
                    If qtdEspacosColuna3 <= 0 Then qtdEspacosColuna3 = 1
                    If qtdEspacos <= 0 Then qtdEspacos = 1

                    _conteudoFechamento += Mid(dtInfoRegistros.Rows(linhas).Item("descricao_produto"), 1, _qtdColunasImpressora - 19) & Space(qtdEspacos + qtdEspacosColuna2) & _
                                           dtInfoRegistros.Rows(linhas).Item("quantidade") & _
                                           Space(qtdEspacosColuna3) & utilitarios.FormataMoedaBrasil(dtInfoRegistros.Rows(linhas).Item("total"), True, 2) & vbCrLf

                    totalRegistro += CDec(dtInfoRegistros.Rows(linhas).Item("total"))

                Next

                qtdEspacosColuna2 = ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalRegistro, True, 2), True, False)


                ' The title, header, rows, Total line and </linha_dupla> tag are appended together
                ' only when the query returned rows. An empty result leaves _conteudoFechamento
                ' unchanged.
                _conteudoFechamento &= "Total" & Space(qtdEspacosColuna2) & "<e>" & utilitarios.FormataMoedaBrasil(totalRegistro, True, 2) & "</e>" & vbCrLf
                _conteudoFechamento &= "</linha_dupla>" & vbCrLf
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
