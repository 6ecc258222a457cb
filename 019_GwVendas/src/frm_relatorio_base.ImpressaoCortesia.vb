' Builds a plain-text courtesy report from the grouped rows of grdViewRelatorio and sends it to
' the printer as a non-fiscal document. GerarImpressaoCortesia walks the data rows in grid order.
' It reads each row's parent group rows to detect when a top-level or second-level group value
' changes. It writes group headers, date headers, per-day subtotals and per-group subtotals into
' one string with inline tags such as <n>, <e> and </linha_simples>. Running totals live in local
' variables, so each subtotal is written only when a later row shows a new date or group, and the
' last ones are flushed after the loop.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports MireVel.Constantes
Imports GwUtil
Imports CytaRio
Imports CytaRio.ClassesGridview
Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception is passed to funcoesLocais.GravaErroGeral and does not reach the caller; a
    ''' failure before ImprimeDocumentoNaoFiscal leaves nothing sent to the printer.
    ''' </summary>
    Public Sub GerarImpressaoCortesia()

        Try
            ' The report starts with the shared header for the title "Cortesia", and every later
            ' piece is appended to this one string.
            Dim strImprime As String = GeraCabecalhoRelatorio("Cortesia", True)

            ' A non-positive base width falls back to 48 columns, and the closing width is fixed
            ' at 48, which equals the sum of the four column widths used below (13 + 9 + 13 + 13).
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If

            impressor.Fechamento.QtdColunasImpressora = 48

            ' nvPai and nvGerenteBelnonexPai hold row handles of the immediate and top-level
            ' parent groups, while gerenteBelnonexPai and belnonexPai remember the last printed
            ' value of each so a header is written only on a change.
            Dim nvPai As Integer = 0
            Dim nvGerenteBelnonexPai As Integer = 0
            Dim rowLevel As Integer = 0
            Dim gerenteBelnonexPai As String = ""

            Dim belnonexPai As String = ""
            ' totalGerente, totalBelnonex, QTD and espacoCortesia are reused as space counts for
            ' column padding, not as sums.
            Dim QTD As Integer = 0
            Dim totalGerente As Integer = 0
            Dim totalBelnonex As Integer = 0
            Dim espacoCortesia As Integer = 0
            Dim datahora As Date = Nothing
            Dim dataAtual As String = ""
            Dim horaAtual As String = ""
            Dim strTotalDia As String = ""
            Dim strLinha As String = ""
            ' totalDia sums valor_cortesia for the current date, totalTipo sums total for the
            ' current top-level group, and totalGeral collects each finished totalTipo.
            Dim totalDia As Decimal = 0
            Dim totalTipo As Decimal = 0
            Dim totalGeral As Decimal = 0

            ' Each header cell is cut to its width minus one and padded with width minus length:
            ' "Nº Pedido" (9 chars) gets 13 - 9 = 4 spaces after it, "Hora" 9 - 4 = 5 before it,
            ' "Total" 13 - 5 = 8 and "Cortesia" 13 - 8 = 5, giving a 48-character line.
            totalGerente = (13 - Len(Mid("Nº Pedido", 1, 12)))
            totalBelnonex = (9 - Len(Mid("Hora", 1, 8)))
            QTD = (13 - Len(Mid("Total", 1, 12)))
            espacoCortesia = (13 - Len(Mid("Cortesia", 1, 12)))
            strTotalDia = "Nº Pedido" & Space(totalGerente) & Space(totalBelnonex) & "Hora" & Space(QTD) & "Total" & Space(espacoCortesia) & "Cortesia" & vbNewLine

            strImprime = strImprime & strTotalDia

            ' Only data rows are indexed, and group rows are reached through GetParentRowHandle of
            ' each data row.
            For i As Integer = 0 To (grdViewRelatorio.DataRowCount - 1) 'colocado o menos um para não dar -1

                nvPai = grdViewRelatorio.GetParentRowHandle(i)
                ' rowLevel changes only when the parent is a group row; otherwise it keeps the
                ' value from the previous row.
                If grdViewRelatorio.IsGroupRow(nvPai) Then
                    rowLevel = grdViewRelatorio.GetRowLevel(nvPai)
                End If

                ' Level 1 means the row sits under a second-level group, so the top-level group is
                ' the parent's parent.
                If rowLevel = 1 Then
                    nvGerenteBelnonexPai = grdViewRelatorio.GetParentRowHandle(nvPai)

                    If grdViewRelatorio.IsGroupRow(nvGerenteBelnonexPai) Then
                        ' A new top-level value closes the previous group. The pending day total
                        ' is printed first, then the group total. totalTipo is then moved into
                        ' totalGeral, and the new group name is printed.
                        If gerenteBelnonexPai <> grdViewRelatorio.GetGroupRowValue(nvGerenteBelnonexPai).ToString Then
                            ' The nonzero checks keep empty subtotals from being printed, for
                            ' example before the first group, when nothing has been summed yet.
                            If totalDia <> 0 Then
                                totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total dia", utilitarios.FormataMoedaBrasil(totalDia, True, 2), False, False)
                                strImprime = strImprime & vbNewLine & "<n>" & Mid("Total dia", 1, 9) & "</n>" & Space(totalGerente) & "<n>" & utilitarios.FormataMoedaBrasil(totalDia, True, 2) & "</n>" & vbNewLine
                                ' Resetting totalDia here stops the date-change check further down
                                ' from printing the same day total a second time.
                                totalDia = 0
                            End If
                            If totalTipo <> 0 Then
                                totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total cliente",
                                                                                       utilitarios.FormataMoedaBrasil(totalTipo, True, 2),
                                                                                       True, False)
                                strImprime = strImprime & vbNewLine
                                strImprime = strImprime & "</linha_simples>" & vbNewLine
                                strImprime = strImprime & "<n>" & "Total cliente" & "</n>" & Space(totalGerente) & "<e>" & utilitarios.FormataMoedaBrasil(totalTipo, True, 2) & "</e>" & vbNewLine
                                strImprime = strImprime & "</linha_simples>" & vbNewLine
                            End If
                            totalGeral = totalGeral + totalTipo
                            totalTipo = 0
                            gerenteBelnonexPai = grdViewRelatorio.GetGroupRowValue(nvGerenteBelnonexPai).ToString
                            strImprime = strImprime & vbNewLine
                            strImprime &= "<e>" & gerenteBelnonexPai & "</e>" & vbNewLine
                        End If
                    End If

                    ' The second-level header is printed whenever its value changes, even while
                    ' the top-level group stays the same.
                    If grdViewRelatorio.IsGroupRow(nvPai) Then
                        If belnonexPai <> grdViewRelatorio.GetGroupRowValue(nvPai).ToString Then
                            belnonexPai = grdViewRelatorio.GetGroupRowValue(nvPai).ToString
                            strImprime &= "<e>" & belnonexPai & "</e>" & vbNewLine
                        End If
                    End If
                ElseIf rowLevel = 0 Then

                    ' Level 0 means the parent is itself the top-level group, and the same closing
                    ' sequence runs when its value changes.
                    If grdViewRelatorio.IsGroupRow(nvPai) Then
                        'totaliza  por gerente
                        If gerenteBelnonexPai <> grdViewRelatorio.GetGroupRowValue(nvPai).ToString Then

                            If IsNumeric(totalDia) Then
                                If totalDia <> 0 Then
                                    totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total dia",
                                                                                       utilitarios.FormataMoedaBrasil(totalDia, True, 2),
                                                                                       False, False)
                                    strImprime = strImprime & vbNewLine
                                    strImprime = strImprime & "<n>" & Mid("Total dia", 1, 9) & "</n>" & Space(totalGerente) & "<n>" & utilitarios.FormataMoedaBrasil(totalDia, True, 2) & "</n>" & vbNewLine
                                    totalDia = 0
                                End If
                            End If

                            'imprime o total por Gerente
                            If totalTipo <> 0 Then

                                totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total cliente",
                                                                                       utilitarios.FormataMoedaBrasil(totalTipo, True, 2),
                                                                                       True, False)

                                strImprime = strImprime & vbNewLine
                                strImprime = strImprime & "</linha_simples>" & vbNewLine

                                strImprime = strImprime & "<n>" & "Total cliente" & "</n>" & Space(totalGerente) & "<e>" & utilitarios.FormataMoedaBrasil(totalTipo, True, 2) & "</e>" & vbNewLine
                                strImprime = strImprime & "</linha_simples>" & vbNewLine

                            End If

                            strImprime = strImprime & vbNewLine
                            gerenteBelnonexPai = grdViewRelatorio.GetGroupRowValue(nvPai).ToString
                            strImprime = strImprime & "<e>" & gerenteBelnonexPai & "</e>" & vbNewLine

                            totalGeral = totalGeral + totalTipo
                            totalTipo = 0
                        End If
                    End If
                End If


                ' Rows for which GetDataRow returns no DataRow produce no output line and add
                ' nothing to the totals.
                If IsNothing(grdViewRelatorio.GetDataRow(i)) = False Then
                    'linha com dados
                    datahora = CType(grdViewRelatorio.GetRowCellValue(i, "datahora").ToString, Date)

                    If gerenteBelnonexPai = grdViewRelatorio.GetGroupRowValue(nvGerenteBelnonexPai) Then

                        ' When this row's date differs from the last printed date and the day has
                        ' a nonzero sum, the previous day's total is written before the new date
                        ' header.
                        If totalDia <> 0 Then
                            If dataAtual <> datahora.Date.ToShortDateString Then

                                totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total dia",
                                                                                       utilitarios.FormataMoedaBrasil(totalDia, True, 2),
                                                                                       False, False)


                                strImprime = strImprime & vbNewLine
                                strImprime = strImprime & "<n>" & Mid("Total dia", 1, 9) & "</n>" & Space(totalGerente) & "<n>" & utilitarios.FormataMoedaBrasil(totalDia, True, 2) & "</n>" & vbNewLine
                            End If
                        End If
                    End If

                    'monta data
                    If dataAtual <> datahora.Date.ToShortDateString Then
                        ' A new date opens a block and restarts totalDia at zero; dates are
                        ' compared as short date strings, so rows are split by calendar day.
                        dataAtual = datahora.Date.ToShortDateString

                        strImprime = strImprime & vbNewLine
                        strImprime = strImprime & "<n>" & dataAtual & "</n>" & vbNewLine

                        totalDia = 0
                    End If

                    ' TimeOfDay.ToString gives hh:mm:ss first, and Mid keeps at most 8 characters,
                    ' so any fractional seconds are dropped.
                    horaAtual = datahora.TimeOfDay.ToString

                    ' The data line uses the header's widths. The order number is cut to 12
                    ' characters and left-aligned in 13, so "12345" gets 8 spaces. The time is
                    ' right-aligned in 9, with one space before "14:05:30". Total and
                    ' valor_cortesia are formatted as Brazilian currency, cut to 12 and
                    ' right-aligned in 13.
                    totalGerente = (13 - Len(Mid(grdViewRelatorio.GetRowCellValue(i, "numero_pedido"), 1, 12)))
                    totalBelnonex = (9 - Len(Mid(horaAtual, 1, 8)))
                    QTD = (13 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, 12)))
                    espacoCortesia = (13 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor_cortesia")), True, 2), 1, 12)))
                    strLinha = Mid(grdViewRelatorio.GetRowCellValue(i, "numero_pedido"), 1, 12) & Space(totalGerente) & Space(totalBelnonex) & Mid(horaAtual, 1, 8) & Space(QTD) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "total")), True, 2), 1, 12) & Space(espacoCortesia) & Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(i, "valor_cortesia")), True, 2), 1, 12)
                    strImprime = strImprime & strLinha & vbNewLine

                    ' The day subtotal adds the courtesy value while the group subtotal adds the
                    ' order total, so the two measure different columns.
                    totalDia = totalDia + CType(grdViewRelatorio.GetRowCellValue(i, "valor_cortesia"), Decimal)
                    totalTipo = totalTipo + CType(grdViewRelatorio.GetRowCellValue(i, "total"), Decimal)

                End If
            Next
            ' After the loop the last day and group totals are printed without the nonzero checks,
            ' so they appear even when zero or when the grid has no rows.
            totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total dia", utilitarios.FormataMoedaBrasil(totalDia, True, 2), False, False)

            strImprime = strImprime & vbNewLine
            strImprime = strImprime & "<n>" & Mid("Total dia", 1, 9) & "</n>" & Space(totalGerente) & "<n>" & utilitarios.FormataMoedaBrasil(totalDia, True, 2) & "</n>" & vbNewLine

            'imprime o total por Gerente
            totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total cliente",
                                                       utilitarios.FormataMoedaBrasil(totalTipo, True, 2), True, False)

            strImprime = strImprime & vbNewLine
            strImprime = strImprime & "</linha_simples>" & vbNewLine

            strImprime = strImprime & "<n>" & "Total cliente" & "</n>" & Space(totalGerente) & "<e>" & utilitarios.FormataMoedaBrasil(totalTipo, True, 2) & "</e>" & vbNewLine
            strImprime = strImprime & "</linha_simples>" & vbNewLine

            strImprime = strImprime & vbNewLine
            ' The final group's totalTipo is added here because no later group change will move it
            ' into totalGeral.
            totalGeral = totalGeral + totalTipo

            totalGerente = impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta("Total geral", utilitarios.FormataMoedaBrasil(totalGeral, True, 2), True, False)

            strImprime = strImprime & vbNewLine
            strImprime = strImprime & "<n>" & "Total Geral" & "</n>" & Space(totalGerente) & "<e>" & utilitarios.FormataMoedaBrasil(totalGeral, True, 2) & "</e>" & vbNewLine

            strImprime = strImprime & vbNewLine
            strImprime = strImprime & "</linha_simples>" & vbNewLine
            ' The report ends with the full system version string.
            strImprime = strImprime & "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbNewLine

            ' Conteudo is replaced by a fresh list, so content left from an earlier print is
            ' discarded and only this report is sent.
            vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(strImprime))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, 0, "", 0)

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try

    End Sub

End Class
