' Builds plain-text printouts from the rows shown in the form's report grid and sends them to a
' non-fiscal printer through the shared sales printing object. Each routine starts from the common
' report header, sets 48 printer columns, walks the grid rows and pads each field into fixed-width
' columns that add up to 48 characters. It then appends subtotals and a grand total marked up with
' inline tags. The supplies report takes its header and total breaks from the grid's group rows.
' The payments and withdrawals report sorts the grid by date-time to total by day, then clears the
' sort. Both end with a ruled line and the system version and replace the print content with one
' item before printing.
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints the supplies report as either a flat list or a list broken by the grid's one or two
    ''' grouping levels, depending on the report chosen in the combo box. Any exception is passed to
    ''' the local error logger, so nothing is printed if it fails before the final print call.
    ''' </summary>
    Public Sub GerarImpressaoInsumos()
        Try
            Dim conteudoImpressao As String = GeraCabecalhoRelatorio("Insumos", True)

            ' A base width that is zero or negative falls back to 48 columns. The closing block's
            ' width is always forced to 48, which the column widths below also sum to.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            'agrupamentos
            Dim possui_agrupamento As Boolean = False
            ' Handles of the current outer and inner group rows. Group rows in a DevExpress grid
            ' have negative handles, and data rows are 0 and up.
            Dim linha_grupo As Integer = 0
            Dim linha_subgrupo As Integer = 0
            Dim grupo As String = ""
            Dim subgrupo As String = ""
            ' Depth of the innermost group row above the current data row (0 means one level, 1
            ' means two). It keeps its last value when a row has no group parent, and after the
            ' loop it picks the closing labels.
            Dim nivel As Integer = 0
            'geral
            Dim conteudoCorpo As String = ""
            Dim conteudoCabecalho As String = ""
            'acumuladores
            Dim total_insumo As Decimal = 0
            Dim total_subgrupo As Decimal = 0
            Dim total_grupo As Decimal = 0
            Dim total_geral As Decimal = 0

            'colunas
            Dim C1, C2, C3, C4 As Integer

            ' False right after a new group header is printed. This forces the next subgroup
            ' header to print even if its name matches the last subgroup of the previous group.
            Dim imprimiu_total_subgrupo As Boolean = False

            ' Any text not listed here leaves grouping off, so the report falls back to the flat
            ' listing.
            Select Case cboSelecaoRelatorio.Text
                Case "Listagem Insumos"
                    possui_agrupamento = False
                Case "Insumos Por Grupo e SubGrupo listagem"
                    possui_agrupamento = True
                Case "Insumos Por Fornecedor listagem"
                    possui_agrupamento = True
                Case "Insumos Pelo Produto Principal listagem"
                    possui_agrupamento = True
            End Select

            'ajusta as colunas do cabeçalho
            C1 = 14 - Len(Mid("Val. Compra", 1, 13))
            C2 = 10 - Len(Mid("Qtd", 1, 9))
            C3 = 10 - Len(Mid("Und", 1, 9))
            C4 = 14 - Len(Mid("Total", 1, 13))

            conteudoCabecalho = Space(C1) + "Val. Compra" + Space(C2) + "Qtd" + Space(C3) + "Und" + Space(C4) + "Total" + vbNewLine

            conteudoImpressao += conteudoCabecalho + vbNewLine

            If Not possui_agrupamento Then

                'não possui agrupamento - listagem direta
                For i = 0 To grdViewRelatorio.RowCount - 1

                    'ajusta as colunas do corpo
                    C1 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor_compra"), True, 2), 1, 13))
                    ' Quantity and unit are passed straight to Mid, so whatever the cell holds is
                    ' turned into text. A quantity of "5" gets 9 leading spaces.
                    C2 = 10 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, 9))
                    C3 = 10 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "und"), 1, 9))
                    C4 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "total"), True, 2), 1, 13))

                    ' Each product takes two printed lines: its name on its own line, then the
                    ' four aligned value columns.
                    conteudoCorpo = "<n>" & grdViewRelatorio.GetRowCellValue(i, "nome_produto") & "</n>" & vbNewLine

                    conteudoCorpo += Space(C1) + Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor_compra"), True, 2), 1, 13) +
                                        Space(C2) + Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, 9) +
                                        Space(C3) + Mid(grdViewRelatorio.GetRowCellValue(i, "und"), 1, 9) +
                                        Space(C4) + Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "total"), True, 2), 1, 13) + vbNewLine

                    conteudoImpressao += conteudoCorpo

                    'soma o total geral
                    total_insumo += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))

                Next

                'adiciona a linha do fechamento
                'total geral
                conteudoCorpo = "<n>Total</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total_insumo, True, 2), True, False)) + "<e>" + utilitarios.FormataMoedaBrasil(total_insumo, True, 2) + "</e>" + vbNewLine

                conteudoImpressao += conteudoCorpo
            ElseIf possui_agrupamento Then

                'possui agrupamento
                'varre a tabela para listar os dados pelos grupos
                For i = 0 To grdViewRelatorio.DataRowCount - 1

                    ' In grouped mode i is a data row handle. Its parent is the innermost group
                    ' row, which may be a subgroup or a top-level group depending on how many
                    ' levels the grid has.
                    linha_subgrupo = grdViewRelatorio.GetParentRowHandle(i)

                    If grdViewRelatorio.IsGroupRow(linha_subgrupo) Then
                        nivel = grdViewRelatorio.GetRowLevel(linha_subgrupo)
                    End If

                    '0-grupo / 1-subgrupo
                    If nivel = 1 Then

                        'subgrupo
                        'pega o grupo do subgrupo (acima)
                        linha_grupo = grdViewRelatorio.GetParentRowHandle(linha_subgrupo)

                        ' A change of outer group closes the previous group in one block: the last
                        ' subgroup's total, the group total and then the new group header.
                        ' Subgroup totals are only added into total_grupo when they are printed,
                        ' so the order here matters.
                        If grdViewRelatorio.IsGroupRow(linha_grupo) Then

                            'nome do grupo
                            If grupo <> grdViewRelatorio.GetGroupRowValue(linha_grupo) Then

                                'imprimi novo grupo
                                'coloca o novo grupo na variável
                                grupo = grdViewRelatorio.GetGroupRowValue(linha_grupo)

                                'imprimi o total do ultimo grupo
                                If Not linha_grupo = -1 Then
                                    conteudoImpressao += vbNewLine
                                    conteudoImpressao += "<n>Total Subgrupo</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), False, False)) + "<n>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</n>" + vbNewLine
                                    conteudoImpressao += vbNewLine

                                    total_grupo += total_subgrupo

                                    conteudoImpressao += "</linha_simples>" + vbNewLine
                                    conteudoImpressao += "<n>Total Grupo</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(total_grupo, True, 2), False, False)) + "<n>" + utilitarios.FormataMoedaBrasil(total_grupo, True, 2) + "</n>" + vbNewLine
                                    conteudoImpressao += "</linha_simples>" + vbNewLine
                                End If

                                conteudoImpressao += "</linha_dupla>" + vbNewLine
                                conteudoImpressao += "<e>" + grupo + "</e>" + vbNewLine
                                conteudoImpressao += "</linha_dupla>" + vbNewLine

                                imprimiu_total_subgrupo = False

                                'zera o total do grupo
                                total_grupo = 0
                            Else
                                imprimiu_total_subgrupo = True
                            End If

                            'obtem o valor do subgrupo
                            If subgrupo <> grdViewRelatorio.GetGroupRowValue(linha_subgrupo) Or Not imprimiu_total_subgrupo Then

                                'imprimi novo subgrupo
                                'coloca o novo subgrupo na variável
                                subgrupo = grdViewRelatorio.GetGroupRowValue(linha_subgrupo)

                                'imprimi o total do ultimo subgrupo
                                If Not linha_subgrupo = -2 And imprimiu_total_subgrupo Then
                                    conteudoImpressao += vbNewLine
                                    conteudoImpressao += "<n>Total Subgrupo</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Subgrupo", utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), False, False)) + "<n>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</n>" + vbNewLine
                                    conteudoImpressao += vbNewLine

                                    total_grupo += total_subgrupo
                                End If

                                conteudoImpressao += Space(2) + "<e>" + subgrupo + "</e>" + vbNewLine

                                ' From here total_subgrupo collects only the new subgroup's rows.
                                total_subgrupo = 0

                            End If

                        End If

                    ElseIf nivel = 0 Then
                        'grupo
                        If grdViewRelatorio.IsGroupRow(linha_subgrupo) Then

                            'nome do grupo
                            If grupo <> grdViewRelatorio.GetGroupRowValue(linha_subgrupo) Then

                                'imprimi o total do ultimo grupo
                                If Not linha_subgrupo = -1 Then
                                    conteudoImpressao += vbNewLine
                                    conteudoImpressao += "<n>Total Grupo</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), False, False)) + "<n>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</n>" + vbNewLine
                                    conteudoImpressao += vbNewLine

                                End If

                                grupo = grdViewRelatorio.GetGroupRowValue(linha_subgrupo)

                                conteudoImpressao += "<e>" + grupo + "</e>" + vbNewLine

                                'zera o total do grupo
                                total_subgrupo = 0

                            End If

                        End If

                    End If

                    ' Only rows backed by a data row are printed. Rows whose product name is empty
                    ' are neither printed nor added to any total.
                    If Not IsNothing(grdViewRelatorio.GetDataRow(i)) Then

                        If grdViewRelatorio.GetRowCellValue(i, "nome_produto") <> "" Then

                            'ajusta as colunas do corpo
                            C1 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor_compra"), True, 2), 1, 13))
                            C2 = 10 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, 9))
                            C3 = 10 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "und"), 1, 9))
                            C4 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "total"), True, 2), 1, 13))

                            conteudoCorpo = "<n>" & grdViewRelatorio.GetRowCellValue(i, "nome_produto") & "</n>" & vbNewLine

                            conteudoCorpo += Space(C1) + Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor_compra"), True, 2), 1, 13) +
                                                Space(C2) + Mid(grdViewRelatorio.GetRowCellValue(i, "qtd"), 1, 9) +
                                                Space(C3) + Mid(grdViewRelatorio.GetRowCellValue(i, "und"), 1, 9) +
                                                Space(C4) + Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "total"), True, 2), 1, 13) + vbNewLine

                            conteudoImpressao += conteudoCorpo

                            'soma os totais
                            total_insumo += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                            total_subgrupo += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                            ' total_geral adds up every printed row across all groups, separately
                            ' from the per-group sums, and feeds the final "Total Geral" line.
                            total_geral += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                        End If
                    End If
                Next

                'linha em branco
                conteudoImpressao += vbNewLine
                'imprime o total do último subgrupo
                conteudoImpressao += "<n>" + If(nivel = 1, "Total Subgrupo", "Total Grupo") + "</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta(If(nivel = 1, "Total Subgrupo", "Total Grupo"), utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), False, False)) + "<n>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</n>" + vbNewLine

                ' After the loop, the total of the last innermost group was printed just above. Only with two
                ' grouping levels is the last group also closed here.
                If nivel = 1 Then
                    'linha em branco
                    conteudoImpressao += vbNewLine

                    ' The last subgroup has not been added to its group yet, because no later
                    ' header came to trigger that addition.
                    total_grupo += total_subgrupo

                    conteudoImpressao += "</linha_simples>" + vbNewLine
                    conteudoImpressao += "<n>Total Grupo</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Grupo", utilitarios.FormataMoedaBrasil(total_grupo, True, 2), False, False)) + utilitarios.FormataMoedaBrasil(total_grupo, True, 2) + vbNewLine
                    conteudoImpressao += "</linha_simples>" + vbNewLine
                End If

                'linha em branco
                conteudoImpressao += vbNewLine

                'imprime o fechamento do grupo
                conteudoImpressao += "</linha_simples>" + vbNewLine
                conteudoImpressao += "<n>Total Geral</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Geral", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)) + "<e>" + utilitarios.FormataMoedaBrasil(total_geral, True, 2) + "</e>" + vbNewLine
                conteudoImpressao += "</linha_simples>" + vbNewLine

            End If


            ' Both layouts end with a ruled line and the full system version line.
            conteudoImpressao += "</linha_simples>" + vbNewLine

            conteudoImpressao += "<n>" + utilitarios.VersaoSistemaCompleto + "</n>" + vbNewLine

            'imprime o relatorio  em texto puro
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)

            ' The printer's content list is replaced rather than added to, so only this report is
            ' sent. The whole text with its markup tags goes as one item.
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(conteudoImpressao))

            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.Nenhum, "", 0)


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints payments or withdrawals from the grid grouped by day, newest first, with a total per
    ''' day and a grand total. Both listed choices leave pendente False. Anything else leaves the
    ''' title as initialized and still runs the listing.
    ''' </summary>
    Public Sub GerarImpressaoPagamentosRetiradas()
        Try
            Dim pendente As Boolean = False
            Dim titulo As String = ""

            Select Case cboSelecaoRelatorio.Text
                Case "Pagamentos Listagem"
                    pendente = False
                    titulo = "Pagamentos"
                Case "Retiradas Listagem"
                    titulo = "Retiradas"
                    pendente = False
            End Select

            ' The header is built after the title is chosen, since the title is passed into it.
            Dim conteudoImpressao As String = GeraCabecalhoRelatorio(titulo, True)

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            Dim cabecalho As String = ""
            Dim conteudoCorpo As String = ""
            Dim data As DateTime = Nothing
            Dim data_pos As String = ""
            Dim hora_pos As String = ""
            Dim total_geral As Decimal = 0
            Dim total_subgrupo As Decimal = 0

            'Gerente   |Operador      |Hora|     Valor
            Dim C1 As Integer = 15 - Len(Mid("Gerente", 1, 14))
            Dim C2 As Integer = 15 - Len(Mid("Operador", 1, 14))
            Dim C3 As Integer = 6 - Len(Mid("Hora", 1, 5))
            Dim C4 As Integer = 12 - Len(Mid("Valor", 1, 11))

            cabecalho = "Gerente" + Space(C1) + "Operador" + Space(C2) + "Hora" + Space(C3) + Space(C4) + "Valor" + vbNewLine

            conteudoImpressao += cabecalho

            If Not pendente Then
                ' Sorting by date-time descending keeps each day's rows together, which the
                ' day-break check below relies on.
                grdViewRelatorio.BeginSort()
                grdViewRelatorio.ClearSorting()
                grdViewRelatorio.Columns("datahora").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                grdViewRelatorio.EndSort()


                For i = 0 To grdViewRelatorio.RowCount - 1

                    data = grdViewRelatorio.GetRowCellValue(i, "datahora")

                    ' TimeOfDay renders as hours:minutes:seconds, and only its first five
                    ' characters, hours and minutes, are printed.
                    hora_pos = data.TimeOfDay.ToString

                    'ajusta as colunas do corpo
                    C1 = 15 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "nome_gerente"), 1, 14))
                    C2 = 15 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "nome_operador"), 1, 14))
                    C3 = 6 - Len(Mid(hora_pos, 1, 5))
                    C4 = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor"), True, 2), 1, 11))

                    conteudoCorpo = ""

                    ' A new short date string starts a new day block. The previous day's total is
                    ' printed first, but only when that total is not zero.
                    If data_pos <> data.ToShortDateString Then
                        data_pos = data.ToShortDateString

                        If total_subgrupo <> 0 Then
                            conteudoImpressao += vbNewLine
                            conteudoImpressao += "<n>Total Dia</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Dia", utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), True, False)) + "<e>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</e>" + vbNewLine
                        End If

                        conteudoImpressao += vbNewLine
                        conteudoImpressao += "<n>" + data_pos + "</n>" + vbNewLine
                        total_subgrupo = 0

                    End If

                    conteudoCorpo = Mid(grdViewRelatorio.GetRowCellValue(i, "nome_gerente"), 1, 14) + Space(C1) + Mid(grdViewRelatorio.GetRowCellValue(i, "nome_operador"), 1, 14) +
                                        Space(C2) + Mid(hora_pos, 1, 5) +
                                        Space(C3) + Space(C4) + Mid(utilitarios.FormataMoedaBrasil(grdViewRelatorio.GetRowCellValue(i, "valor"), True, 2), 1, 11) + vbNewLine

                    conteudoImpressao += conteudoCorpo

                    ' Each entry is followed by a line with its reason, taken from the description
                    ' cell.
                    conteudoImpressao += "<n>Motivo: </n>" + grdViewRelatorio.GetRowCellValue(i, "descricao").ToString + vbNewLine

                    'soma o total geral
                    total_geral += CDec(grdViewRelatorio.GetRowCellValue(i, "valor"))
                    total_subgrupo += CDec(grdViewRelatorio.GetRowCellValue(i, "valor"))

                Next

                ' The loop prints a day's total only when the next day starts, so the last day is
                ' closed here.
                If total_subgrupo <> 0 Then
                    conteudoImpressao += vbNewLine
                    conteudoImpressao += "<n>Total Dia</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total Dia", utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2), True, False)) + "<e>" + utilitarios.FormataMoedaBrasil(total_subgrupo, True, 2) + "</e>" + vbNewLine
                End If

            ElseIf pendente Then

            End If


            'adiciona a linha do fechamento
            'total geral
            conteudoImpressao += vbNewLine
            conteudoImpressao += "<n>Total</n>" + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(total_geral, True, 2), True, False)) + "<e>" + utilitarios.FormataMoedaBrasil(total_geral, True, 2) + "</e>" + vbNewLine

            ' Every sort on the view is cleared, so the grid is left unsorted rather than back in
            ' any order it had before.
            grdViewRelatorio.BeginSort()
            grdViewRelatorio.ClearSorting()
            grdViewRelatorio.EndSort()

            conteudoImpressao += "</linha_simples>" + vbNewLine

            conteudoImpressao += "<n>" + utilitarios.VersaoSistemaCompleto + "</n>" + vbNewLine

            ' As in the supplies report, the content list is replaced with a single item holding
            ' the whole text before the non-fiscal print call.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(conteudoImpressao))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.Nenhum, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


End Class
