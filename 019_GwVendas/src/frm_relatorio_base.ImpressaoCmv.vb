' Builds a 48-column printout of sales total, cost and profit-or-loss per product from the rows of
' grdViewRelatorio, then sends it as one non-fiscal document through vendasFuncoes.Impressao. The
' text carries inline tags such as <n>, <e>, </linha_simples> and </linha_dupla>, which go to the
' printing layer as part of the text; column padding is worked out from the visible values only,
' never the tags. The text of cboSelecaoRelatorio picks one of two layouts. One is a flat product
' list with a single total. The other walks the grid's group rows to print group and subgroup
' headers, subtotals and a grand total. Any exception is handed to funcoesLocais.GravaErroGeral
' before anything is printed.
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CMV Venda"

    Public Sub GerarImpressaoCMV()
        Try
            Dim Conteudo As String
            ' The report header comes first; every later step only appends to Conteudo, so the
            ' order of the appends below is the order on paper.
            Conteudo = GeraCabecalhoRelatorio("CMV", True)

            ' The base column count is defaulted only when unset, but the printer width is always
            ' forced to 48, which every line below assumes: a 6-character lead plus three
            ' 14-character value columns.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim SomenteTotal As Boolean = False
            Dim LinhaImpressao As String = ""
            Dim LinhaImpressaoDados As String = ""

            Dim EspacoComeco1 As Integer = 0
            Dim EspacoComeco2 As Integer = 0
            Dim EspacoComeco5 As Integer = 0
            Dim EspacoComeco6 As Integer = 0

            Dim TotalVenda As Decimal
            Dim TotalCusto As Decimal
            Dim TotalLucroPrejuizo As Decimal
            Dim lcTotalVenda As Decimal
            Dim lcTotalCusto As Decimal
            Dim lcTotalLucroPrejuizo As Decimal

            Dim TotalVendaGrupo As Decimal
            Dim TotalCustoGrupo As Decimal
            Dim TotalLucroPrejuizoGrupo As Decimal


            Dim RowIndexLevel As Integer
            Dim RowIndexAnterior As Integer
            Dim GrupoAnterior As String = ""
            Dim SubGrupoAnterior As String = ""
            Dim PossuiTotalSubGrupo As Boolean = False

            ' Only the grouped caption sets SomenteTotal to True. Any other text, including an
            ' empty one, leaves it False and falls into the flat listing.
            Dim TipoSelecao As String = cboSelecaoRelatorio.Text
            Select Case TipoSelecao
                Case "Cmv listagem"
                    SomenteTotal = False
                Case "Cmv Por Grupo e SubGrupo listagem"
                    SomenteTotal = True
            End Select
            ' Right-aligns the column captions. Pads are 14-5=9, 15-5=10 and 14-7=7, so
            ' 5+9+5+10+5+7+7 gives exactly 48 characters.
            EspacoComeco1 = 14 - Len(Mid("Total", 1, 13))
            EspacoComeco2 = 15 - Len(Mid("Custo", 1, 14))
            EspacoComeco5 = 14 - Len(Mid("Líquido", 1, 13))
            LinhaImpressao = Space(5) + Space(EspacoComeco1) + Mid("Total", 1, 13) + Space(EspacoComeco2) + Mid("Custo", 1, 13) + Space(EspacoComeco5) + Mid("Líquido", 1, 13) + vbNewLine
            Conteudo = Conteudo & LinhaImpressao

            If SomenteTotal = False Then
                Conteudo = Conteudo + vbNewLine
                ' Flat mode treats handles 0 to RowCount-1 as plain data rows and reads the cells
                ' by field name.
                For l As Integer = 0 To grdViewRelatorio.RowCount - 1
                    ' Each formatted value is cut to 13 characters and left-padded to 14, so the
                    ' columns right-align and keep at least one space between them. For example, a
                    ' 9-character value gets 5 spaces in front.
                    EspacoComeco1 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "total")), True, 2), 1, 13))
                    EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "custo")), True, 2), 1, 13))
                    EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo")), True, 2), 1, 13))

                    ' The separator goes out once before the first product; after that, each
                    ' product closes with its own separator.
                    If l = 0 Then
                        Conteudo = Conteudo + "</linha_simples>" + vbNewLine
                    End If
                    ' The description is cut to 47 characters, one short of the 48-column width,
                    ' and is bolded and followed by a colon; the values go on the next line.
                    LinhaImpressaoDados = "<n>" + Mid(grdViewRelatorio.GetRowCellValue(l, "descricao_produto").ToString, 1, 47) + ":</n>" + vbNewLine
                    LinhaImpressaoDados += Space(6) + Space(EspacoComeco1) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "total")), True, 2), 1, 13) + Space(EspacoComeco2) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "custo")), True, 2), 1, 13) + Space(EspacoComeco5) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo")), True, 2), 1, 13) + vbNewLine
                    Conteudo += LinhaImpressaoDados + vbNewLine
                    Conteudo = Conteudo + "</linha_simples>" + vbNewLine

                    ' These running sums feed the closing Total line. A null cell makes CDec
                    ' throw, so the whole report drops into the Catch.
                    TotalVenda += CDec(grdViewRelatorio.GetRowCellValue(l, "total"))
                    TotalCusto += CDec(grdViewRelatorio.GetRowCellValue(l, "custo"))
                    TotalLucroPrejuizo += CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo"))
                Next
                ' "Total" is 5 characters plus 1 space, which matches the 6-space lead of the
                ' product lines, so the totals sit under the value columns.
                EspacoComeco1 = 6 - Len(Mid("Total", 1, 5))
                EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalVenda), True, 2), 1, 13))
                EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalCusto), True, 2), 1, 13))
                EspacoComeco6 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalLucroPrejuizo), True, 2), 1, 13))

                Conteudo += "<n>Total</n>" + Space(EspacoComeco1) + Space(EspacoComeco2) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalVenda), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco5) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalCusto), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco6) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalLucroPrejuizo), 1, 13)), True, 2) + "</n>" + vbNewLine
            Else
                ' Grouped mode walks data-row handles only. Group rows are reached through the
                ' parent of each data row, never visited directly.
                For l As Integer = 0 To grdViewRelatorio.DataRowCount - 1
                    ' The parent is the group row that directly holds data row l. With two
                    ' grouping levels that is the subgroup row (level 1); with one level it is the
                    ' group row (level 0).
                    RowIndexAnterior = grdViewRelatorio.GetParentRowHandle(l)

                    If grdViewRelatorio.IsGroupRow(RowIndexAnterior) Then

                        RowIndexLevel = grdViewRelatorio.GetRowLevel(RowIndexAnterior)

                        ' Prepares the closing line for the subgroup in progress from the running
                        ' totals gathered since the last reset. It is appended only when a group
                        ' or subgroup change is found below; otherwise the next row discards and
                        ' rebuilds it.
                        EspacoComeco1 = 6 - Len(Mid("Total", 1, 5))
                        EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalVenda), True, 2), 1, 13))
                        EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalCusto), True, 2), 1, 13))
                        EspacoComeco6 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalLucroPrejuizo), True, 2), 1, 13))
                        LinhaImpressaoDados = "<n>Total Subgrupo </n>" + SubGrupoAnterior + vbNewLine
                        LinhaImpressaoDados += Space(6) + Space(EspacoComeco2) +
                                        "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalVenda), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco5) +
                                        "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalCusto), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco6) +
                                        "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(TotalLucroPrejuizo), 1, 13)), True, 2) + "</n>" + vbNewLine

                        ' Level 1 means the data sits inside a subgroup, so the group is one level
                        ' further up.
                        If RowIndexLevel = 1 Then
                            Dim RowIndexParent As Integer
                            RowIndexParent = grdViewRelatorio.GetParentRowHandle(RowIndexAnterior)
                            If grdViewRelatorio.IsGroupRow(RowIndexParent) Then
                                ' This test runs for every data row, so headers and totals come
                                ' out only when the group value differs from the last one seen.
                                If GrupoAnterior <> grdViewRelatorio.GetGroupRowValue(RowIndexParent) Then
                                    GrupoAnterior = CStr(grdViewRelatorio.GetGroupRowValue(RowIndexParent))
                                    ' DevExpress gives group rows negative handles starting at -1,
                                    ' so for the first group row nothing has been gathered yet and
                                    ' no totals are flushed.
                                    If RowIndexParent <> -1 Then
                                        ' Closing the previous group: its last subgroup total is
                                        ' printed, folded into the group sums, and the group total
                                        ' is printed with N2, which follows the current culture
                                        ' rather than FormataMoedaBrasil.
                                        Conteudo += LinhaImpressaoDados

                                        TotalVendaGrupo += TotalVenda
                                        TotalCustoGrupo += TotalCusto
                                        TotalLucroPrejuizoGrupo += TotalLucroPrejuizo

                                        EspacoComeco2 = 14 - Len(Mid((TotalVendaGrupo).ToString("N2"), 1, 13))
                                        EspacoComeco5 = 14 - Len(Mid((TotalCustoGrupo).ToString("N2"), 1, 13))
                                        EspacoComeco6 = 14 - Len(Mid((TotalLucroPrejuizoGrupo).ToString("N2"), 1, 13))

                                        Conteudo = Conteudo + vbNewLine
                                        Conteudo += "</linha_simples>" + vbNewLine
                                        Conteudo += "<n>Total Grupo</n> " + vbNewLine
                                        Conteudo += Space(6) + Space(EspacoComeco2) + "<n>" + Mid((TotalVendaGrupo).ToString("N2"), 1, 13) + "</n>" + Space(EspacoComeco5) +
                                                "<n>" + Mid((TotalCustoGrupo).ToString("N2"), 1, 13) + "</n>" + Space(EspacoComeco6) +
                                                "<n>" + Mid((TotalLucroPrejuizoGrupo).ToString("N2"), 1, 13) + "</n>" + vbNewLine
                                        Conteudo = Conteudo + "</linha_simples>" + vbNewLine
                                    End If
                                    ' The group name is printed between double lines even for the
                                    ' first group, when no totals were flushed above.
                                    Conteudo = Conteudo + vbNewLine
                                    Conteudo += "</linha_dupla>" + vbNewLine
                                    Conteudo += "<e>" + GrupoAnterior + "</e>" + vbNewLine
                                    Conteudo += "</linha_dupla>" + vbNewLine

                                    ' Clearing SubGrupoAnterior forces the check below to print
                                    ' the new subgroup's header. Setting PossuiTotalSubGrupo to
                                    ' False keeps that check from appending the subgroup total a
                                    ' second time, since it was just appended above.
                                    PossuiTotalSubGrupo = False
                                    SubGrupoAnterior = ""
                                    TotalVendaGrupo = 0
                                    TotalCustoGrupo = 0
                                    TotalLucroPrejuizoGrupo = 0
                                Else
                                    ' Still in the same group, so a subgroup change below must
                                    ' close the previous subgroup first.
                                    PossuiTotalSubGrupo = True
                                End If
                            End If
                            If SubGrupoAnterior <> grdViewRelatorio.GetGroupRowValue(RowIndexAnterior) Then
                                SubGrupoAnterior = CStr(grdViewRelatorio.GetGroupRowValue(RowIndexAnterior))
                                ' For example, with subgroups X then Y in group A, the first row
                                ' of Y prints X's total, adds it into A's sums, then prints Y's
                                ' header.
                                If PossuiTotalSubGrupo Then
                                    TotalVendaGrupo += TotalVenda
                                    TotalCustoGrupo += TotalCusto
                                    TotalLucroPrejuizoGrupo += TotalLucroPrejuizo
                                    Conteudo = Conteudo + LinhaImpressaoDados
                                End If
                                Conteudo = Conteudo + vbNewLine
                                Conteudo = Conteudo + Space(2) + "<e>" + SubGrupoAnterior + "</e>" + vbNewLine
                                Conteudo = Conteudo + vbNewLine
                                ' The running totals restart for the new subgroup; the lc grand
                                ' totals are left untouched.
                                TotalVenda = 0
                                TotalCusto = 0
                                TotalLucroPrejuizo = 0
                            End If
                        ElseIf RowIndexLevel = 0 Then
                            ' With a single grouping level the parent is the group itself, and the
                            ' prepared subgroup line is reused under the group label.
                            If grdViewRelatorio.IsGroupRow(RowIndexAnterior) Then

                                If GrupoAnterior <> grdViewRelatorio.GetGroupRowValue(RowIndexAnterior) Then
                                    GrupoAnterior = CStr(grdViewRelatorio.GetGroupRowValue(RowIndexAnterior))
                                    If RowIndexAnterior <> -1 Then
                                        ' SubGrupoAnterior is never set on this path, so the
                                        ' relabelled line carries no name after the label.
                                        Conteudo += Replace(LinhaImpressaoDados, "<n>Total Subgrupo </n>", "<n>Total Grupo</n> ")
                                    End If
                                    Conteudo += vbNewLine
                                    Conteudo = Conteudo + "<e>" + GrupoAnterior + "</e>" + vbNewLine
                                    Conteudo = Conteudo + vbNewLine
                                    TotalVenda = 0
                                    TotalCusto = 0
                                    TotalLucroPrejuizo = 0
                                End If

                            End If
                        End If

                    End If
                    ' Lines and sums are produced only where GetDataRow returns a row; other
                    ' handles only drive the grouping logic above.
                    If Not IsNothing(grdViewRelatorio.GetDataRow(l)) Then

                        EspacoComeco1 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "total")), True, 2), 1, 13))
                        EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "custo")), True, 2), 1, 13))
                        EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo")), True, 2), 1, 13))
                        If l = 0 Then
                            Conteudo = Conteudo + "</linha_simples>" + vbNewLine
                        End If

                        ' Unlike the flat listing, the description has no trailing colon.
                        LinhaImpressaoDados = "<n>" + Mid(grdViewRelatorio.GetRowCellValue(l, "descricao_produto").ToString, 1, 47) + "</n>" + vbNewLine
                        LinhaImpressaoDados += Space(6) + Space(EspacoComeco1) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "total")), True, 2), 1, 13) + Space(EspacoComeco2) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "custo")), True, 2), 1, 13) + Space(EspacoComeco5) + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo")), True, 2), 1, 13) + vbNewLine
                        Conteudo += LinhaImpressaoDados + vbNewLine
                        Conteudo = Conteudo + "</linha_simples>" + vbNewLine

                        ' Each product adds into two sets of sums. The running set is reset at
                        ' every group or subgroup change; the lc set is never reset and holds the
                        ' grand total.
                        TotalVenda += CDec(grdViewRelatorio.GetRowCellValue(l, "total"))
                        TotalCusto += CDec(grdViewRelatorio.GetRowCellValue(l, "custo"))
                        TotalLucroPrejuizo += CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo"))

                        lcTotalVenda += CDec(grdViewRelatorio.GetRowCellValue(l, "total"))
                        lcTotalCusto += CDec(grdViewRelatorio.GetRowCellValue(l, "custo"))
                        lcTotalLucroPrejuizo += CDec(grdViewRelatorio.GetRowCellValue(l, "lucro_prejuizo"))
                    End If
                Next

                ' The last subgroup and group are never closed by a change inside the loop, so
                ' their totals are printed here without any condition.
                EspacoComeco1 = 6 - Len(Mid("Total", 1, 5))
                EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalVenda), True, 2), 1, 13))
                EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalCusto), True, 2), 1, 13))
                EspacoComeco6 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(TotalLucroPrejuizo), True, 2), 1, 13))

                Conteudo += "<n>Total Subgrupo </n>" + SubGrupoAnterior + vbNewLine
                Conteudo += Space(6) + Space(EspacoComeco2) + "<n>" + Mid(utilitarios.FormataMoedaBrasil(CDec(TotalVenda), True, 2), 1, 13) + "</n>" + Space(EspacoComeco5) + "<n>" + Mid(utilitarios.FormataMoedaBrasil(CDec(TotalCusto), True, 2), 1, 13) + "</n>" + Space(EspacoComeco6) + "<n>" + Mid(utilitarios.FormataMoedaBrasil(CDec(TotalLucroPrejuizo), True, 2), 1, 13) + "</n>" + vbNewLine

                ' Folds the last subgroup into its group's sums before the group total is printed,
                ' matching what a group change does inside the loop.
                TotalVendaGrupo += TotalVenda
                TotalCustoGrupo += TotalCusto
                TotalLucroPrejuizoGrupo += TotalLucroPrejuizo

                EspacoComeco2 = 14 - Len(Mid((TotalVendaGrupo).ToString("N2"), 1, 13))
                EspacoComeco5 = 14 - Len(Mid((TotalCustoGrupo).ToString("N2"), 1, 13))
                EspacoComeco6 = 14 - Len(Mid((TotalLucroPrejuizoGrupo).ToString("N2"), 1, 13))

                Conteudo = Conteudo + vbNewLine
                Conteudo += "</linha_simples>" + vbNewLine
                Conteudo += "<n>Total Grupo</n> " + vbNewLine
                Conteudo += Space(6) + Space(EspacoComeco2) + "<n>" + Mid((TotalVendaGrupo).ToString("N2"), 1, 13) + "</n>" + Space(EspacoComeco5) + "<n>" + Mid((TotalCustoGrupo).ToString("N2"), 1, 13) + "</n>" + Space(EspacoComeco6) + "<n>" + Mid((TotalLucroPrejuizoGrupo).ToString("N2"), 1, 13) + "</n>" + vbNewLine
                Conteudo = Conteudo + "</linha_simples>" + vbNewLine

                ' The grand total comes from the lc sums, which cover every printed product
                ' whatever its group.
                EspacoComeco1 = 6 - Len(Mid("Total Geral", 1, 5))
                EspacoComeco2 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(lcTotalVenda), True, 2), 1, 13))
                EspacoComeco5 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(lcTotalCusto), True, 2), 1, 13))
                EspacoComeco6 = 14 - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(lcTotalLucroPrejuizo), True, 2), 1, 13))

                Conteudo = Conteudo + vbNewLine
                Conteudo = Conteudo + "</linha_simples>" + vbNewLine
                Conteudo = Conteudo + "<e>Total Geral</e>" + vbNewLine
                Conteudo = Conteudo + vbNewLine
                Conteudo += Space(6) + Space(EspacoComeco2) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(lcTotalVenda), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco5) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(lcTotalCusto), 1, 13)), True, 2) + "</n>" + Space(EspacoComeco6) +
                    "<n>" + utilitarios.FormataMoedaBrasil(CDec(Mid(CStr(lcTotalLucroPrejuizo), 1, 13)), True, 2) + "</n>" + vbNewLine
            End If
            ' Both layouts end with a separator and the system version line.
            Conteudo = Conteudo + "</linha_simples>" + vbNewLine

            Conteudo = Conteudo + "<n>" + utilitarios.VersaoSistemaCompleto + "</n>" + vbNewLine
            ' Replacing the list drops anything queued before, so the printer gets only this
            ' report, as a single cls_impressao.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(Conteudo))
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, Nothing, "", 0)

        Catch ex As Exception
            ' Printing is the last step inside Try, so a failure anywhere before it is logged and
            ' nothing is printed.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

#End Region

End Class
