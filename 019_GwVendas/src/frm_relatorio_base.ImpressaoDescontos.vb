' Two 48-column text reports are built from the rows of grdViewRelatorio as one markup string,
' with tags such as <n>, <e>, </linha_simples> and </linha_dupla>. Each report starts from
' GeraCabecalhoRelatorio and ends with the system version. The finished string is set as the only
' cls_impressao in vendasFuncoes.Impressao.Conteudo and printed as a non-fiscal document. The
' discount report detects group changes through parent row handles and levels, and keeps separate
' running totals for the whole report, the outer group and the inner group. The second report
' sorts the grid by datahora, prints one line per row under date headers, then clears the sorting.
Imports GwCadastro
Imports TorvaBex
Imports DevExpress.Data
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Map.Native
Imports CytaRio

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the discount report. The text in cboSelecaoRelatorio picks the mode, and each grid
    ''' data row adds either a product block or, in the manual modes, a single line.
    ''' </summary>
    Public Sub GerarImpressaoDescontosRealizados()
        Try
            Dim impressao As String = GeraCabecalhoRelatorio("Descontos", True)

            ' A base column count is set only when none is positive. The closing section is fixed
            ' at 48 columns so totals line up with the 48-character item lines built below.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim colGrupoItem As Integer
            Dim colGrupoItemSub As Integer
            Dim colGrupoItemSubItem As Integer
            Dim colGrupoTotalN1 As Integer
            Dim cabecalhoItem As String = ""
            Dim linhaItem As String = ""
            Dim rowGrupoN2 As Integer
            Dim rowGrupoN1 As Integer
            Dim nivelGrupo As Integer
            Dim grupoN1 As String = ""
            Dim grupoN2 As String = ""
            Dim subtotalGeral As Decimal = 0
            Dim totalGeral As Decimal = 0
            Dim subtotalGrupoN1 As Decimal = 0
            Dim totalGrupoN1 As Decimal = 0
            Dim subtotalGrupoN2 As Decimal = 0
            Dim totalGrupoN2 As Decimal = 0
            Dim descontoGrupoItem As Decimal = 0

            Dim GruparPor As String = ""
            Dim ImprimeTotalSubgrupo As Boolean = False
            Dim ImprimeTotalMercadoria As Boolean = False
            Dim ImprimeTotalManual As Boolean = False

            ' Any text not listed leaves every flag false and GruparPor empty, which prints like
            ' the plain listing modes. GruparPor is set only in the two modes that also set
            ' ImprimeTotalManual, because only that path reads the column it names.
            Select Case cboSelecaoRelatorio.Text
                Case "Descontos Listagem"
                    ImprimeTotalMercadoria = False
                    ImprimeTotalManual = False
                Case "Descontos Agrupado"
                    ImprimeTotalMercadoria = False
                    ImprimeTotalManual = False
                Case "Descontos Por Grupo e SubGrupo Listagem"
                    ImprimeTotalMercadoria = True
                    ImprimeTotalManual = False
                Case "Descontos Por Grupo e SubGrupo Agrupado"
                    ImprimeTotalMercadoria = True
                    ImprimeTotalManual = True
                    GruparPor = "subgrupo"
                Case "Descontos Por Grupo de Descontos Listagem"
                    ImprimeTotalMercadoria = True
                    ImprimeTotalManual = False
                Case "Descontos Por Grupo de Descontos Agrupado"
                    GruparPor = "desconto_grupo"
                    ImprimeTotalManual = True
                    ImprimeTotalMercadoria = True
            End Select

            ' i runs over data row handles. Group rows are reached only through
            ' GetParentRowHandle, so headers and totals are written when the first data row of a
            ' new group comes up.
            For i As Integer = 0 To grdViewRelatorio.DataRowCount - 1
                ' Group headers and group totals are produced only in the modes that set
                ' ImprimeTotalMercadoria.
                If ImprimeTotalMercadoria = True Then
                    rowGrupoN1 = grdViewRelatorio.GetParentRowHandle(i)
                    If grdViewRelatorio.IsGroupRow(rowGrupoN1) Then
                        ' Level 1 means the row sits in an inner group nested under an outer
                        ' group. Level 0 means there is a single grouping level.
                        nivelGrupo = grdViewRelatorio.GetRowLevel(rowGrupoN1)
                        Select Case nivelGrupo
                            Case 1
                                ' With two levels, rowGrupoN2 holds the outer group's handle and
                                ' grupoN1 holds its value. rowGrupoN1 and grupoN2 hold the inner
                                ' group's handle and value.
                                rowGrupoN2 = grdViewRelatorio.GetParentRowHandle(rowGrupoN1)
                                If grdViewRelatorio.IsGroupRow(rowGrupoN2) Then
                                    If grupoN1 <> grdViewRelatorio.GetGroupRowValue(rowGrupoN2) Then
                                        grupoN1 = grdViewRelatorio.GetGroupRowValue(rowGrupoN2)
                                        ' Group row handles are negative and -1 is the first group
                                        ' row. When the outer group is that first row, the header
                                        ' is written with no totals before it, because nothing has
                                        ' been added yet.
                                        If rowGrupoN2 <> -1 Then
                                            impressao &= "</linha_simples>" & vbNewLine
                                            impressao &= "<n>Total Subgrupo </n>" & vbNewLine
                                            impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2) & vbNewLine
                                            impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2) & vbNewLine
                                            impressao &= "</linha_simples>" & vbNewLine
                                            impressao &= "<n>Total Grupo </n>" & vbNewLine
                                            impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2) & vbNewLine
                                            impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2) & vbNewLine
                                            impressao &= "</linha_simples>" & vbNewLine
                                        End If
                                        impressao &= "</linha_dupla>" & vbNewLine
                                        impressao &= "<e>" & grupoN1 & "</e>" & vbNewLine
                                        impressao &= "</linha_dupla>" & vbNewLine
                                        ' Only the outer totals are reset here. The inner counters
                                        ' are reset when the inner header below is written.
                                        ' Setting the flag to False stops that header from
                                        ' printing the inner totals a second time, since they were
                                        ' just written above.
                                        subtotalGrupoN1 = 0
                                        totalGrupoN1 = 0
                                        ImprimeTotalSubgrupo = False
                                    Else
                                        ' The outer group is unchanged, so a change of inner group
                                        ' must print the closing inner totals by itself.
                                        ImprimeTotalSubgrupo = True
                                    End If
                                End If
                                If grdViewRelatorio.IsGroupRow(rowGrupoN1) Then
                                    If grupoN2 <> grdViewRelatorio.GetGroupRowValue(rowGrupoN1) Then
                                        grupoN2 = grdViewRelatorio.GetGroupRowValue(rowGrupoN1)
                                        ' -2 is the handle of the first inner group under the
                                        ' first outer group. No totals are pending there.
                                        If rowGrupoN1 <> -2 Then
                                            If ImprimeTotalSubgrupo Then
                                                impressao &= "</linha_simples>" & vbNewLine
                                                impressao &= "<n>Total Subgrupo </n>" & vbNewLine
                                                impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2) & vbNewLine
                                                impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2) & vbNewLine
                                                impressao &= "</linha_simples>" & vbNewLine
                                            End If
                                        End If
                                        ' The inner header is indented two spaces under the outer
                                        ' header. Its counters restart so the next totals cover
                                        ' only this subgroup.
                                        impressao &= Space(2) & "<e>" & grupoN2 & "</e>" & vbNewLine
                                        subtotalGrupoN2 = 0
                                        totalGrupoN2 = 0
                                    End If
                                End If
                            ' With a single grouping level a group change writes the previous
                            ' group's totals, then the header, and resets the counters. The totals
                            ' for the last group come after the loop.
                            Case 0
                                If grdViewRelatorio.IsGroupRow(rowGrupoN1) Then
                                    If grupoN1 <> grdViewRelatorio.GetGroupRowValue(rowGrupoN1) Then
                                        grupoN1 = grdViewRelatorio.GetGroupRowValue(rowGrupoN1)
                                        ' In the manual modes no group totals are printed at a
                                        ' change of group. Only the header is written.
                                        If rowGrupoN1 <> -1 AndAlso Not ImprimeTotalManual Then
                                            impressao &= "<n>Total Grupo </n>" & vbNewLine
                                            impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2) & vbNewLine
                                            impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2) & vbNewLine
                                            impressao &= "</linha_simples>" & vbNewLine
                                        End If
                                        impressao &= "</linha_dupla>" & vbNewLine
                                        impressao &= "<e>" & grupoN1 & "</e>" & vbNewLine
                                        impressao &= "</linha_dupla>" & vbNewLine
                                        subtotalGrupoN1 = 0
                                        ' subtotalGrupoN2 is cleared as well, so it never carries
                                        ' amounts across outer groups in this single-level case.
                                        subtotalGrupoN2 = 0
                                        totalGrupoN1 = 0
                                    End If
                                End If
                        End Select
                    End If
                End If

                ' Only handles that resolve to a DataRow produce output or change any total.
                If Not IsNothing(grdViewRelatorio.GetDataRow(i)) Then
                    ' Each row gives one line: the GruparPor value left-aligned in 24 characters,
                    ' then the manual discount right-aligned in the next 24. Only the subtotal
                    ' accumulators grow here, and totalGeral stays at zero. descontoGrupoItem is
                    ' cleared after every row, so each line shows only that row's desconto_manual.
                    If ImprimeTotalManual Then
                        descontoGrupoItem += CDec(grdViewRelatorio.GetRowCellValue(i, "desconto_manual"))
                        subtotalGeral += descontoGrupoItem
                        subtotalGrupoN1 += descontoGrupoItem
                        subtotalGrupoN2 += descontoGrupoItem
                        ' Example: a GruparPor value of 7 characters gives 17 spaces, and an
                        ' 8-character amount gives 16 more. That makes 7+17+16+8 = 48 characters.
                        ' Both parts are cut to 23 characters so the padding is never below 1.
                        colGrupoItem = 24 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, GruparPor)), 1, 23))
                        colGrupoItemSub = 24 - Len(Mid(utilitarios.FormataMoedaBrasil(descontoGrupoItem, True, 2), 1, 23))
                        grupoN2 = grdViewRelatorio.GetRowCellValue(i, GruparPor).ToString
                        If grupoN2 <> grdViewRelatorio.GetRowCellValue(i, GruparPor) Then
                            descontoGrupoItem = 0
                        End If
                        linhaItem = Mid(CStr(grdViewRelatorio.GetRowCellValue(i, GruparPor)), 1, 23) &
                                                     Space(colGrupoItem) & Space(colGrupoItemSub) &
                                                     Mid(utilitarios.FormataMoedaBrasil(descontoGrupoItem, True, 2), 1, 23) & vbNewLine
                        descontoGrupoItem = 0
                    Else
                        ' Each header label is right-aligned in a 12-character column, and four
                        ' columns make 48. For example, "Subtotal" (8 characters) gets 4 leading
                        ' spaces and "Acrescimo" (9) gets 3. The <n> tags around Total are not
                        ' counted in the width.
                        colGrupoItem = 12 - Len(Mid("Subtotal", 1, 11))
                        colGrupoItemSub = 12 - Len(Mid("Desconto", 1, 11))
                        colGrupoItemSubItem = 12 - Len(Mid("Acrescimo", 1, 11))
                        colGrupoTotalN1 = 12 - Len(Mid("Total", 1, 11))

                        cabecalhoItem = Space(colGrupoItem) & "Subtotal" &
                        Space(colGrupoItemSub) & "Desconto" &
                        Space(colGrupoItemSubItem) & "Acrescimo" &
                        Space(colGrupoTotalN1) & "<n>Total</n>" & vbNewLine

                        ' Each value is cut to 11 characters and padded to 12, so columns stay
                        ' aligned under the header. Subtotal and total are formatted as currency,
                        ' while desconto and acrescimo are printed as their raw string form.
                        colGrupoItem = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "subtotal")), True, 2), 1, 11))
                        colGrupoItemSub = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "desconto")), 1, 11))
                        colGrupoItemSubItem = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "acrescimo")), 1, 11))
                        colGrupoTotalN1 = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, 11))

                        ' A separator is placed before the first item only. Every item block
                        ' already ends with its own separator.
                        If i = 0 Then
                            impressao &= "</linha_simples>" & vbNewLine
                        End If

                        ' An item block has the bold product description, the column header, the
                        ' values line, an optional second header and values pair, and a closing
                        ' separator.
                        linhaItem = "<n>" & grdViewRelatorio.GetRowCellValue(i, "descricao_produto").ToString & "</n>" & vbNewLine
                        linhaItem &= cabecalhoItem
                        linhaItem &= Space(colGrupoItem) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "subtotal")), True, 2), 1, 11) &
                                               Space(colGrupoItemSub) & Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "desconto")), 1, 11) &
                                               Space(colGrupoItemSubItem) & Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "acrescimo")), 1, 11) &
                                               Space(colGrupoTotalN1) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, 11) & vbNewLine

                        ' Modes with group totals add a second row showing unit value, quantity,
                        ' unit and manual discount, in the same four 12-character columns. For
                        ' example, "V.Unitário" (10 characters) gets 2 spaces and "Desc.Manual"
                        ' (11) gets 1.
                        If ImprimeTotalMercadoria Then
                            colGrupoItem = 12 - Len(Mid("V.Unitário", 1, 11))
                            colGrupoItemSub = 12 - Len(Mid("Qtd.", 1, 11))
                            colGrupoItemSubItem = 12 - Len(Mid("Und.", 1, 11))
                            colGrupoTotalN1 = 12 - Len(Mid("Desc.Manual", 1, 11))
                            cabecalhoItem = Space(colGrupoItem) & "V.Unitário" &
                                  Space(colGrupoItemSub) & "Qtd." &
                                  Space(colGrupoItemSubItem) & "Und." &
                                  Space(colGrupoTotalN1) & "Desc.Manual" & vbNewLine

                            colGrupoItem = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor_unitario")), True, 2), 1, 11))
                            colGrupoItemSub = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "quantidade")), 1, 11))
                            colGrupoItemSubItem = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "unidade_venda")), 1, 11))
                            colGrupoTotalN1 = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "desconto_manual")), True, 2), 1, 11))

                            linhaItem &= cabecalhoItem
                            linhaItem &= Space(colGrupoItem) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor_unitario")), True, 2), 1, 11) &
                                               Space(colGrupoItemSub) & Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "quantidade")), 1, 11) &
                                               Space(colGrupoItemSubItem) & Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "unidade_venda")), 1, 11) &
                                               Space(colGrupoTotalN1) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "desconto_manual")), True, 2), 1, 11) & vbNewLine
                        End If
                        linhaItem &= "</linha_simples>" & vbNewLine

                        ' The row's subtotal and total are added to the general, outer-group and
                        ' inner-group accumulators. The group ones are cleared at each change of
                        ' group, so they cover only the current group.
                        subtotalGeral += CDec(grdViewRelatorio.GetRowCellValue(i, "subtotal"))
                        totalGeral += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                        subtotalGrupoN1 += CDec(grdViewRelatorio.GetRowCellValue(i, "subtotal"))
                        totalGrupoN1 += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                        subtotalGrupoN2 += CDec(grdViewRelatorio.GetRowCellValue(i, "subtotal"))
                        totalGrupoN2 += CDec(grdViewRelatorio.GetRowCellValue(i, "total"))
                    End If
                    ' In the manual modes this is the single line built above. Otherwise it is the
                    ' full item block.
                    impressao &= linhaItem
                End If
            Next i

            ' The loop prints totals only when a new group begins, so the last group's totals are
            ' written here. nivelGrupo keeps the level of the last group row seen, which decides
            ' whether an inner total is owed. It stays 0 if no row had a group parent.
            If ImprimeTotalMercadoria Then
                If nivelGrupo = 1 Then
                    impressao &= "</linha_simples>" & vbNewLine
                    impressao &= "<n>Total Subgrupo </n>" & vbNewLine
                    impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN2, True, 2) & vbNewLine
                    impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN2, True, 2) & vbNewLine
                    impressao &= "</linha_simples>" & vbNewLine
                End If
                ' The manual modes skip the outer total here too, matching their behaviour inside
                ' the loop.
                If Not ImprimeTotalManual Then
                    impressao &= "<n>Total Grupo </n>" & vbNewLine
                    impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(subtotalGrupoN1, True, 2) & vbNewLine
                    impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2), False, False)) & utilitarios.FormataMoedaBrasil(totalGrupoN1, True, 2) & vbNewLine
                    impressao &= "</linha_simples>" & vbNewLine
                End If
            End If


            impressao &= vbNewLine

            impressao &= "</linha_dupla>" & vbNewLine
            impressao &= "<n>Total Geral</n>" & vbNewLine
            ' Unlike the group totals, the grand total passes True as the third spacing argument
            ' and wraps the amount in <e>.
            impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(subtotalGeral, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(subtotalGeral, True, 2) & "</e>" & vbNewLine
            ' The discounted grand total is left out in the manual modes, where totalGeral is
            ' never added to.
            If Not ImprimeTotalManual Then
                impressao &= "<n>Total C/ Desc.</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total C/ Desc.", utilitarios.FormataMoedaBrasil(totalGeral, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalGeral, True, 2) & "</e>" & vbNewLine
            End If
            impressao &= "</linha_simples>" & vbNewLine
            impressao &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine


            ' The content list is replaced, not appended to, so only this report is printed by the
            ' call below.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(impressao))

            Call vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            ' Any failure while building or printing is logged through GravaErroGeral. If it
            ' happens before the print call, nothing is printed.
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a listing under the same "Descontos" header. It shows manager, operator, time,
    ''' opening number and value per row, grouped under date lines, followed by a grand total.
    ''' </summary>
    Public Sub GerarImpressaoTrocoExtra()
        Try
            Dim impressao As String = GeraCabecalhoRelatorio("Descontos", True)

            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim dados As String = ""
            Dim conteudo As String = ""
            Dim DataMovimentacao As Date
            Dim DataMovimentacaoCorrente As String = ""
            Dim hora As String = ""
            Dim espacoColunaTitulo As Integer = 0
            Dim espacoColunaDescricao As Integer = 0
            Dim espacoColunaHora As Integer = 0
            Dim espacoColunaFechamento As Integer = 0
            Dim espacoColunaValor As Integer = 0
            Dim totalGeral As Decimal = 0


            ' The columns are 12, 12, 6, 6 and 12 characters wide, 48 in all. In the header,
            ' "Fechamento" is cut to "Fecha". Its padding (1) and the value padding (7) are
            ' joined, so "Valor" ends at column 48: 12+12+6+5+8+5 = 48.
            espacoColunaTitulo = 12 - Len(Mid("Gerente", 1, 11))
            espacoColunaDescricao = 12 - Len(Mid("Operador", 1, 11))
            espacoColunaHora = 6 - Len(Mid("Hora", 1, 5))
            espacoColunaFechamento = 6 - Len(Mid("Fechamento", 1, 5))
            espacoColunaValor = 12 - Len(Mid("Valor", 1, 11))

            dados = "Gerente" & Space(espacoColunaTitulo) &
                    "Operador" & Space(espacoColunaDescricao) &
                    "Hora" & Space(espacoColunaHora) &
                    Mid("Fechamento", 1, 5) & Space(espacoColunaFechamento + espacoColunaValor) &
                    "Valor" & vbNewLine

            impressao &= dados

            'Ordena por data e hora crescente
            grdViewRelatorio.BeginSort()
            ' Clearing first leaves datahora as the only sort key. Row handle order then follows
            ' date and time, which the date-header check in the loop relies on.
            grdViewRelatorio.ClearSorting()
            grdViewRelatorio.Columns("datahora").SortOrder = ColumnSortOrder.Ascending
            grdViewRelatorio.EndSort()

            ' RowCount is used here, so the loop follows the rows in the view's new sorted order.
            For i As Integer = 0 To grdViewRelatorio.RowCount - 1
                DataMovimentacao = grdViewRelatorio.GetRowCellValue(i, "datahora")
                ' TimeOfDay.ToString gives a form such as "14:05:30". Mid(hora, 1, 5) keeps
                ' "14:05", which fills the 6-character time column with one leading space.
                hora = DataMovimentacao.TimeOfDay.ToString

                ' Manager and operator names are cut to 11 characters and left-aligned in 12. Time
                ' and opening number are right-aligned in 6, because their padding goes before the
                ' text. The value is right-aligned in 12.
                espacoColunaTitulo = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "nome_gerente")), 1, 11))
                espacoColunaDescricao = 12 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "nome_operador")), 1, 11))
                espacoColunaHora = 6 - Len(Mid(hora, 1, 5))
                espacoColunaFechamento = 6 - Len(Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "numero_abertura")), 1, 5))
                espacoColunaValor = 12 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor")), True, 2), 1, 11))

                conteudo = ""
                ' DataMovimentacaoCorrente starts empty, so the first row always gets a date line.
                ' Because rows are in ascending date order, each date heads a single block.
                If DataMovimentacaoCorrente <> DataMovimentacao.ToShortDateString Then
                    DataMovimentacaoCorrente = DataMovimentacao.ToShortDateString
                    conteudo = vbNewLine & "<n>" & DataMovimentacaoCorrente & "</n>" & vbNewLine
                End If

                conteudo &= Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "nome_gerente")), 1, 11) & Space(espacoColunaTitulo) &
                Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "nome_operador")), 1, 11) & Space(espacoColunaDescricao) &
                Space(espacoColunaHora) & Mid(hora, 1, 5) & Space(espacoColunaFechamento) &
                Mid(CStr(grdViewRelatorio.GetRowCellValue(i, "numero_abertura")), 1, 5) &
                Space(espacoColunaValor) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor")), True, 2), 1, 11) & vbNewLine

                impressao &= conteudo
                ' Every printed row adds its valor to the grand total printed after the loop.
                totalGeral += CDec(grdViewRelatorio.GetRowCellValue(i, "valor"))
            Next i

            ' The datahora sort is removed once the text is built, leaving the grid with no sort
            ' order.
            grdViewRelatorio.BeginSort()
            grdViewRelatorio.ClearSorting()
            grdViewRelatorio.EndSort()

            'Totalizador
            impressao &= vbNewLine
            ' The total label and the <e>-wrapped amount are laid out with the same spacing call
            ' as the discount report's grand total.
            impressao &= "<n>Total</n>" & Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total", utilitarios.FormataMoedaBrasil(totalGeral, True, 2), True, False)) & "<e>" & utilitarios.FormataMoedaBrasil(totalGeral, True, 2) & "</e>" & vbNewLine
            impressao &= "</linha_simples>" & vbNewLine
            impressao &= "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' The report replaces any earlier content and is sent to the non-fiscal printer in the
            ' same way as the discount report.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(impressao))

            Call vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)
        Catch ex As Exception
            Call funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub
End Class
