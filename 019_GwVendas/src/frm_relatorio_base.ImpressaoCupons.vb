' Builds the text of two printed reports, cupons and penduras, from the rows currently shown in
' grdViewRelatorio and sends it to the non-fiscal printer. Each method starts from the header
' returned by GeraCabecalhoRelatorio and picks column widths and field names from the entry chosen
' in cboSelecaoRelatorio. It then writes a column-title row and walks the grid rows, appending one
' fixed-width line per data row. When grouping applies, it also adds group headings and subtotals
' each time the group value changes. The finished string replaces vendasFuncoes.Impressao.Conteudo
' before ImprimeDocumentoNaoFiscal is called, and an exception anywhere is logged instead of
' printed.
Imports TorvaBex

Partial Public Class frm_relatorio_base
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints the cupons listing: order number, date-time and amount per row, optional per-group
    ''' subtotals, then a grand total and the system version line.
    ''' </summary>
    Public Sub GerarImpressaoCupons()
        Try
            Dim ImpressaoCompleta As String
            ImpressaoCompleta = GeraCabecalhoRelatorio("Cupons", True)

            ' Column widths below add up to 48 characters, so the base width falls back to 48 when
            ' unset and the closing-section width is always forced to 48.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 48
            Dim TextoRodape$ = ""
            Dim FechamentoCaixa As Boolean = False
            ' Arrays have upper bound 4; this report uses slots 0 to 2 for order number, date-time
            ' and amount, and espacos(3) holds half of the header's date gap.
            Dim espacos(4) As Integer
            Dim colunas(4) As Integer
            Dim TamColunas(4) As Integer
            Dim vCampos(4) As String
            Dim TotalGeral As Decimal = 0
            Dim totaldia As Decimal = 0
            Dim totalfechamento As Decimal = 0
            Dim vColunas As String = ""
            Dim TextoCupom As String = ""
            Dim Parent As Integer
            Dim PParent As Integer
            Dim Flag As String = ""
            Dim caixa As String = ""
            Dim nivel As Integer = 0


            ' Every listed report uses the same fields and widths; they differ only in whether
            ' grouping is printed and in the word put before each group heading. A selection not
            ' listed leaves all widths at 0, so the title labels are cut to empty strings.
            Select Case cboSelecaoRelatorio.Text
                Case "Cupons Listagem"
                    TextoRodape = "Nº Pedido"
                    FechamentoCaixa = False
                    vColunas = ""
                    ' colunas is the width of each slot and TamColunas the most text kept in it;
                    ' each slot is one wider than its text limit, so padding is never negative and
                    ' at least one space separates columns. 13 + 21 + 14 = 48.
                    colunas(0) = 13
                    colunas(1) = 21
                    colunas(2) = 14
                    TamColunas(0) = 12
                    TamColunas(1) = 20
                    TamColunas(2) = 13
                    vCampos(0) = "numero_pedido"
                    vCampos(1) = "datahora"
                    vCampos(2) = "valor"
                Case "Cupons Por Nº Fechamento"
                    TextoRodape = "Nº Pedido"
                    FechamentoCaixa = True
                    vColunas = "Fechamento "
                    colunas(0) = 13
                    colunas(1) = 21
                    colunas(2) = 14
                    TamColunas(0) = 12
                    TamColunas(1) = 20
                    TamColunas(2) = 13
                    vCampos(0) = "numero_pedido"
                    vCampos(1) = "datahora"
                    vCampos(2) = "valor"
                Case "Cupons Por Nº Caixa"
                    TextoRodape = "Nº Pedido"
                    FechamentoCaixa = True
                    vColunas = "Caixa "
                    colunas(0) = 13
                    colunas(1) = 21
                    colunas(2) = 14
                    TamColunas(0) = 12
                    TamColunas(1) = 20
                    TamColunas(2) = 13
                    vCampos(0) = "numero_pedido"
                    vCampos(1) = "datahora"
                    vCampos(2) = "valor"
                Case "Cupons Excluídos Listagem"
                    TextoRodape = "Nº Pedido"
                    FechamentoCaixa = False
                    colunas(0) = 13
                    colunas(1) = 21
                    colunas(2) = 14
                    TamColunas(0) = 12
                    TamColunas(1) = 20
                    TamColunas(2) = 13
                    vCampos(0) = "numero_pedido"
                    vCampos(1) = "datahora"
                    vCampos(2) = "valor"
            End Select

            ' Padding is slot width minus the trimmed label length: "Nº Pedido" has 9 characters,
            ' so 13 - 9 = 4; "Data Hora" gives 21 - 9 = 12; "Líquido" gives 14 - 7 = 7.
            espacos(0) = colunas(0) - Len(Mid(TextoRodape, 1, TamColunas(0)))
            espacos(1) = colunas(1) - Len(Mid("Data Hora", 1, TamColunas(1)))
            espacos(2) = colunas(2) - Len(Mid("Líquido", 1, TamColunas(2)))

            ' The date gap is split in half to centre the "Data Hora" title: 12 / 2 = 6 spaces on
            ' each side, giving 9 + 4 + 6 + 9 + 6 + 7 + 7 = 48 characters.
            espacos(3) = espacos(1) / 2

            TextoCupom = Mid(TextoRodape, 1, TamColunas(0)) _
             + Space(espacos(0)) _
             + Space(espacos(3)) _
             + Mid("Data Hora", 1, TamColunas(1)) _
             + Space(espacos(3)) _
             + Space(espacos(2)) _
             + Mid("Líquido", 1, TamColunas(2)) & vbCrLf
            ' The title row already ends in a line break; the extra one leaves a blank line before
            ' the first data row.
            ImpressaoCompleta = ImpressaoCompleta _
            + TextoCupom & vbCrLf

            ' Walks only data row handles (0 to DataRowCount - 1); group rows are reached through
            ' GetParentRowHandle, not by the loop.
            For Item = 0 To grdViewRelatorio.DataRowCount - 1

                ' Grouping is read from the grid's own group rows, so the headings follow however
                ' the view is currently grouped.
                If FechamentoCaixa Then
                    Parent = grdViewRelatorio.GetParentRowHandle(Item)
                    If grdViewRelatorio.IsGroupRow(Parent) Then
                        ' nivel is only updated when the parent is a group row, so an ungrouped
                        ' row keeps the level found for the row before it.
                        nivel = grdViewRelatorio.GetRowLevel(Parent)
                    End If
                    ' With two grouping levels, the outer value goes into Flag and the inner into
                    ' caixa; this branch writes nothing itself, so nested groups print no headings
                    ' or subtotals here.
                    If nivel = 1 Then
                        PParent = grdViewRelatorio.GetParentRowHandle(Parent)
                        If grdViewRelatorio.IsGroupRow(PParent) Then
                            If Flag <> grdViewRelatorio.GetGroupRowValue(PParent).ToString Then
                                Flag = grdViewRelatorio.GetGroupRowValue(PParent).ToString
                            End If
                            If caixa <> grdViewRelatorio.GetGroupRowValue(Parent).ToString() Then
                                caixa = grdViewRelatorio.GetGroupRowValue(Parent).ToString()
                            End If
                        End If
                    ElseIf nivel = 0 Then
                        ' Single-level grouping: a change of group value closes the previous
                        ' group's subtotal and opens a heading for the new one.
                        If grdViewRelatorio.IsGroupRow(Parent) Then
                            If Flag <> grdViewRelatorio.GetGroupRowValue(Parent).ToString Then
                                Flag = grdViewRelatorio.GetGroupRowValue(Parent).ToString
                                ' The subtotal is skipped when the parent is handle -1, the grid's
                                ' first group row, so no subtotal is written before any row has
                                ' been summed.
                                If Parent <> -1 Then
                                    ImpressaoCompleta = ImpressaoCompleta _
                                                & vbCrLf
                                    ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_simples>" & vbCrLf
                                    ' The gap between "Total" and the amount comes from
                                    ' ObterEspacamentoEsquerdaCaixaAlta, so it depends on that
                                    ' method's alignment rules, not on the column arrays.
                                    ImpressaoCompleta = ImpressaoCompleta _
               & "<n>" & "Total" & "</n>" _
                + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta(
                                "Total", utilitarios.FormataMoedaBrasil(totalfechamento, True, 2), False, False)) + "<n>" _
               + utilitarios.FormataMoedaBrasil(totalfechamento, True, 2) & "</n>" & vbCrLf
                                    ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_simples>" & vbCrLf
                                    ImpressaoCompleta = ImpressaoCompleta _
                                                & vbCrLf
                                End If
                                ' The heading is the prefix from the selected report ("Fechamento
                                ' " or "Caixa ") followed by the group value.
                                ImpressaoCompleta = ImpressaoCompleta _
                                & "<e>" & vColunas & Flag & "</e>" & vbCrLf
                                ' Reset after the subtotal is written so the new group starts from
                                ' zero; the current row is added further down.
                                totalfechamento = 0
                            End If
                        End If
                    End If
                End If

                ' Rows for which GetDataRow returns Nothing are neither printed nor counted in any
                ' total.
                If Not IsNothing(grdViewRelatorio.GetDataRow(Item)) Then
                    ' Order number and date are left-aligned with padding after them; the amount's
                    ' padding goes before it, so amounts are right-aligned at column 48.
                    espacos(0) = colunas(0) - Len(Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(0).ToString), 1, TamColunas(0)))
                    espacos(1) = colunas(1) - Len(Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(1).ToString), 1, TamColunas(1)))
                    espacos(2) = colunas(2) - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2).ToString)), True, 2), 1, TamColunas(2)))

                    TextoCupom = Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(0)), 1, TamColunas(0)) _
                             + Space(espacos(0)) _
                             + Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(1)), 1, TamColunas(1)) _
                             + Space(espacos(1)) _
                             + Space(espacos(2)) _
                             + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2))), True, 2), 1, TamColunas(2)) & vbCrLf
                    ImpressaoCompleta = ImpressaoCompleta _
                     + TextoCupom
                    ' The same cell value feeds every running total; a value CDec cannot convert
                    ' raises an exception, which ends in the Catch and nothing is printed.
                    TotalGeral = TotalGeral +
                        CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2)))
                    totaldia = totaldia +
                        CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2)))
                    totalfechamento = totalfechamento +
                        CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2)))
                End If
            Next

            ' The loop only writes a subtotal when the next group starts, so the last group's
            ' subtotal is added here after the loop.
            If FechamentoCaixa Then
                ImpressaoCompleta = ImpressaoCompleta _
                & vbCrLf
                ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_simples>" & vbCrLf
                ImpressaoCompleta = ImpressaoCompleta _
               & "<n>" & "Total" & "</n>" _
                + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta(
                                "Total", utilitarios.FormataMoedaBrasil(totalfechamento, True, 2), False, False)) & "<n>" _
               + utilitarios.FormataMoedaBrasil(totalfechamento, True, 2) & "</n>" & vbCrLf
                ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_simples>" & vbCrLf
                ImpressaoCompleta = ImpressaoCompleta _
                & vbCrLf
            End If

            ' The grand total is written for every report, grouped or not, and covers every
            ' counted row.
            ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_dupla>" & vbCrLf
            ImpressaoCompleta = ImpressaoCompleta _
              & "<n>" & "Total Geral" & "</n>" _
          + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta(
                          "Total Geral", utilitarios.FormataMoedaBrasil(TotalGeral, True, 2), True, False)) & "<e>" _
         + utilitarios.FormataMoedaBrasil(TotalGeral, True, 2) & "</e>" & vbCrLf

            ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_dupla>" & vbCrLf
            ImpressaoCompleta = ImpressaoCompleta _
               & "</linha_simples>" & vbCrLf
            ' The system version closes the text as the last line.
            ImpressaoCompleta = ImpressaoCompleta _
               & "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf

            ' A new list replaces earlier content, so only this report's text is sent to the
            ' printer.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)()
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(ImpressaoCompleta))

            ' Printing happens only after the whole text is built; an exception before this point
            ' means nothing is printed.
            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.NOVO, "", 0)
        Catch ex As Exception
            ' Errors are logged and not rethrown, so the caller never sees a failure from this
            ' method.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the penduras report: date, previous balance, pendura amount and current balance per
    ''' row, group headings and subtotals of the pendura amount, then the grand total.
    ''' </summary>
    Public Sub GerarImpressaoPenduras()
        Try
            Dim impressaorelatorio As String
            impressaorelatorio = GeraCabecalhoRelatorio("Penduras", True)

            ' As in the cupons report, four 12-character columns fill 48 characters, so both
            ' widths are set to 48.
            If impressor.QtdColunasBase <= 0 Then
                impressor.QtdColunasBase = 48
            End If
            impressor.Fechamento.QtdColunasImpressora = 48

            Dim TextoRodape$ = ""
            Dim linha$ = ""
            Dim FechamentoCaixa As Boolean = False
            Dim parent As Integer
            Dim pparent As Integer
            Dim nivel As Integer = 0
            Dim FlagParent As String = ""
            Dim Flagpparent As String = ""
            Dim espacos(4) As Integer
            Dim colunas(4) As Integer
            Dim TamColunas(4) As Integer
            Dim vCampos(4) As String
            Dim TextoCupom As String = ""
            Dim totalpendura As Decimal = 0
            Dim totalgeral As Decimal = 0



            ' Every listed report sets the same fields and widths and always turns grouping on;
            ' only the rows in the grid differ between them.
            Select Case cboSelecaoRelatorio.Text
                Case "Penduras Realizadas"
                    FechamentoCaixa = True
                    ' 4 × 12 = 48; each text limit of 11 is one less than its column, so at least
                    ' one space of padding is kept.
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Penduras Saldo Devedor"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Penduras com Crédito"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Extrato por Cliente"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Acertos de Saldo"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Débitos Manuais"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
                Case "Crédito Realizados"
                    FechamentoCaixa = True
                    colunas(0) = 12
                    colunas(1) = 12
                    colunas(2) = 12
                    colunas(3) = 12
                    TamColunas(0) = 11
                    TamColunas(1) = 11
                    TamColunas(2) = 11
                    TamColunas(3) = 11
                    vCampos(0) = "datahora"
                    vCampos(1) = "saldo_anterior"
                    vCampos(2) = "valor_pendura"
                    vCampos(3) = "saldo"
            End Select

            ' Title padding: "Data" 12 - 4 = 8, "Anterior" 12 - 8 = 4, "Pendura" 12 - 7 = 5,
            ' "Atual" 12 - 5 = 7.
            espacos(0) = colunas(0) - Len(Mid("Data", 1, TamColunas(0)))
            espacos(1) = colunas(1) - Len(Mid("Anterior", 1, TamColunas(1)))
            espacos(2) = colunas(2) - Len(Mid("Pendura", 1, TamColunas(2)))
            espacos(3) = colunas(3) - Len(Mid("Atual", 1, TamColunas(3)))

            ' "Data" is left-aligned with its padding after it; the three balance titles are
            ' right-aligned, each with its padding before it.
            TextoCupom = Mid("Data", 1, TamColunas(0)) _
            + Space(espacos(0)) _
            + Space(espacos(1)) _
            + Mid("Anterior", 1, TamColunas(1)) _
            + Space(espacos(2)) _
            + Mid("Pendura", 1, TamColunas(2)) _
            + Space(espacos(3)) _
            + Mid("Atual", 1, TamColunas(3)) & vbCrLf

            impressaorelatorio = impressaorelatorio _
            + TextoCupom & vbCrLf

            ' Unlike the cupons report, this loops up to RowCount; the GetRow check below skips
            ' handles with no row object.
            For Item = 0 To grdViewRelatorio.RowCount - 1

                If FechamentoCaixa Then
                    parent = grdViewRelatorio.GetParentRowHandle(Item)
                    If grdViewRelatorio.IsGroupRow(parent) Then
                        nivel = grdViewRelatorio.GetRowLevel(parent)
                    End If
                    ' Two grouping levels: the outer group value gets a heading, and the inner
                    ' value gets its own heading indented by two spaces; no subtotal is written at
                    ' this level.
                    If nivel = 1 Then
                        pparent = grdViewRelatorio.GetParentRowHandle(parent)
                        If grdViewRelatorio.IsGroupRow(parent) Then
                            If FlagParent <> grdViewRelatorio.GetGroupRowValue(pparent).ToString Then
                                FlagParent = grdViewRelatorio.GetGroupRowValue(pparent).ToString
                                ' A blank line separates a new outer heading from what came
                                ' before, except when the parent handle is -1.
                                If parent <> -1 Then
                                    impressaorelatorio = impressaorelatorio _
                                                & vbCrLf
                                End If
                                impressaorelatorio = impressaorelatorio _
                                & "<e>" & FlagParent & "</e>" & vbCrLf
                            End If
                        End If
                        ' The inner heading is written whenever the inner group value changes,
                        ' even when the outer value stays the same.
                        If Flagpparent <> grdViewRelatorio.GetGroupRowValue(parent).ToString Then
                            Flagpparent = grdViewRelatorio.GetGroupRowValue(parent).ToString
                            impressaorelatorio = impressaorelatorio _
                             & Space(2) & "<e>" & Flagpparent & "</e>" & vbCrLf
                        End If
                    ElseIf nivel = 0 Then
                        ' With one grouping level, a change of value writes the previous group's
                        ' "Total Pendura" and then the new heading.
                        If grdViewRelatorio.IsGroupRow(parent) Then
                            If FlagParent <> grdViewRelatorio.GetGroupRowValue(parent).ToString Then
                                FlagParent = grdViewRelatorio.GetGroupRowValue(parent).ToString
                                If parent <> -1 Then
                                    ' The label slot is 14 and the amount slot 22, so with a
                                    ' 9-character amount: 14 - 13 = 1 space, 22 - 9 = 13 spaces,
                                    ' then 12 trailing spaces; 13 + 1 + 13 + 9 + 12 = 48, which
                                    ' ends the amount at column 36, under the "Pendura" title.
                                    espacos(0) = 14 _
                                                - Len(Mid("Total Pendura", 1, 13))
                                    espacos(1) = 22 _
                                                - Len(Mid(utilitarios.FormataMoedaBrasil(totalpendura, True, 2), 1, 21))
                                    impressaorelatorio = impressaorelatorio _
                                                + vbCrLf
                                    impressaorelatorio = impressaorelatorio _
                                       & "</linha_simples>" & vbCrLf
                                    impressaorelatorio = impressaorelatorio _
                                       & "<n>" & "Total Pendura" & "</n>" _
                                    + Space(espacos(0)) _
                                    + Space(espacos(1)) _
                                    + "<n>" & utilitarios.FormataMoedaBrasil(totalpendura, True, 2) & "</n>" _
                                    + Space(12) & vbCrLf
                                    impressaorelatorio = impressaorelatorio _
                                        & "</linha_simples>" & vbCrLf
                                    impressaorelatorio = impressaorelatorio _
                                                       & vbCrLf
                                End If
                                impressaorelatorio = impressaorelatorio _
                                & "<e>" & FlagParent & "</e>" & vbCrLf
                                ' Reset only when a new level-0 group starts; nested groups keep
                                ' adding to the same running value.
                                totalpendura = 0
                            End If
                        End If
                    End If
                End If

                ' Rows for which GetRow returns Nothing are skipped and add nothing to the totals.
                If Not IsNothing(grdViewRelatorio.GetRow(Item)) Then
                    espacos(0) = colunas(0) _
                    - Len(Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(0)), 1, TamColunas(0)))

                    ' Each balance is formatted as currency before it is measured, so the padding
                    ' matches the printed text and the value ends at its column edge.
                    espacos(1) = colunas(1) _
                    - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(1))), True, 2), 1, TamColunas(1)))

                    espacos(2) = colunas(2) _
                    - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2))), True, 2), 1, TamColunas(2)))


                    espacos(3) = colunas(3) _
                    - Len(Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(3))), True, 2), 1, TamColunas(3)))


                    linha = Mid(grdViewRelatorio.GetRowCellValue(Item, vCampos(0)), 1, TamColunas(0)) _
                       + Space(espacos(0)) _
                       + Space(espacos(1)) _
                       + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(1))), True, 2), 1, TamColunas(1)) _
                       + Space(espacos(2)) _
                       + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2))), True, 2), 1, TamColunas(2)) _
                       + Space(espacos(3)) _
                       + Mid(utilitarios.FormataMoedaBrasil(CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(3))), True, 2), 1, TamColunas(3)) & vbCrLf
                    impressaorelatorio = impressaorelatorio _
                                + linha
                    ' Both totals add only the pendura amount; the previous and current balances
                    ' are printed but never summed.
                    totalpendura = totalpendura + CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2)))
                    totalgeral = totalgeral + CDec(grdViewRelatorio.GetRowCellValue(Item, vCampos(2)))
                End If

            Next

            ' The final "Total Pendura" is written unconditionally after the loop, using the same
            ' 14/22/12 layout as the per-group subtotal, and closes the last group.
            espacos(0) = 14 _
             - Len(Mid("Total Pendura", 1, 13))
            espacos(1) = 22 _
            - Len(Mid(utilitarios.FormataMoedaBrasil(totalpendura, True, 2), 1, 21))
            impressaorelatorio = impressaorelatorio _
                + vbCrLf
            impressaorelatorio = impressaorelatorio _
               & "</linha_simples>" & vbCrLf
            impressaorelatorio = impressaorelatorio _
               & "<n>" & "Total Pendura" & "</n>" _
            + Space(espacos(0)) _
            + Space(espacos(1)) _
            + "<n>" & utilitarios.FormataMoedaBrasil(totalpendura, True, 2) & "</n>" _
            + Space(12) & vbCrLf
            impressaorelatorio = impressaorelatorio _
                & "</linha_simples>" & vbCrLf
            impressaorelatorio = impressaorelatorio _
                               & vbCrLf
            impressaorelatorio = impressaorelatorio _
                       & "</linha_dupla>" & vbCrLf
            ' The grand total uses ObterEspacamentoEsquerdaCaixaAlta with the same flags as the
            ' cupons grand total, so both reports align it the same way.
            impressaorelatorio = impressaorelatorio _
             & "<n>" & "Total Geral" & "</n>" _
             + Space(impressor.Fechamento.ObterEspacamentoEsquerdaCaixaAlta(
                          "Total Geral", utilitarios.FormataMoedaBrasil(totalgeral, True, 2), True, False)) & "<e>" _
            + utilitarios.FormataMoedaBrasil(totalgeral, True, 2) & "</e>" & vbCrLf
            impressaorelatorio = impressaorelatorio _
               & "</linha_dupla>" & vbCrLf
            impressaorelatorio = impressaorelatorio _
                + vbCrLf
            impressaorelatorio = impressaorelatorio _
           & "</linha_simples>" & vbCrLf
            impressaorelatorio = impressaorelatorio _
           & "<n>" & utilitarios.VersaoSistemaCompleto & "</n>" & vbCrLf

            ' As in the cupons report, the content list is replaced so only this text is sent.
            vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao)()
            vendasFuncoes.Impressao.Conteudo.Add(New cls_impressao(impressaorelatorio))

            vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.NOVO, "", 0)

        Catch ex As Exception
            ' Errors are logged and not rethrown; nothing is printed when an exception occurs
            ' before the print call.
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


End Class
